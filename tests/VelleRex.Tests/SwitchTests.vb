Imports VelleRex

' The jobs that talk to the switch, against the stand-in on 127.0.0.1, with the user admin.
Public Class SwitchTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test and calls Dispose after it, so Stop frees port 23
    ''' for the next test. Connect must have run first, or switch is Nothing.
    ''' </summary>
    Private switch As LorreviaSwitch.LorreviaSwitch

    Private Sub Connect(ByVal confirmation As Boolean, ByVal ParamArray defaults As String())
        ' Connect comes before LoggedOn because Form1's Load connects and logs on at once.
        InFreshFolder(If(defaults.Length = 0, FirstDefaults, defaults))
        switch = StartSwitch(confirmation)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        switch.Stop()
    End Sub

    ' Starts Form1, logs on as admin, runs the body and closes the form.
    Private Sub LoggedOn(ByVal body As Action(Of Form1, Dialogs))
        OnUiThread(Sub()
                       Dim dialogs As New Dialogs(Admin, Admin)
                       Dim form As Form1 = Open()
                       Assert.True(dialogs.AllAnswered)
                       body(form, dialogs)
                       form.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Sub AdminLogsOnAndSeesOutletsCurrentAndCommandConfirmation()
        Connect(True)
        ' A second connection turns outlet 3 on before the form opens: "1" reaches the outlet
        ' screen and "Y" answers the switch's confirmation. The form's first read therefore shows
        ' one outlet on, 1 × 0.5 A, as both current and maximum.
        Telnet("1", "on 3", "Y")
        LoggedOn(Sub(form, dialogs)
            Assert.Equal("User admin is logged in", form.loginuser.Text)
            Assert.Equal("Rack A", form.BaytName.Text)
            Assert.Equal("127.0.0.1", form.ipAddress.Text)
            ' The switch pads each description to ten characters and writes "On " with a trailing
            ' space, and the labels keep that padding.
            Assert.Equal("Server    ", form.outDesc1.Text)
            Assert.Equal("Fan       ", form.outDesc8.Text)
            Assert.Equal("Off", form.outStat1.Text)
            Assert.Equal("On ", form.outStat3.Text)
            Assert.Equal("  0.5 Amps", form.RMSCurrent.Text)
            Assert.Equal("  0.5 Amps", form.RMSMax.Text)
            Assert.True(form.YesToolStripMenuItem.Checked)
            Assert.False(form.NoToolStripMenuItem.Checked)
        End Sub)
    End Sub

    <Fact>
    Sub RejectedUserNameAndPasswordAskAgain()
        Connect(True)
        OnUiThread(Sub()
                       ' Signon answers add nothing to Shown, so the fourth answer, OK, closes the
                       ' one message box Shown must hold. The last two answers are the pair
                       ' LoggedOn uses for a good logon.
                       Dim dialogs As New Dialogs("nobody:x", "admin:wrong", "admin:wrong", "OK", Admin, Admin)
                       Dim form As Form1 = Open()
                       Assert.True(dialogs.AllAnswered)
                       Assert.Contains("The Password you entered is not correct.", Assert.Single(dialogs.Shown))
                       Assert.Equal("User admin is logged in", form.loginuser.Text)
                       form.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Sub ToggleWithConfirmationAnswersYesUnlessOverriddenOrCancelled()
        Connect(True)
        LoggedOn(Sub(form, dialogs)
            dialogs.Expect("Y")
            Click(form.PictureBox2)
            Assert.True(dialogs.AllAnswered)
            Assert.Equal("On ", form.outStat2.Text)
            Assert.Equal("  0.5 Amps", form.RMSCurrent.Text)
            Assert.Contains("Turn outlet 2 on? (Y/N)>", form.MaintModeBox.Text)
            ' The next two clicks would turn outlet 2 off, but N and an empty answer leave it on.
            ' With CheckBox2 checked, the click opens no dialog, because none is queued.
            dialogs.Expect("N", "")
            Click(form.PictureBox2)
            Click(form.PictureBox2)
            Assert.True(dialogs.AllAnswered)
            form.CheckBox2.Checked = True
            Click(form.PictureBox2)
            form.CheckBox2.Checked = False
            Timer1Refresh(form)
            Assert.Equal("On ", form.outStat2.Text)
            Assert.Equal(3, dialogs.Shown.Count)
        End Sub)
    End Sub

    <Fact>
    Sub ToggleWithConfirmationDisabledFollowsOutletVerifyAndRunMode()
        Connect(False)
        LoggedOn(Sub(form, dialogs)
            Assert.True(form.NoToolStripMenuItem.Checked)
            form.FileRunModeRemote.PerformClick()
            Dim started As Date = Date.Now
            Click(form.PictureBox5)
            ' In Remote run mode this toggle takes at least 3.5 seconds, which the elapsed time
            ' checks.
            Assert.True(Date.Now - started >= TimeSpan.FromSeconds(3.5))
            Assert.Equal("On ", form.outStat5.Text)
            form.FileRunModeLocal.PerformClick()
            form.YesToolStripMenuItem.PerformClick()
            Assert.False(form.NoToolStripMenuItem.Checked)
            ' With confirmation disabled the switch asks nothing, so this Y answers a dialog the
            ' program opens itself after Yes was chosen.
            dialogs.Expect("Y")
            Click(form.PictureBox5)
            Assert.True(dialogs.AllAnswered)
            Assert.Equal("Off", form.outStat5.Text)
            switch.HangUpOn = "on 6"
            dialogs.Expect("Y")
            Click(form.PictureBox6)
            Assert.Contains("Unable to read from Lorrevia", form.MaintModeBox.Text)
        End Sub)
    End Sub

    <Fact>
    Sub PowerSequencesRunInOrderSkippingOverriddenOutlets()
        ' CheckBoxes 00001000 sets the fifth character, so CheckBox5 starts checked and outlet 5
        ' is skipped in the 1,5,2 sequence. PowerDnSeq 0 counts as not set.
        Connect(True, "127.0.0.1", "Rack A", "1,5,2", "0", "00001000")
        LoggedOn(Sub(form, dialogs)
            Assert.True(form.CheckBox5.Checked)
            ' No dialog is queued, yet the log holds the switch's own prompts, so with No chosen
            ' the program answers them without asking.
            form.NoToolStripMenuItem.PerformClick()
            form.PwrUpButton.PerformClick()
            Dim log As String = form.MaintModeBox.Text
            Assert.True(log.IndexOf("Turn outlet 1 on?") < log.IndexOf("Turn outlet 2 on?"))
            Assert.DoesNotContain("Turn outlet 5", log)
            Assert.Equal({"On ", "On ", "Off"}, {form.outStat1.Text, form.outStat2.Text, form.outStat5.Text})
            dialogs.Expect("OK")
            form.SeqPwrDnRun.PerformClick()
            Assert.Contains("You have not set the Power Down Sequence yet.", dialogs.Shown.Last())
            dialogs.Expect("2,1")
            form.SeqPwrDnSetup.PerformClick()
            Assert.Equal("2,1", Saved("PowerDnSeq"))
            ' The log is cleared so the order check sees only the power-down prompts: 2 before 1,
            ' as saved.
            form.MaintModeBox.Text = ""
            form.PwrDnButton.PerformClick()
            log = form.MaintModeBox.Text
            Assert.True(log.IndexOf("Turn outlet 2 off?") < log.IndexOf("Turn outlet 1 off?"))
            Assert.Equal({"Off", "Off"}, {form.outStat1.Text, form.outStat2.Text})
        End Sub)
    End Sub

    <Fact>
    Sub TimerRefreshShowsChangesMadeByAnotherConnection()
        Connect(False)
        LoggedOn(Sub(form, dialogs)
            Assert.Equal("Off", form.outStat4.Text)
            Telnet("1", "on 4")
            Timer1Refresh(form)
            Assert.Equal("On ", form.outStat4.Text)
        End Sub)
    End Sub

    <Fact>
    Sub ExitSavesOverridesThatTheNextStartRestores()
        Connect(False)
        LoggedOn(Sub(form, dialogs)
            form.CheckBox3.Checked = True
            form.CheckBox8.Checked = True
            form.FileExit.PerformClick()
        End Sub)
        ' There is one character per override, CheckBox1 first, so checking 3 and 8 gives
        ' 00100001.
        Assert.Equal("00100001", Saved("CheckBoxes"))
        LoggedOn(Sub(form, dialogs)
            Assert.Equal({False, False, True, False, False, False, False, True},
                         {form.CheckBox1.Checked, form.CheckBox2.Checked, form.CheckBox3.Checked, form.CheckBox4.Checked,
                          form.CheckBox5.Checked, form.CheckBox6.Checked, form.CheckBox7.Checked, form.CheckBox8.Checked})
        End Sub)
        ' With the switch stopped, Open and Exit must leave the saved overrides as they were.
        switch.Stop()
        OnUiThread(Sub()
                       Dim form As Form1 = Open()
                       form.FileExit.PerformClick()
                   End Sub)
        Assert.Equal("00100001", Saved("CheckBoxes"))
    End Sub

    ' Lets Timer1 tick soon and waits for its refresh.
    Private Sub Timer1Refresh(ByVal form As Form1)
        ' Each refresh changes the log, so a changed text marks one tick. WaitFor pumps messages
        ' for up to ten seconds. The long interval is restored afterwards so no further tick lands
        ' during later steps.
        Dim before As String = form.MaintModeBox.Text
        form.Timer1.Interval = 100
        Assert.True(WaitFor(Function() form.MaintModeBox.Text <> before))
        form.Timer1.Interval = 300000
    End Sub
End Class
