Imports System.IO
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Text
Imports System.Threading
Imports VelleRex

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's Form1 as its start does, in a fresh folder and on a thread of its own, with
' the switch stand-in when a test needs one, and answers the modal dialogs it opens.
Friend Module Harness
    Public Const Admin As String = "admin:secret"
    Public ReadOnly FirstDefaults As String() = {"127.0.0.1", "Rack A", "0", "0", "00000000"}

    ' A folder of its own as the current folder, holding btDefaults.xml when the fields are given.
    Sub InFreshFolder(ParamArray fields As String())
        Dim folder As String = Path.Combine(Path.GetTempPath(), "vellerex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        If fields.Length = 0 Then Return
        File.WriteAllText("btDefaults.xml", "<?xml version=""1.0"" encoding=""utf-8""?><Defaults><Lorrevia>" &
            "<IPAddress>" & fields(0) & "</IPAddress><Name>" & fields(1) & "</Name><PowerUpSeq>" & fields(2) &
            "</PowerUpSeq><PowerDnSeq>" & fields(3) & "</PowerDnSeq><CheckBoxes>" & fields(4) & "</CheckBoxes></Lorrevia></Defaults>")
    End Sub

    Function Saved(ByVal field As String) As String
        Return Xml.Linq.XDocument.Load("btDefaults.xml").Root.Element("Lorrevia").Element(field).Value
    End Function

    Function StartSwitch(ByVal confirmation As Boolean) As LorreviaSwitch.LorreviaSwitch
        Dim switch As New LorreviaSwitch.LorreviaSwitch()
        switch.Users("admin") = "secret"
        switch.CommandConfirmation = confirmation
        switch.Start("127.0.0.1")
        Return switch
    End Function

    ' Runs the body on a new thread, as a program's UI thread, and throws what it threw or that it hung.
    Sub OnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        If Not ui.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The program did not finish within two minutes.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Shows a Form1 as the program's start does: its Load connects and logs on.
    Function Open() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Keeps the UI thread's messages flowing until the condition holds or ten seconds pass.
    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Date.Now.AddSeconds(10)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ' Another Telnet connection to the switch: logs on as admin and sends the lines.
    Sub Telnet(ByVal ParamArray lines As String())
        Using client As New TcpClient("127.0.0.1", 23)
            Dim stream As NetworkStream = client.GetStream()
            Dim reply(8191) As Byte
            For Each line As String In {"", "admin", "secret"}.Concat(lines)
                Dim bytes As Byte() = Encoding.ASCII.GetBytes(line & vbCr)
                stream.Write(bytes, 0, bytes.Length)
                stream.Read(reply, 0, reply.Length)
            Next
        End Using
    End Sub
End Module

' Answers the modal dialogs the program opens, one answer each, in order: Signon takes
' "user:password", an InputBox its text, a message box and the About box are closed with OK.
' Shown keeps each dialog's message (the About box: its version and copyright).
Friend Class Dialogs
    Private ReadOnly answers As Queue(Of String)
    Private ReadOnly poll As New Windows.Forms.Timer With {.Interval = 100}
    Private answering As Form
    Public ReadOnly Shown As New List(Of String)

    Sub New(ByVal ParamArray answers As String())
        Me.answers = New Queue(Of String)(answers)
        AddHandler poll.Tick, AddressOf Tick
        poll.Start()
    End Sub

    ReadOnly Property AllAnswered As Boolean
        Get
            Return answers.Count = 0
        End Get
    End Property

    Sub Expect(ByVal ParamArray more As String())
        For Each answer As String In more
            answers.Enqueue(answer)
        Next
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        If answering IsNot Nothing OrElse answers.Count = 0 Then Return
        For Each form As Form In Application.OpenForms
            If form.Modal AndAlso form.Visible Then
                answering = form
                AddHandler form.FormClosed, Sub() answering = Nothing
                Answer(form, answers.Dequeue())
                Return
            End If
        Next
    End Sub

    Private Sub Answer(ByVal form As Form, ByVal answer As String)
        If TypeOf form Is Signon Then
            Dim signon As Signon = form
            signon.UserIDVal.Text = answer.Split(":"c)(0)
            signon.UserPassVal.Text = answer.Split(":"c)(1)
            signon.Logon.PerformClick()
        ElseIf TypeOf form Is AboutLorreVia Then
            Dim about As AboutLorreVia = form
            Shown.Add(about.VerNbr.Text & vbLf & about.Copyright.Text)
            about.Button1.PerformClick()
        Else
            Dim message As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Shown.Add(If(message Is Nothing, form.Text, CStr(message.GetValue(form))))
            For Each box As TextBox In Boxes(form)
                box.Text = answer
            Next
            form.AcceptButton.PerformClick()
        End If
    End Sub

    Private Function Boxes(ByVal parent As Control) As IEnumerable(Of TextBox)
        Return parent.Controls.OfType(Of TextBox)().Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Boxes))
    End Function
End Class
