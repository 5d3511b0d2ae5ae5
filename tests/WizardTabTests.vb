''' <summary>
''' The wizard's tabs and buttons (shared/JOBS.md, 4 to 15), clicked as a user would.
''' </summary>
Public Class WizardTabTests

    ''' <summary>
    ''' With the requirement step marked undone, Next may not leave tab 2 until the user agrees to
    ''' continue. The registry value points the desktop screensaver setting at the program's .scr
    ''' file, so the screensaver check reports it as configured.
    ''' </summary>
    <Fact> Public Sub Job04_RequirementChecksTickTheirBoxesAndUntickedAsksFirst()
        Run(Sub()
                Settings.setReqDone = False
                Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "SCRNSAVE.EXE", "C:\WINDOWS\system32\2CUROK.scr")
                Dim f = Wizard()
                GoToTab(f, 2)
                ' All seven check buttons are clicked, but ticks are asserted on five boxes only;
                ' any message boxes the buttons raise get the default answer.
                For Each cmd In {f.cmdReqAudio, f.cmdReqOn, f.cmdReqAccount, f.cmdReqTo, f.cmdReq2CUROK, f.cmdReqInternet, f.cmdReqNet}
                    cmd.PerformClick()
                Next
                Assert.All({f.chkReqAudio, f.chkReqOn, f.chkReqAccount, f.chkReqTo, f.chkReq2CUROK}, Sub(c) Assert.True(c.Checked, c.Name))
                Assert.Contains("Yes, Windows has been configured to use 2CUROK as your screensaver.", Messages)
                ' Declining the continue question keeps the wizard on tab 2. With the default
                ' reply restored, Next moves on and records the requirements as done.
                Reply = Function(s) If(s.StartsWith("Do you wish to continue"), "No", Nothing)
                f.cmdNext.PerformClick()
                Assert.Equal(2, f.tabSettings.SelectedIndex)
                Reply = Function(s) Nothing
                f.cmdNext.PerformClick()
                Assert.Equal(3, f.tabSettings.SelectedIndex)
                Assert.True(Settings.setReqDone)
            End Sub)
    End Sub

    ''' <summary>
    ''' A name of blanks counts as missing and holds the wizard on tab 3. The accepted name is saved
    ''' trimmed, and the address and phone as typed.
    ''' </summary>
    <Fact> Public Sub Job05_UserNameRequiredAndDetailsSaved()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 3)
                f.txtUserName.Text = "  "
                f.cmdNext.PerformClick()
                Assert.Equal(3, f.tabSettings.SelectedIndex)
                Assert.Contains("Your name is required.", Messages)
                f.txtUserName.Text = " Sam Other " : f.txtUserAddress.Text = "2 Low Road" : f.txtUserPhone.Text = "0999"
                f.cmdNext.PerformClick()
                Assert.Equal(4, f.tabSettings.SelectedIndex)
                Assert.Equal({"Sam Other", "2 Low Road", "0999"}, {Settings.setUserName, Settings.setUserAddress, Settings.setUserPhone})
            End Sub)
    End Sub

    ''' <summary>
    ''' The login fields appear only when authentication is ticked, and then a username without a
    ''' password blocks Next.
    ''' </summary>
    <Fact> Public Sub Job06_EmailRequiredAuthenticationAndPasswordKeptEncrypted()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 4)
                Assert.False(f.txtEmailPassword.Visible)
                f.chkEmailAuthenticate.Checked = True
                Assert.True(f.txtEmailUsername.Visible And f.txtEmailPassword.Visible And f.txtEmailDomain.Visible)
                f.txtEmailUsername.Text = "jo"
                f.cmdNext.PerformClick()
                Assert.Equal(4, f.tabSettings.SelectedIndex)
                Assert.Contains("As authentication is enabled, both your email username and password are required.", Messages)
                f.txtEmailPassword.Text = "s3cret"
                ' A blank server is rejected in the same way as a missing address.
                f.txtEmailServer.Text = " "
                f.cmdNext.PerformClick()
                Assert.Contains("Both your email address and mail server are required.", Messages)
                f.txtEmailServer.Text = "localhost"
                f.cmdNext.PerformClick()
                Assert.Equal(5, f.tabSettings.SelectedIndex)
                ' The saved password is a byte array; not finding the plain text in it when read
                ' as UTF-8 shows it is not stored as typed.
                Assert.DoesNotContain("s3cret", Text.Encoding.UTF8.GetString(Settings.setEmailPassword))
                ' the next start reads the saved file and shows the password decrypted
                Settings.Reload()
                f = Wizard()
                Assert.Equal("s3cret", f.txtEmailPassword.Text)
                Assert.True(f.chkEmailAuthenticate.Checked)
            End Sub)
    End Sub

    ''' <summary>
    ''' Registry values for a mail account supply the defaults that empty server and sender boxes
    ''' take.
    ''' </summary>
    <Fact> Public Sub Job06_ServerPingAndRegistryDefaults()
        Run(Sub()
                Const cAccount As String = "HKEY_CURRENT_USER\Software\Microsoft\Internet Account Manager\Accounts\00000001"
                Microsoft.Win32.Registry.SetValue(cAccount, "SMTP Server", "localhost")
                Microsoft.Win32.Registry.SetValue(cAccount, "SMTP Email Address", "reg@mail.example")
                Dim f = Wizard()
                GoToTab(f, 4)
                f.txtEmailServer.Text = "" : f.txtEmailFrom.Text = ""
                ' Moving focus into each box and pumping lets the box's focus handling fill it
                ' from the registry.
                f.txtEmailServer.Focus() : Pump(0.3)
                f.txtEmailFrom.Focus() : Pump(0.3)
                Assert.Equal("localhost", f.txtEmailServer.Text)
                Assert.Equal("reg@mail.example", f.txtEmailFrom.Text)
                f.cmdEmailPing.PerformClick()
                Assert.Contains("Server found.", Messages)
            End Sub)
    End Sub

    <Fact> Public Sub Job07_BellBrowsePlayDelayOrderAndSleepHours()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 5)
                ' Asleep at 22 and awake at 7 give 24 minus 22 plus 7, so 9 hours asleep.
                f.udBellAsleep.Value = 22 : f.udBellAwake.Value = 7
                Assert.Equal({"(10 PM)", "(7 AM)", "(9 hours)"}, {f.lBellAsleep.Text, f.lBellAwake.Text, f.lSleeping.Text})
                ' The sound file is cleared so that output from the play button can be told apart.
                IO.File.Delete(cSoundFile)
                f.cmdPlay.PerformClick()
                Assert.True(Sounded(), "the built-in bell played nothing")
                ' A bell delay of 30 exceeds the saved alert delay of 25, so Next raises the alert
                ' to one hour after the bell, 31, and stays on tab 5 after telling the user.
                f.udBellDelay.Value = 30
                Assert.Equal("Scheduled to ring 30 hours after 2CUROK screensaver starts.", f.lTestBell.Text)
                f.cmdNext.PerformClick()
                Assert.Contains("Resetting alert delay to be later than bell delay.", Messages)
                Assert.Equal(31D, f.udAlertDelay.Value)
                Assert.Equal(5, f.tabSettings.SelectedIndex)
                ' A one-byte file gives the browse dialog an existing path to offer.
                Dim strWav As String = IO.Path.GetTempPath & "2curok_test.wav"
                IO.File.WriteAllBytes(strWav, {0})
                f.cdgOpenBell.FileName = strWav
                Reply = Function(s) If(s = "Open", "Cancel", Nothing)
                f.cmdBell.PerformClick()
                Assert.Equal(strWav, f.txtBellFile.Text)
                f.cmdNext.PerformClick()
                Assert.Equal(6, f.tabSettings.SelectedIndex)
                ' The settings are compared as strings, so the numeric settings need not match the
                ' types of the literals.
                Assert.Equal({strWav, "30", "22", "7"}, {Settings.setBellFile, CStr(Settings.setBellDelay), CStr(Settings.setBellAsleep), CStr(Settings.setBellAwake)})
            End Sub)
    End Sub

    <Fact> Public Sub Job08_AlertEnableBoxTidiedRecipientsAndMessage()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 6)
                ' Unticking alerts hides their fields, and ticking shows them again.
                f.chkAlertEnable.Checked = False
                Assert.False(f.txtAlertTo.Visible Or f.udAlertDelay.Visible)
                f.chkAlertEnable.Checked = True
                Assert.True(f.txtAlertTo.Visible And f.txtAlertMessage.Visible)
                ' Blanks, semicolons and empty entries are dropped and the rest are joined by
                ' commas. The box is tidied even when Next then fails on the blank message.
                f.txtAlertTo.Text = " a@x.org; b@y.org ,, c@z.org "
                f.txtAlertMessage.Text = " "
                f.cmdNext.PerformClick()
                Assert.Contains("Please ensure that you have a message for your alert recipients.", Messages)
                Assert.Equal("a@x.org,b@y.org,c@z.org", f.txtAlertTo.Text)
                f.txtAlertMessage.Text = "Please call"
                f.cmdNext.PerformClick()
                Assert.Equal(7, f.tabSettings.SelectedIndex)
                Assert.Equal("a@x.org,b@y.org,c@z.org", Settings.setAlertTo)
            End Sub)
    End Sub

    <Fact> Public Sub Job09_AlarmRecipientsMessageAndDelayAfterAlert()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 7)
                ' A recipient that is not an email address holds the wizard on this tab.
                f.txtAlarmTo.Text = "nobody"
                f.cmdNext.PerformClick()
                Assert.Contains("Please ensure that you have valid email addresses in your To field.", Messages)
                f.txtAlarmTo.Text = "help@mail.example" : f.txtAlarmMessage.Text = ""
                f.cmdNext.PerformClick()
                Assert.Contains("Please ensure that you have a message for your alarm recipients.", Messages)
                ' The alarm delay of 20 is below the saved alert delay of 25, so the first Next
                ' lifts it to 26, an hour after the alert, and only the second Next moves on.
                f.txtAlarmMessage.Text = "Come round" : f.udAlarmDelay.Value = 20
                ' The schedule label follows the box at once, before any Next.
                Assert.Equal("Scheduled to send an email 20 hours after 2CUROK screensaver starts.", f.lTestAlarm.Text)
                f.cmdNext.PerformClick()
                Assert.Equal(26D, f.udAlarmDelay.Value)
                f.cmdNext.PerformClick()
                Assert.Equal(8, f.tabSettings.SelectedIndex)
                Assert.Equal({"help@mail.example", "Come round", "26"}, {Settings.setAlarmTo, Settings.setAlarmMessage, CStr(Settings.setAlarmDelay)})
            End Sub)
    End Sub

    <Fact> Public Sub Job10_CheckInEnableRecipientsMessageAndInterval()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 8)
                f.chkCheckInEnable.Checked = False
                Assert.False(f.txtCheckInTo.Visible)
                f.chkCheckInEnable.Checked = True
                ' An empty recipient list holds the wizard on tab 8 while check-ins are enabled.
                f.txtCheckInTo.Text = ""
                f.cmdNext.PerformClick()
                Assert.Equal(8, f.tabSettings.SelectedIndex)
                ' Space-separated recipients are saved comma-joined; the interval is stored as an
                ' unsigned integer, hence 12UI.
                f.txtCheckInTo.Text = "son@mail.example daughter@mail.example" : f.udCheckInDelay.Value = 12
                Assert.Equal("Email scheduled to be sent every 12 hours.", f.lTestCheckIn.Text)
                f.cmdNext.PerformClick()
                Assert.Equal(9, f.tabSettings.SelectedIndex)
                Assert.Equal("son@mail.example,daughter@mail.example", Settings.setCheckInTo)
                Assert.Equal(12UI, Settings.setCheckInDelay)
            End Sub)
    End Sub

    <Fact> Public Sub Job11_DisplayChoiceAndOwnSiteAddressRequired()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 9)
                ' Choosing the own-site option needs an address and is saved as choice 3. The show
                ' option saves choice 2 when Back and then Next save again.
                f.rdScreenUser.Checked = True
                Assert.True(f.txtScreenSite.Visible)
                f.txtScreenSite.Text = ""
                f.cmdNext.PerformClick()
                Assert.Equal(9, f.tabSettings.SelectedIndex)
                f.txtScreenSite.Text = "www.example.org"
                f.cmdNext.PerformClick()
                Assert.Equal({"3", "www.example.org"}, {CStr(Settings.setScreenChoice), Settings.setScreenSite})
                f.cmdBack.PerformClick()
                ' Choosing the other option hides the site box again.
                f.rbScreenShow.Checked = True
                Assert.False(f.txtScreenSite.Visible)
                f.cmdNext.PerformClick()
                Assert.Equal(2UI, Settings.setScreenChoice)
            End Sub)
    End Sub

    <Fact> Public Sub Job12_FinishTestButtonsSendAndRing()
        Run(Sub()
                Dim f = Wizard()
                GoToTab(f, 10)
                ' The test email goes to the user's own address alone: the recipient list holds
                ' just that address up to the line end.
                f.cmdTestEmail.PerformClick()
                Assert.Contains("Test email sent.  Check your own email inbox.", Messages)
                Dim strOwn As String = WaitMail("Test Email Access")
                Assert.Contains("To: jo@mail.example", strOwn)
                Assert.Matches("X-RcptTo: jo@mail\.example\r?\n", strOwn)
                ' Each test mail is found by its To line and carries the test notice and the
                ' user's name.
                For Each cmd In {f.cmdTestAlert, f.cmdTestAlarm, f.cmdTestCheckIn}
                    cmd.PerformClick()
                Next
                For Each strFind In {"alert@mail.example", "alarm@mail.example", "checkin@mail.example"}
                    Dim strMail As String = WaitMail("To: " & strFind)
                    Assert.Contains("This is a test email only.", strMail)
                    Assert.Contains("Jo Tester", strMail)
                    ' the user's own copy goes as a blind copy
                    Assert.Matches("X-RcptTo: .*jo@mail\.example", strMail)
                    ' Anchoring at a line start makes this match only the To header, not the
                    ' X-RcptTo line checked above.
                    Assert.DoesNotMatch("\nTo: .*jo@mail\.example", strMail)
                Next
                IO.File.Delete(cSoundFile)
                f.cmdTestBell.PerformClick()
                Assert.True(Sounded(), "the bell test played nothing")
                ' with no mail server the button says so
                Settings.setEmailServer = "mail.invalid"
                f.cmdTestAlarm.PerformClick()
                Assert.Equal("Error sending email.  Check your settings.", Messages.Last)
            End Sub)
    End Sub

    <Fact> Public Sub Job13_ClosingOrdersDelaysValidatesAndAsks()
        Run(Sub()
                ' The saved delays are out of order, with bell 30, alert 25 and alarm 20, and the
                ' alarm has no recipients.
                Settings.setBellDelay = 30 : Settings.setAlertDelay = 25 : Settings.setAlarmDelay = 20
                Settings.setAlarmTo = ""
                Dim f = Wizard()
                Reply = Function(s) If(s.StartsWith("Settings not all correct"), "No", Nothing)
                ' Closing reorders the delays one hour apart, alert 31 and then alarm 32, even
                ' though the close is then refused; answering No to the warning about the empty
                ' recipients keeps the form open.
                f.Close()
                Pump(0.3)
                Assert.True(f.Visible)
                Assert.Equal({31UI, 32UI}, {Settings.setAlertDelay, Settings.setAlarmDelay})
                Settings.setAlarmTo = "alarm@mail.example"
                ' With recipients back, closing goes through after the reminder to test changes.
                f.Close()
                Pump(0.3)
                Assert.False(f.Visible)
                Assert.Equal("Please ensure you test any changes to your configuration.", Messages.Last)
            End Sub)
    End Sub

    <Fact> Public Sub Job14_ReinstallRestoresRegistryBackup()
        Run(Sub()
                ' Running the wizard to tab 4 before the reset gives it the chance to keep the
                ' backup that the next start restores from.
                Dim f = Wizard()
                GoToTab(f, 4)
                f.Dispose()
                ' a reinstall: the saved settings are gone
                Settings.Reset()
                Assert.Equal("", Settings.setUserName)
                f = Wizard()
                Assert.Contains("Settings restored from backup.  You may need to re-enter your password.", Messages)
                Assert.Equal("Jo Tester", f.txtUserName.Text)
                ' The restored values reach both the form and the saved settings.
                Assert.Equal({"Jo Tester", "alarm@mail.example", "Check-in text"}, {Settings.setUserName, Settings.setAlarmTo, Settings.setCheckInMessage})
            End Sub)
    End Sub

    <Fact> Public Sub Job15_HelpLinkAsksFirst()
        Run(Sub()
                Dim f = Wizard()
                ' Messages are cleared after the start, so only the link's own question is
                ' counted.
                Messages.Clear()
                Reply = Function(s) If(s.StartsWith("Please use the help pages"), "No", Nothing)
                ' The link click is raised through LinkLabel's protected method with the label's
                ' first link; answering No must end it with that single question.
                GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lHelp, {New LinkLabelLinkClickedEventArgs(f.lHelp.Links(0))})
                Assert.Equal(1, Messages.Count)
                Assert.StartsWith("Please use the help pages on the website", Messages(0))
            End Sub)
    End Sub
End Class
