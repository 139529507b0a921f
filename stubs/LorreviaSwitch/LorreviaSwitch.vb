' Stand-in for the Lorrevia network power switch, for running and testing the program without
' the device. It is not the switch's firmware: it answers Form1's Telnet lines on TCP port 23
' with the logon prompts, the configuration menu's Command Confirmation setting and the outlet
' control screen, switching eight outlets whose states all connections share while it runs.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class LorreviaSwitch
    Const AmpsPerOutlet As Double = 0.5
    Const MainMenu As String = vbCrLf & "  1) Outlet Control" & vbCrLf & "  3) Configuration" & vbCrLf & "Lorrevia>"
    Const ConfigMenu As String = vbCrLf & "  6) Command Confirmation" & vbCrLf & "Configuration>"

    Public Users As New Dictionary(Of String, String)
    Public CommandConfirmation As Boolean = True
    Public OutletNames() As String = {"Server", "Router", "Switch", "Modem", "Storage", "Monitor", "Lamp", "Fan"}
    Public HangUpOn As String ' a line answered by resetting the connection, as a failed link does (for tests)
    Private ReadOnly outletOn(7) As Boolean
    Private maxCurrent As Double
    Private listener As TcpListener

    Public Sub Start(ByVal address As String)
        listener = New TcpListener(IPAddress.Parse(address), 23)
        listener.Start()
        Dim acceptThread As New Thread(AddressOf AcceptClients)
        acceptThread.IsBackground = True
        acceptThread.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub AcceptClients()
        Try
            Do
                Dim client As TcpClient = listener.AcceptTcpClient()
                Dim session As New Thread(Sub() Serve(client))
                session.IsBackground = True
                session.Start()
            Loop
        Catch ex As SocketException
            ' The listener was stopped.
        End Try
    End Sub

    ' One connection: reads lines ended by CR (LF and NUL are passed over) and answers each one
    ' at once, in one write, starting with CRLF.
    Private Sub Serve(ByVal client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        Dim state As String = "start"
        Dim user As String = Nothing
        Dim pending As String = Nothing
        Dim line As New StringBuilder()
        Dim buffer(1023) As Byte
        Try
            Do
                Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                If count = 0 Then Exit Do
                For Each c As Char In Encoding.ASCII.GetString(buffer, 0, count)
                    If c = vbCr Then
                        If line.ToString().Trim().Equals(HangUpOn) Then
                            client.Client.LingerState = New LingerOption(True, 0)
                            client.Client.Close()
                            Exit Do
                        End If
                        Dim reply As String = Answer(line.ToString().Trim(), state, user, pending)
                        Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply)
                        stream.Write(bytes, 0, bytes.Length)
                        line.Length = 0
                    ElseIf c <> vbLf AndAlso c <> ControlChars.NullChar Then
                        line.Append(c)
                    End If
                Next
            Loop
        Catch ex As System.IO.IOException
            ' The program went away.
        End Try
        client.Close()
    End Sub

    Private Function Answer(ByVal line As String, ByRef state As String, ByRef user As String, ByRef pending As String) As String
        Select Case state
            Case "start"
                state = "username"
                Return vbCrLf & "Enter username>"
            Case "username"
                If Users.ContainsKey(line) Then
                    user = line
                    state = "password"
                    Return vbCrLf & "Enter password>"
                End If
                Return vbCrLf & "Invalid username" & vbCrLf & "Enter username>"
            Case "password"
                If Users(user) = line Then
                    state = "main"
                    Return MainMenu
                End If
                state = "username"
                Return vbCrLf & "Invalid password" & vbCrLf & "Enter username>"
            Case "main"
                If line = "1" Then
                    state = "outlets"
                    Return StatusScreen()
                ElseIf line = "3" Then
                    state = "config"
                    Return ConfigMenu
                End If
                Return MainMenu
            Case "config"
                If line = "6" Then
                    state = "setting"
                    Return vbCrLf & "Command Confirmation : " & If(CommandConfirmation, "enabled", "disabled") & vbCrLf & "Press Enter to go back>"
                ElseIf line = "" Then
                    state = "main"
                    Return MainMenu
                End If
                Return ConfigMenu
            Case "setting"
                state = "config"
                Return ConfigMenu
            Case "confirm"
                state = "outlets"
                If line.ToUpper() = "Y" Then
                    Switch(pending)
                End If
                Return StatusScreen()
        End Select
        ' Outlet control: "on n" and "off n" in any case; any other line shows the screen again.
        Dim words As String() = line.ToLower().Split(" "c)
        Dim outlet As Integer
        If words.Length = 2 AndAlso (words(0) = "on" OrElse words(0) = "off") AndAlso Integer.TryParse(words(1), outlet) AndAlso outlet >= 1 AndAlso outlet <= 8 Then
            If CommandConfirmation Then
                pending = words(0) & " " & outlet
                state = "confirm"
                Return vbCrLf & "Turn outlet " & outlet & " " & words(0) & "? (Y/N)>"
            End If
            Switch(words(0) & " " & outlet)
        End If
        Return StatusScreen()
    End Function

    Private Sub Switch(ByVal command As String)
        Dim words As String() = command.Split(" "c)
        SyncLock outletOn
            outletOn(CInt(words(1)) - 1) = (words(0) = "on")
        End SyncLock
    End Sub

    ' The current and maximum fill the first 150 characters; the eight outlet lines follow, each
    ' with its number, its description in characters 8 to 17 and its state just before CRLF.
    Private Function StatusScreen() As String
        Dim screen As New StringBuilder()
        SyncLock outletOn
            Dim current As Double = 0
            For n As Integer = 0 To 7
                If outletOn(n) Then current += AmpsPerOutlet
            Next
            maxCurrent = Math.Max(maxCurrent, current)
            screen.Append(vbCrLf & "True RMS current:" & String.Format("{0,5:0.0} Amps", current) & vbCrLf)
            screen.Append("Maximum Detected:" & String.Format("{0,5:0.0} Amps", maxCurrent) & vbCrLf)
            screen.Append("Outlet  Name        State" & vbCrLf)
            screen.Append(" "c, 150 - screen.Length)
            For n As Integer = 0 To 7
                screen.Append((n + 1).ToString().PadRight(8) & OutletNames(n).PadRight(10).Substring(0, 10) & "  " & If(outletOn(n), "On ", "Off") & vbCrLf)
            Next
        End SyncLock
        screen.Append("Outlet Control>")
        Return screen.ToString()
    End Function
End Class
