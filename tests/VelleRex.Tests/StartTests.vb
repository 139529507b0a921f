Imports System.IO
Imports VelleRex

' The jobs that need no switch: first start, the saved defaults and the Maintenance log.
Public Class StartTests

    <Fact>
    Sub FirstStartAsksForTheSwitchWritesDefaultsAndOpensWithoutIt()
        OnUiThread(Sub()
                       ' With no fields there is no btDefaults.xml, so this is a first start: the
                       ' two queued answers go in order to the modal dialogs Open raises, and the
                       ' asserts expect them saved as IPAddress and Name, beside PowerUpSeq 0 and
                       ' CheckBoxes 00000000.
                       InFreshFolder()
                       Dim dialogs As New Dialogs("127.0.0.1", "Rack A")
                       Dim form As Form1 = Open()
                       Assert.True(dialogs.AllAnswered)
                       Assert.Equal("127.0.0.1", Saved("IPAddress"))
                       Assert.Equal("Rack A", Saved("Name"))
                       Assert.Equal("0", Saved("PowerUpSeq"))
                       Assert.Equal("00000000", Saved("CheckBoxes"))
                       Assert.Equal("Rack A", form.Text)
                       ' No switch is started in this test, so the connect in Load fails and the
                       ' failure is written to the Maintenance log.
                       Assert.Contains("Client unable to connect to Lorrevia", form.MaintModeBox.Text)
                       Click(form.PictureBox1)
                       Assert.Equal({"", ""}, {form.UpdateController1.UpdateLocationUserName, form.UpdateController1.UpdateLocationPassword})
                       ' FileMaintMode toggles the log's visibility, so a second click hides it
                       ' again.
                       form.FileMaintMode.PerformClick()
                       Assert.True(form.MaintModeBox.Visible)
                       form.FileMaintMode.PerformClick()
                       Assert.False(form.MaintModeBox.Visible)
                       form.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Sub PreferencesAndSequenceSetupUpdateTheSavedDefaults()
        OnUiThread(Sub()
                       InFreshFolder(FirstDefaults)
                       ' With an empty queue, any modal dialog opened during Open would never
                       ' close and OnUiThread would fail after two minutes. The answers are queued
                       ' only after Open.
                       Dim dialogs As New Dialogs()
                       Dim form As Form1 = Open()
                       ' These answers are used in order: two for the first Preferences click and
                       ' one for each sequence setup. Four empty ones cover the second round, and
                       ' OK closes the PreferenceShow message. The assert below shows the empty
                       ' round keeps the first round's values.
                       dialogs.Expect("127.0.0.2", "Rack B", "1,5,2", "8,7", "", "", "", "", "OK")
                       form.PrefSetupDefaults.PerformClick()
                       form.SeqPwrUpSetup.PerformClick()
                       form.SeqPwrDnSetup.PerformClick()
                       form.PrefSetupDefaults.PerformClick()
                       form.SeqPwrUpSetup.PerformClick()
                       form.SeqPwrDnSetup.PerformClick()
                       form.PreferenceShow.PerformClick()
                       form.PwrUpButton.PerformClick()
                       Assert.True(dialogs.AllAnswered)
                       Assert.Equal({"127.0.0.2", "Rack B", "1,5,2", "8,7"}, {Saved("IPAddress"), Saved("Name"), Saved("PowerUpSeq"), Saved("PowerDnSeq")})
                       ' Last() is the PreferenceShow message, because the PwrUpButton click had
                       ' no answer left and so could open no dialog without hanging the test.
                       Assert.Contains("Your Lorrevia Default IP Address is :   127.0.0.2", dialogs.Shown.Last())
                       Assert.Contains("Your Lorrevia Default Name is:   Rack B", dialogs.Shown.Last())
                       form.SeqPwrUpShow.PerformClick()
                       Assert.True(form.PwrUpSeqDta.Visible)
                       Assert.Equal("1,5,2", form.PwrUpSeqDta.Text)
                       form.SeqPwrUpShow.PerformClick()
                       Assert.False(form.PwrUpSeqDta.Visible)
                       form.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Sub AboutShowsVersionAndCopyright()
        OnUiThread(Sub()
                       InFreshFolder(FirstDefaults)
                       Dim dialogs As New Dialogs()
                       Dim form As Form1 = Open()
                       dialogs.Expect("OK")
                       form.HelpAbout.PerformClick()
                       Assert.Equal("Version: 1.0.0" & vbLf & "Copyright © 2008-2011" & vbCrLf & "BraraZo Observatory", dialogs.Shown.Single())
                       form.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Sub ProgramStartsItsWindowWithNoSwitch()
        InFreshFolder(FirstDefaults)
        ' Runs the built program under mono. The test passes only if the program is still running
        ' after five seconds, and then kills it.
        Dim program As Diagnostics.Process = Diagnostics.Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VelleRex.exe") & """")
        Assert.False(program.WaitForExit(5000))
        program.Kill()
    End Sub
End Class
