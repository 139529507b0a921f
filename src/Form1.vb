Imports System.Drawing
Imports System.Threading
Imports System.Text
Imports System.IO
Imports System.IO.StringWriter
Imports System.Xml
Imports System.Net
Imports System.Net.Sockets

Public Class Form1
    Dim btIPaddress As String
    Dim btName As String
    Dim puSequence As String
    Dim pdSequence As String
    Dim ChkBoxState As String
    Dim userNameInd As String
    Dim userPassInd As String
    Dim outConfirmInd As String
    Dim outEnabled As String
    Dim outDisabled As String
    Dim sndData As String
    Dim rtnData As String = ""                                                                  'Empty, not Nothing, until Lorrevia answers: a sequence run with no switch still reads it
    Dim outletData As String
    Dim plugNum As String
    Dim plugStatus As String
    Dim prevSndData As String
    Dim rtnDataTest As String
    Dim userNameRsq As String
    Dim userPassRsq As String
    Dim nPReject As String
    Dim OutletDesc(7) As String
    Dim OutletStat(7) As String
    Dim OutletNum(7) As Integer
    Dim OutletStrPoint(7) As Integer
    Dim OutletEndPoint(7) As Integer
    Dim plugact As Integer
    Dim cntr As Integer
    Dim userNamecntr As Integer
    Dim userPasscntr As Integer
    Dim logonTest As Integer
    Dim btData As String
    Dim btDataSize As String
    Dim btRunMode As String
    Dim btuserNamePrompt As String
    Dim btuserValPrompt As String
    Dim btuserPassPrompt As String
    Dim UserValue As String
    Dim xmlParm1 As String
    Dim xmlParm2 As String
    Dim xmlParm3 As String
    Dim xmlParm4 As String
    Dim xmlParm5 As String
    Public Shared btuserName
    Public Shared btuserPass
    Dim btSleepTime As Double
    Dim userOutVerify As String
    Dim rmsCurrentText As String
    Dim rmsMaxText As String
    Dim rmsCurrentVal As String
    Dim rmsMaxVal As String
    Private clientSocket As New TcpClient()
    Dim offset As Integer
    Dim rmsCurrentStrpnt As Integer
    Dim rmsMaxStrpnt As Integer
    Dim intCon As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btSleepTime = 500                                                                       'Set the Default value for wait time for reading the tcp port. Later a menu choice Run Mode allows user to set this value
        btConnect()
    End Sub

    Sub btConnect()
        btIPaddress = Nothing
        btName = Nothing
        puSequence = Nothing
        pdSequence = Nothing
        ChkBoxState = Nothing
        Dim strFile As String                                                                   'Used to hold the string for the file to Process/Check 
        strFile = "btDefaults.xml"                                                              'Build string for the XML filename
        If Not System.IO.File.Exists(strFile) Then                                              'Look to see if the file has ever been created.
            btSetupParms(btIPaddress, btName)
        End If                                                                                  'End Check for filename, must exit to connect to LorreVia for first time use
        ReadXMLdefaults()                                                                       'Read the XML file to get the defaults. Fill the variables with values from defaults
        Me.Text = btName                                                                        'Use the retrieved Lorrevia name as the Form title 
        btTCPSetup(btIPaddress)                                                                 'Setup the TCPSocket parameters. The Lorrevia Telnet port is 23
        If clientSocket.Connected Then
            msg("Client Started")                                                               'Formatting and displaying Headers 
            msg("Client Socket Program - Server Connected ...")
            ipAddress.Text = btIPaddress
            BaytName.Text = btName
            PwrUpSeqDta.Text = puSequence                                                       'update Form 
            PwrDnSeqDta.Text = pdSequence                                                       'update Form
        Else                                                                                    'clientSocket is not connected, must exit. cant go any farther.
            msg("Client unable to connect to Lorrevia")                                          'Formatting and displaying headers 
            setCheckBoxState(ChkBoxState)                                                       'Keep the saved overrides, so File > Exit does not clear them
            Exit Sub                                                                            'Stop here. cant go any farther.
        End If
        intCon = 1                                                                              'Set Flag for First Password check
        sndData = ""                                                                            'This initialize is required to prevent an error with the sndData value when sending a CR 
        SendRequest(sndData)                                                                    'Sending a CR to Lorrevia to get Initial prompts
        intCon = 0                                                                              'Reset Flag for first password check
        userPasscntr = 0
        While userPassInd <> "G"                                                                'Start of Logon failure check. Compare User values (from prompts) with userinput (from MsgBox prompt)
            logonSecurity()
        End While                                                                               'End of logon failure check.
        If btuserName = "admin" Or btuserName = Nothing Then
            chkCommandStat(outConfirmInd)                                                       'Read the Command Confirmation status so outlet commands can answer its prompt.
        End If
        sndData = "1"
        SendRequest(sndData)
        getRMSStatus()                                                                          'Allow the user to see the True RMS Current being used on the test rack, as well as the Maximum Current detected on the rack.

        ParseToArray()                                                                          'Get the Lorrevia returned data the first time to update the Form GUI....... [Icons and Text
        setCheckBoxState(ChkBoxState)
        If btuserName = Nothing Then
        Else
            loginuser.Text = "User " & btuserName & " is logged in"
        End If
        Timer1.Enabled = True                                                                   'Set a 5 minute(300000) Timer to allow the program to figure out when the user has left and data should be refreshed.
    End Sub

    Sub btTCPSetup(ByRef btIPaddress)
        Try
            clientSocket.Connect(btIPaddress, 23)
        Catch ex As Exception                                                                   'No switch answered: btConnect reports it, as clientSocket is not Connected
        End Try
    End Sub

    Sub logonSecurity()
        userNameRsq = "Enter username>"                                                         'prompt the user for a valid username 
        userPassRsq = "Enter password>"                                                         'prompt the user for a valid password
        userNamecntr = 0
        btuserName = Nothing
        userNameInd = Nothing
        While userNameInd <> "G"
            chkForuserName(btuserName)
        End While
        userPassInd = Nothing
        chkForuserPass(btuserPass)
    End Sub

    Sub chkForuserName(ByRef btuserName)
        userNamecntr = userNamecntr + 1
        If rtnData.Contains(userNameRsq) Then
            Signon.ShowDialog()
            sndData = btuserName
            SendRequest(sndData)
            logonTest = 1
            chkInvalidLogon(logonTest)
        End If
        If Not (rtnData.Contains(userNameRsq)) And userNamecntr = 1 Then
            userNameInd = "G"
        End If
    End Sub

    Sub chkForuserPass(ByRef btuserPass)
        userPasscntr = userPasscntr + 1
        If rtnData.Contains(userPassRsq) Then
            Signon.ShowDialog()
            sndData = btuserPass
            SendRequest(sndData)
            logonTest = 2
            chkInvalidLogon(logonTest)
        End If
        If Not (rtnData.Contains(userPassRsq)) And userPasscntr = 1 And userPassInd <> "B" Then
            userPassInd = "G"
        End If
    End Sub

    Sub chkInvalidLogon(ByVal logonTest)
        nPReject = "Invalid"
        While rtnData.Contains(nPReject)
            If logonTest = 1 Then
                userNameInd = "B"
                userMessages(userNamecntr, logonTest, userPasscntr)
                Exit Sub
            ElseIf logonTest = 2 Then
                userPassInd = "B"
                userMessages(userNamecntr, logonTest, userPasscntr)
                Exit Sub
            End If
        End While
        If Not (rtnData.Contains(">")) Then
            userMessages(userNamecntr, logonTest, userPasscntr)
        End If
        If logonTest = 1 Then
            userNameInd = "G"
        End If
        If logonTest = 2 Then
            userPassInd = "G"
        End If
    End Sub

    Sub getRMSStatus()
        rmsCurrentText = "True RMS current:"
        rmsMaxText = "Maximum Detected:"
        If rtnData.Contains(rmsCurrentText) Then
            rmsCurrentStrpnt = rtnData.IndexOf(rmsCurrentText)
            rmsCurrentVal = rtnData.Substring(rmsCurrentStrpnt + 17, 10)                        'Display Lorrevia returned data
            RMSCurrent.Text = rmsCurrentVal
            RMSCurrent.Visible = True
        End If
        If rtnData.Contains(rmsMaxText) Then
            rmsMaxStrpnt = rtnData.IndexOf(rmsMaxText)
            rmsMaxVal = rtnData.Substring(rmsMaxStrpnt + 17, 10)                                'Display Lorrevia returned data
            RMSMax.Text = rmsMaxVal
            RMSMax.Visible = True
        End If
    End Sub

    Sub userMessages(ByRef userNamecntr, ByRef logonTest, ByRef userPasscntr)                   'Don't let the program proceed unless valid Username, then Password is given. 
        If logonTest = 2 And userPasscntr < 3 And userPassInd = "B" Then 'Check if Password is wrong. Give the user 2 more tries to get it correct
            MsgBox("The Password you entered is not correct." + vbCrLf + "You are now required to re-enter your Username and Password to logon")
        ElseIf logonTest = 2 And userPasscntr = 3 Then                                          'End the program. After 2 more failed Password entries, 
            MsgBox("You have entered an incorrect Password 3 times." + vbCrLf + "The program will now disconnect.")
            End
        ElseIf userNamecntr = 1 And userPasscntr = 2 And userPassInd = "" Then                  'End the Program. Lorrevia does not accept blank passwords if Username is rejected
            MsgBox("You missed a Username and then missed the Password for this Lorrevia." + vbCrLf + "This is an Invalid combination." + vbCrLf + "The program will now disconnect.")
            End
        ElseIf userNamecntr = 2 Then                                                            'Repsonse to a typo of a valid Username given by the user. Give the user 2 more tries to get it correct
            MsgBox("Your Lorrevia Username is not correct." + vbCrLf + "This is your 3rd and final try." + vbCrLf + " You will be disconnected if this UserName is wrong")
        ElseIf userNamecntr = 3 And Not (userPassInd = "G") Then
            MsgBox("You did not enter the correct Username for this Lorrevia." + vbCrLf + "Look up your Username and try again." + vbCrLf + "The program will now disconnect.")
            End
        End If
    End Sub

    Sub chkCommandStat(ByRef outConfirmInd)
        outEnabled = "Command Confirmation : enabled"
        outDisabled = "Command Confirmation : disabled"
        sndData = "3"                                                                           'Definition shows where command confirmation status can be changed
        SendRequest(sndData)
        sndData = "6"                                                                           'field selection to get the status of Command Confirmation prompt
        SendRequest(sndData)
        If rtnData.Contains(outEnabled) Then
            outConfirmInd = "E"
            YesToolStripMenuItem.CheckState = CheckState.Checked
            NoToolStripMenuItem.CheckState = CheckState.Unchecked
        End If
        If rtnData.Contains(outDisabled) Then
            outConfirmInd = "D"
            YesToolStripMenuItem.CheckState = CheckState.Unchecked
            NoToolStripMenuItem.CheckState = CheckState.Checked
        End If
        sndData = ""
        SendRequest(sndData)
        sndData = ""
        SendRequest(sndData)
    End Sub

    Sub ReadXMLdefaults()
        Dim DefaultsFile As New XmlDocument()
        Dim node As XmlNode
        DefaultsFile.XmlResolver = Nothing
        xmlParm1 = Nothing
        xmlParm2 = Nothing
        xmlParm3 = Nothing
        xmlParm4 = Nothing
        xmlParm5 = Nothing
        DefaultsFile.Load("btDefaults.xml")
        node = DefaultsFile.SelectSingleNode("/Defaults/Lorrevia")
        If Not node Is Nothing Then
            Dim n As Integer
            Dim lorrevianodes As XmlNodeList
            lorrevianodes = DefaultsFile.GetElementsByTagName("Lorrevia")
            For n = 0 To lorrevianodes.Count - 1
                xmlParm1 = lorrevianodes(n).ChildNodes.Item(0).InnerText.Trim()                  'retrieve the child node with IPaddress
                xmlParm2 = lorrevianodes(n).ChildNodes.Item(1).InnerText.Trim()                  'retrieve the child node with Lorrevia Name
                xmlParm3 = lorrevianodes(n).ChildNodes.Item(2).InnerText.Trim()                  'retrieve the child node with OutletNumbers to power up
                xmlParm4 = lorrevianodes(n).ChildNodes.Item(3).InnerText.Trim()                  'retrieve the child node with OutletNumbers to power down
                xmlParm5 = lorrevianodes(n).ChildNodes.Item(4).InnerText.Trim()                  'retrieve the child node with Outlet enabled/disabled
            Next n
            btIPaddress = xmlParm1
            btName = xmlParm2
            puSequence = xmlParm3
            pdSequence = xmlParm4
            ChkBoxState = xmlParm5
        Else
            MessageBox.Show("That data wasn't found in the file.", _
                            "Where's the data?", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Sub btSetupParms(ByRef btIPaddress, ByRef btName)
        getUserDefaults(btIPaddress, btName)
        CreateXMLDoc(btIPaddress, btName)
    End Sub

    Sub CreateXMLDoc(ByRef btIPaddress, ByRef btName)
        Dim settings As New XmlWriterSettings()
        settings.Indent = True
        Dim writer As XmlWriter = XmlWriter.Create("btDefaults.xml", settings)
        With writer
            .WriteStartDocument()
            .WriteComment("Lorrevia Defaults data file")
            .WriteStartElement("Defaults")
            .WriteStartElement("Lorrevia")
            .WriteStartElement("IPAddress")
            .WriteString(btIPaddress)
            .WriteEndElement()
            .WriteStartElement("Name")
            .WriteString(btName)
            .WriteEndElement()
            .WriteStartElement("PowerUpSeq")
            .WriteString("0")
            .WriteEndElement()
            .WriteStartElement("PowerDnSeq")
            .WriteString("0")
            .WriteEndElement()
            .WriteStartElement("CheckBoxes")
            .WriteString("00000000")
            .WriteEndElement()
            .WriteEndElement()
            .WriteEndElement()
            .WriteEndDocument()
            .Close()
        End With
        writer = Nothing
    End Sub

    Sub UpdateXMLData(ByRef parm1, ByRef parm2)
        Dim DefaultsFile As New XmlDocument()
        Dim node As XmlNode
        DefaultsFile.XmlResolver = Nothing
        DefaultsFile.Load("btDefaults.xml")
        node = DefaultsFile.SelectSingleNode("/Defaults/Lorrevia")
        If Not node Is Nothing Then
            node.ChildNodes(parm2).InnerText = parm1
        Else
            MessageBox.Show("That data wasn't found in the file.", _
                            "Where's the data?", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        DefaultsFile.Save("btDefaults.xml")
    End Sub

    Sub getUserDefaults(ByRef btIPaddress, ByRef btName)
        Dim btIPaddressPromptstr As String
        Dim btNamePromptstr As String
        btIPaddressPromptstr = "Please enter the IP Address for your Lorrevia Power Switch. Enter in the dotted decimal format ' xxx.xxx.xxx.xxx'"
        UserValue = InputBox(btIPaddressPromptstr, "Lorrevia IP Address")
        btIPaddress = UserValue
        btNamePromptstr = "Please enter the Name of your Lorrevia Power Switch. "
        UserValue = InputBox(btNamePromptstr, "Lorrevia Name")
        btName = UserValue
    End Sub

    Sub getPUpDefaults(ByRef puSequence)
        Dim puSequencePromptstr As String
        Dim puSequenceStr As String
        puSequencePromptstr = "Please enter the Power Up Sequence for your Lorrevia Power Switch. Enter in the comma separated format 'example: 1,5,2,7,8'"
        puSequenceStr = InputBox(puSequencePromptstr, "Power Up Sequence")
        puSequence = puSequenceStr
    End Sub

    Sub getPDnDefaults(ByRef pdSequence)
        Dim pdSequencePromptstr As String
        Dim pdSequenceStr As String
        pdSequencePromptstr = "Please enter the Power Down Sequence for your Lorrevia Power Switch. Enter in the comma separated format 'example: 1,5,2,7,8'"
        pdSequenceStr = InputBox(pdSequencePromptstr, "Power Dn Sequence")
        pdSequence = pdSequenceStr
    End Sub

    Sub setCheckBoxState(ByRef ChkBoxState)                                                     'This gets called from Form1 load
        Dim charnum As String
        Dim h As Integer
        For h = 0 To 7
            charnum = ChkBoxState.substring(h, 1)
            If charnum = "1" Then
                updateChkMrk(h)
            End If
        Next
    End Sub

    Sub updateChkMrk(ByRef x)
        Select Case x
            Case Is = 0
                CheckBox1.Checked = True                                                        'Set the Check boxes to we the user last left them.
            Case Is = 1
                CheckBox2.Checked = True                                                        'Set the Check boxes to we the user last left them.
            Case Is = 2
                CheckBox3.Checked = True                                                        'Set the Check boxes to we the user last left them.
            Case Is = 3
                CheckBox4.Checked = True                                                        'Set the Check boxes to we the user last left them.
            Case Is = 4
                CheckBox5.Checked = True                                                        'Set the Check boxes to we the user last left them.
            Case Is = 5
                CheckBox6.Checked = True                                                        'Set the Check boxes to we the user last left them.
            Case Is = 6
                CheckBox7.Checked = True                                                        'Set the Check boxes to we the user last left them.
            Case Is = 7
                CheckBox8.Checked = True                                                        'Set the Check boxes to we the user last left them.
        End Select
    End Sub
    Sub msg(ByVal mesg As String)
        MaintModeBox.Text = MaintModeBox.Text + Environment.NewLine + " >> " + mesg
    End Sub

    Private Sub MaintModeBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintModeBox.TextChanged
        MaintModeBox.Select(MaintModeBox.Text.Length, 0)
        MaintModeBox.ScrollToCaret()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Sub SendRequest(ByRef sndData)
        Dim serverStream As NetworkStream = _
                                    clientSocket.GetStream                                                      'Open the NetworkStream
        Dim outStream As Byte() = _
                                System.Text.Encoding.ASCII.GetBytes(sndData & vbCr)                            'Set up the outstream to Lorrevia. by joining the parameter to a CR.
        serverStream.Write(outStream, 0, outStream.Length)                                                  'Write the outstream to the Lorrevia
        serverStream.Flush()                                                                                '!!!!!!!NOTE SEEMS LIKE THIS IS REQUIRED ALSO FOR THE SYSTEM TO WAIT FOR THE REPLY!!!!'
        Threading.Thread.Sleep(btSleepTime)                                                                 '!!!!!!!NOTE SEEMS LIKE THIS IS REQUIRED ALSO FOR THE SYSTEM TO WAIT FOR THE REPLY!!!!'
        prevSndData = sndData

        If intCon = 1 Then
            btData = sndData
            btDataSize = btData.Length
            offset = btDataSize + 2
        Else
            offset = 0
        End If
        Dim inStream(10024) As Byte
        If Not serverStream.DataAvailable Then                                                              'If there is no data in the serverstream then...
            Threading.Thread.Sleep(btSleepTime)                                                             '! Seems like this amount of sleep can correct first time freeze up in Run Mode Local.
        End If
        If Not serverStream.CanRead And userNamecntr = 3 Then
            End
        End If
        Dim inCount As Integer
        Try
            inCount = serverStream.Read(inStream, 0, inStream.Length)
            While serverStream.DataAvailable And inCount < inStream.Length                                  'Take the rest of a reply that came in more than one chunk
                inCount = inCount + serverStream.Read(inStream, inCount, inStream.Length - inCount)
            End While
        Catch ex As Exception
            msg("Unable to read from Lorrevia : " + ex.Message)                                             'Not sent again: Lorrevia may already have carried the command out
            Exit Sub
        End Try
        Dim returndata As String = System.Text.Encoding.ASCII.GetString(inStream, offset, _
                                                                 inStream.Length - offset)            'Get the returned value form clientSocket. Note cant get the value from outstream.
        msg("Data from Server : " + vbCrLf + returndata)                                                    'display the data on the MaintModeBox
        btData = ""
        sndData = ""
        rtnData = returndata
        returndata = ""                                                                                     '!!!Seems to be needed to clear the returndata variable to prevent loading the Outlettext boxes with old data
    End Sub
    Sub ParseToArray()                                                                              'Parse the Lorrevia return into Outlet Arrays
        Dim rtnLen As Integer
        Dim stPT As Integer
        Dim rtnStr As Integer
        Dim opnum As Integer

        rtnLen = rtnData.Length                                                                     'Use the return string (rtnStr) to get the first outlet characters, which is always "1".
        rtnStr = rtnLen - 150                                                                       'Only parse the string from the first outlet nmu on. The beginning of the return has menu responses 
        Dim rtnDataSub As String                                                                    'and other tet that we are not interested in.
        rtnDataSub = rtnData.Substring(150, rtnStr)
        Call validatedata(rtnDataSub)                                                               '  look for the required return data. This handles the unusual delay from Lorrevia that keeps .substring form func
        For opnum = 1 To 8
            stPT = rtnDataSub.IndexOf(opnum)                                                        'Look for the start point number of each outlet string. look for 1, 2 3, ...
            OutletStrPoint(opnum - 1) = stPT
        Next opnum
        Try
            For x = 0 To 7                                                                                      'Parse the return from Lorrevia 2 one larger string
                outletData = rtnDataSub.Substring(OutletStrPoint(x), 50)                'set up to get the end point of the Outlet string. the "\r\n" section
                Dim opEnd As Integer
                opEnd = outletData.IndexOf(vbCrLf)                                                              'find the Outlet ending point in the extracted outlet string
                OutletEndPoint(x) = opEnd

            Next x
        Catch ex As Exception
            MsgBox("Lorrevia taking too long to respond. Try changing Run Mode to Remote" & vbCrLf & ex.Message)
        End Try
        Try
            For x = 0 To 7                                                                                      'Parse the return from Lorrevia 2 one larger string
                outletData = rtnDataSub.Substring((OutletStrPoint(x)), OutletEndPoint(x))   'Set up the extraction of the string arrays 2 by 1 from the large Lorrevia return string
                OutletDesc(x) = outletData.Substring(8, 10)                                             'Select only the Outlet Description starting point 
                OutletStat(x) = outletData.Substring((OutletEndPoint(x) - 3), 3)               'Select only the Outlet Power status ending point
            Next x
        Catch ex As Exception
            MsgBox("Lorrevia taking too long to respond. Try Changing Run Mode to Remote" & vbCrLf & ex.Message)
        End Try
        outDesc1.Text = OutletDesc(0)                                                                           ' Display all the controls with updated data from Lorrevia
        outStat1.Text = OutletStat(0)                                                                           'Set up the display Icons to indicate the value of the
        If outStat1.Text = "On " Then
            PictureBox1.Image = My.Resources.outletOn
        Else
            PictureBox1.Image = My.Resources.outletOff
        End If
        outDesc2.Text = OutletDesc(1)                                                                           'display the descrition text for each outlet. 
        outStat2.Text = OutletStat(1)
        If outStat2.Text = "On " Then
            PictureBox2.Image = My.Resources.outletOn
        Else
            PictureBox2.Image = My.Resources.outletOff
        End If
        outDesc3.Text = OutletDesc(2)
        outStat3.Text = OutletStat(2)
        If outStat3.Text = "On " Then
            PictureBox3.Image = My.Resources.outletOn
        Else
            PictureBox3.Image = My.Resources.outletOff
        End If
        outDesc4.Text = OutletDesc(3)
        outStat4.Text = OutletStat(3)
        If outStat4.Text = "On " Then
            PictureBox4.Image = My.Resources.outletOn
        Else
            PictureBox4.Image = My.Resources.outletOff
        End If
        outDesc5.Text = OutletDesc(4)
        outStat5.Text = OutletStat(4)
        If outStat5.Text = "On " Then
            PictureBox5.Image = My.Resources.outletOn
        Else
            PictureBox5.Image = My.Resources.outletOff
        End If
        outDesc6.Text = OutletDesc(5)
        outStat6.Text = OutletStat(5)
        If outStat6.Text = "On " Then
            PictureBox6.Image = My.Resources.outletOn
        Else
            PictureBox6.Image = My.Resources.outletOff
        End If
        outDesc7.Text = OutletDesc(6)
        outStat7.Text = OutletStat(6)
        If outStat7.Text = "On " Then
            PictureBox7.Image = My.Resources.outletOn
        Else
            PictureBox7.Image = My.Resources.outletOff
        End If
        outDesc8.Text = OutletDesc(7)
        outStat8.Text = OutletStat(7)
        If outStat8.Text = "On " Then
            PictureBox8.Image = My.Resources.outletOn
        Else
            PictureBox8.Image = My.Resources.outletOff
        End If
    End Sub

    Sub validatedata(ByRef rtnDataSub)                                                              'Make sure data is available before trying to process it
        Dim indx As Integer
        Dim rtnLen As Integer
        Dim rtnStr As Integer
        indx = rtnDataSub.IndexOf(1)
        While indx = -1
            SendRequest(prevSndData)
            rtnLen = rtnData.Length
            rtnStr = rtnLen - 150
            rtnDataSub = rtnData.Substring(150, rtnStr)
            indx = rtnDataSub.IndexOf(1)
        End While
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        plugNum = "1"
        plugStatus = outStat1.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)                                                   'Check if the outlet is allowed to be toggled or is disabled by software config.
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        plugNum = "2"
        plugStatus = outStat2.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        plugNum = "3"
        plugStatus = outStat3.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        plugNum = "4"
        plugStatus = outStat4.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        plugNum = "5"
        plugStatus = outStat5.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        plugNum = "6"
        plugStatus = outStat6.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        plugNum = "7"
        plugStatus = outStat7.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        plugNum = "8"
        plugStatus = outStat8.Text
        plugact = 1                                                                        'Set the General flag to positive as the default
        CheckOutLimits(plugNum, plugact)
        If plugact = 1 Then
            ToggleOutlet(plugNum, plugStatus)
        End If
    End Sub

    'Compare the check marks to the incoming Outlet plug 
    Sub CheckOutLimits(ByRef plugNum, ByRef plugact)
        If CheckBox1.Checked AndAlso plugNum = "1" Then
            plugact = 0
            Exit Sub
        ElseIf CheckBox2.Checked AndAlso plugNum = "2" Then
            plugact = 0
            Exit Sub
        ElseIf CheckBox3.Checked AndAlso plugNum = "3" Then
            plugact = 0
            Exit Sub
        ElseIf CheckBox4.Checked AndAlso plugNum = "4" Then
            plugact = 0
            Exit Sub
        ElseIf CheckBox5.Checked AndAlso plugNum = "5" Then
            plugact = 0
            Exit Sub
        ElseIf CheckBox6.Checked AndAlso plugNum = "6" Then
            plugact = 0
            Exit Sub
        ElseIf CheckBox7.Checked AndAlso plugNum = "7" Then
            plugact = 0
            Exit Sub
        ElseIf CheckBox8.Checked AndAlso plugNum = "8" Then
            plugact = 0
            Exit Sub
        End If
    End Sub

    'Toggles the selected Outlet from on to off, or off to on. 
    Sub ToggleOutlet(ByVal plugNum, ByVal plugStatus)
        If Not clientSocket.Connected Then                                                      'No Lorrevia to send the command to
            msg("Client unable to connect to Lorrevia")
            Exit Sub
        End If
        If YesToolStripMenuItem.CheckState = CheckState.Checked Then
            btuserValPrompt = "Please Verify the Outlet Toggle by entering a Y or N "
            UserValue = InputBox(btuserValPrompt, "Validate Outlet Toggle")
            userOutVerify = UserValue
        End If
        If YesToolStripMenuItem.CheckState = CheckState.Checked And UCase(userOutVerify) <> "Y" Then    'Only a Y toggles: N, Cancel or anything else leaves the outlet as it is
            userOutVerify = Nothing
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        If plugStatus = "On " Then                                                              'If Outlet is On then make it Off
            sndData = "Off " + plugNum                                                          'Build command for plug off
            SendRequest(sndData)
            msg("Command Sent")
            If outConfirmInd = "E" Then
                sndData = "Y"
                SendRequest(sndData)
            End If
            ParseToArray()
            msg("Update Complete")                                                              'Formatting and displaying headers 
        Else
            sndData = "on " + plugNum                                                           'if outlet is Off then make it on
            SendRequest(sndData)
            If outConfirmInd = "E" Then
                sndData = "Y"
                SendRequest(sndData)
            End If
            msg("Command Sent")
            ParseToArray()
            msg("Update Complete")                                                              'Formatting and displaying headers 
        End If
        Cursor = Cursors.Default
        getRMSStatus()
    End Sub

    'turn on Preferences Setup submenu to change Lorrevia defaults 
    Private Sub PrefSetupDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrefSetupDefaults.Click
        getUserDefaults(btIPaddress, btName)
        If btIPaddress = "" Or btName = "" Then Exit Sub                                         'Cancel (an empty entry) keeps the saved defaults
        Dim x As Integer
        x = 0                                                                                   'Set as first parameter Element
        UpdateXMLData(btIPaddress, x)
        x = 1                                                                                   'Set as second parameter element
        UpdateXMLData(btName, x)
    End Sub

    'Update ChkBoxState to encode the check marks after changes have been made to them. 
    Sub UpdateChkBoxes(ByRef ChkBoxState)
        Dim hstr As String
        Dim tstr As String
        Dim chkmrks As String
        Dim o As Integer
        chkmrks = 0
        For o = 0 To 7
            StoreChkMrk(o, chkmrks)
            If o = 0 Then
                tstr = ChkBoxState.Substring(o + 1, 7 - (o))
                ChkBoxState = hstr & chkmrks & tstr
                chkmrks = 0
            Else
                hstr = ChkBoxState.Substring(0, o)
                tstr = ChkBoxState.Substring(o + 1, 7 - (o))
                ChkBoxState = hstr & chkmrks & tstr
                chkmrks = 0
            End If
        Next
    End Sub

    'Update ChkBoxState to encode the check marks after changes have been made to them. 
    Sub StoreChkMrk(ByRef x, ByRef y)
        Select Case x
            Case Is = 0
                If CheckBox1.Checked Then
                    y = 1
                End If
            Case Is = 1
                If CheckBox2.Checked Then
                    y = 1
                End If
            Case Is = 2
                If CheckBox3.Checked Then
                    y = 1
                End If
            Case Is = 3
                If CheckBox4.Checked Then
                    y = 1
                End If
            Case Is = 4
                If CheckBox5.Checked Then
                    y = 1
                End If
            Case Is = 5
                If CheckBox6.Checked Then
                    y = 1
                End If
            Case Is = 6
                If CheckBox7.Checked Then
                    y = 1
                End If
            Case Is = 7
                If CheckBox8.Checked Then
                    y = 1
                End If
        End Select
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged

    End Sub

    Sub PowerSeqParse(ByRef powerseq, ByRef plugstatus)
        Dim q As Integer
        Dim h As Integer = powerseq.Length
        Dim f As Integer = 0
        For f = 0 To h - 1
            q = 1
            If powerseq.Substring(f, 1) <> "," Then
                plugNum = powerseq.Substring(f, 1)
                CheckOutLimits(plugNum, q)
                If q = 1 Then
                    ToggleOutlet(plugNum, plugstatus)
                End If
            End If
        Next
        getRMSStatus()
    End Sub
#Region "---------Menu control---------------------------------"
    Private Sub FileMaintMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileMaintMode.Click

        If MaintModeBox.Visible Then
            MaintModeBox.Visible = False
        Else
            MaintModeBox.Visible = True


        End If
    End Sub

    Private Sub FileRunModeLocal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileRunModeLocal.Click
        btSleepTime = 2000
        'reset  btSleepTime
    End Sub

    Private Sub FileRunModeRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileRunModeRemote.Click
        btSleepTime = 3500
        'reset  btSleepTime
    End Sub

    Private Sub FileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileExit.Click
        UpdateChkBoxes(ChkBoxState)
        UpdateXMLData(ChkBoxState, 4)
        Application.Exit()
    End Sub

    Private Sub PreferenceShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferenceShow.Click
        ReadXMLdefaults()
        MsgBox("Your Lorrevia Default IP Address is :   " + btIPaddress + vbCrLf + vbCrLf + "Your Lorrevia Default Name is:   " + btName)
    End Sub

    Private Sub OutletVerifyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutletVerifyToolStripMenuItem.Click

    End Sub
    Private Sub YesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesToolStripMenuItem.Click
        YesToolStripMenuItem.CheckState = CheckState.Checked
        NoToolStripMenuItem.CheckState = CheckState.Unchecked
    End Sub

    Private Sub NoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoToolStripMenuItem.Click
        NoToolStripMenuItem.CheckState = CheckState.Checked
        YesToolStripMenuItem.CheckState = CheckState.Unchecked
    End Sub

    Private Sub SeqPwrUpSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeqPwrUpSetup.Click
        Dim a As Integer
        getPUpDefaults(puSequence)
        If puSequence = "" Then Exit Sub                                                        'Cancel (an empty entry) keeps the saved sequence
        a = 2
        UpdateXMLData(puSequence, a)
    End Sub
    Private Sub SeqPwrUpShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeqPwrUpShow.Click
        ReadXMLdefaults()
        PwrUpSeqDta.Text = puSequence
        If PwrUpLabel.Visible Then
            PwrUpLabel.Visible = False                 'Show/Hide the Power Up defaults
            PwrUpSeqDta.Visible = False
        Else
            PwrUpLabel.Visible = True
            PwrUpSeqDta.Visible = True
        End If
    End Sub

    Private Sub SeqPwrUpRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeqPwrUpRun.Click
        ReadXMLdefaults()
        If puSequence = "0" Then
            MsgBox("You have not set the Power Up Sequence yet. Got to Sequences | Power Up | Setup/Change and enter a valid Power Up Sequence.")
        Else
            PowerSeqParse(puSequence, "Off ")
        End If
    End Sub

    Private Sub PwrUpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwrUpButton.Click
        ReadXMLdefaults()
        If puSequence = "0" Then
            MsgBox("You have not set the Power Up Sequence yet. Got to Sequences | Power Up | Setup/Change and enter a valid Power Up Sequence.")
        Else
            PowerSeqParse(puSequence, "Off ")
        End If
    End Sub
    Private Sub SeqPwrDnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeqPwrDnSetup.Click
        Dim a As Integer
        getPDnDefaults(pdSequence)
        If pdSequence = "" Then Exit Sub                                                        'Cancel (an empty entry) keeps the saved sequence
        a = 3
        UpdateXMLData(pdSequence, a)
    End Sub
    Private Sub SeqPwrDnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeqPwrDnShow.Click
        ReadXMLdefaults()
        PwrDnSeqDta.Text = pdSequence
        If PwrDnLabel.Visible Then
            PwrDnLabel.Visible = False                 'Show/Hide the Power dn defaults
            PwrDnSeqDta.Visible = False
        Else
            PwrDnLabel.Visible = True
            PwrDnSeqDta.Visible = True
        End If
    End Sub

    Private Sub SeqPwrDnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeqPwrDnRun.Click
        ReadXMLdefaults()
        If pdSequence = "0" Then
            MsgBox("You have not set the Power Down Sequence yet. Got to Sequences | Power Down | Setup/Change and enter a valid Power Down Sequence.")
        Else
            PowerSeqParse(pdSequence, "On ")
        End If
    End Sub

    Private Sub PwrDnButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwrDnButton.Click
        ReadXMLdefaults()
        If pdSequence = "0" Then
            MsgBox("You have not set the Power Down Sequence yet. Got to Sequences | Power Down | Setup/Change and enter a valid Power Down Sequence.")
        Else
            PowerSeqParse(pdSequence, "On ")
        End If
    End Sub

    Private Sub SequencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SequencesToolStripMenuItem.Click

    End Sub

    Private Sub HelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpAbout.Click
        AboutLorreVia.ShowDialog()
    End Sub


#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        sndData = "1"
        SendRequest(sndData)
        getRMSStatus()
        ParseToArray()
    End Sub
End Class
