' Starts the Lorrevia switch stand-in (see LorreviaSwitch.vb). Settings, all optional:
'   --address 127.0.0.1           address to listen on, port 23
'   --user name:password          a user; repeat for more (default admin:admin)
'   --confirm enabled|disabled    the Command Confirmation setting (default enabled)
'   --names A,B,C,D,E,F,G,H       the eight outlet descriptions
Module Program
    Sub Main(ByVal args As String())
        Dim switch As New LorreviaSwitch()
        Dim address As String = "127.0.0.1"
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--address"
                    address = args(i + 1)
                Case "--user"
                    Dim parts As String() = args(i + 1).Split(":"c)
                    switch.Users(parts(0)) = parts(1)
                Case "--confirm"
                    switch.CommandConfirmation = (args(i + 1) = "enabled")
                Case "--names"
                    switch.OutletNames = args(i + 1).Split(","c)
            End Select
        Next
        If switch.Users.Count = 0 Then switch.Users("admin") = "admin"
        switch.Start(address)
        Console.WriteLine("Lorrevia switch stand-in listening on " & address & ":23")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
