''' <summary>
''' The screensaver's jobs (shared/JOBS.md, 16 to 21), through frmScreen as /s starts it. Stages
''' fall due by moving their saved due times into the past after the first tick.
''' </summary>
Public Class ScreenTests

    ''' <summary>
    ''' Shows the screensaver form and pumps for up to five seconds until the footer reads as a bell
    ''' countdown, which proves the first tick has run. Tests then move due times into the past so
    ''' the next tick acts on them. A failed wait reports whatever the footer held.
    ''' </summary>
    Private Shared Function ShowScreen() As Alrovan.frmScreen
        Dim f As New Alrovan.frmScreen
        f.Show()
        Assert.True(Pump(5, Function() f.lFooter.Text.StartsWith("Bell: ")), f.lFooter.Text)
        Return f
    End Function

    ''' <summary>
    ''' Calls a protected event method such as OnMouseDown by reflection, so the form's own handler
    ''' runs as it would for real input, with no live mouse or keyboard needed.
    ''' </summary>
    Private Shared Sub subRaise(ByVal c As Control, ByVal strMethod As String, ByVal e As EventArgs)
        c.GetType.GetMethod(strMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    <Fact> Public Sub Job16_StartFullScreenClockStatusPageAndCountdown()
        Run(Sub()
                ' Removing the status page first means the later check can only pass on a file
                ' written during this run.
                IO.File.Delete(IO.Path.GetTempPath & "2curok_status.htm")
                ' a clock that ends in AM or PM, as in the US
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                Dim f = ShowScreen()
                Assert.Contains("frmSplash", Messages)
                Assert.True(f.Width >= Screen.PrimaryScreen.Bounds.Width)
                Assert.True(IsDate(f.lHeader.Text), f.lHeader.Text)
                Assert.Matches("^Bell: \d\d:\d\d:\d\d$", f.lFooter.Text)
                Assert.Contains("Bell due:", IO.File.ReadAllText(IO.Path.GetTempPath & "2curok_status.htm"))
                Assert.Equal("Loading 2CUROK activation status", f.lURKStatus.Text)
                ' every ten seconds the settings are saved
                Settings.setUserPhone = "0123 999"
                ' Eleven seconds spans one ten-second save, and Reload then rereads the saved
                ' store, so the new phone number is seen only if the form saved it.
                Pump(11)
                Settings.Reload()
                Assert.Equal("0123 999", Settings.setUserPhone)
            End Sub)
    End Sub

    <Fact> Public Sub Job17_BellRingsAtDueTimeAndStopsOnReset()
        Run(Sub()
                Dim f = ShowScreen()
                ' Deleting the sound file first lets Sounded detect only output written after the
                ' bell falls due.
                IO.File.Delete(cSoundFile)
                Settings.set2BellDue = Now.AddSeconds(-1)
                Assert.True(Pump(5, Function() f.lFooter.Text.StartsWith("Alert: ")), f.lFooter.Text)
                Assert.True(Sounded(), "the bell did not ring")
                subRaise(f, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.False(f.Visible)
                ' The length is read one second after the form hides and again two seconds later;
                ' an unchanged size shows nothing more was written, so the bell stopped with the
                ' reset.
                Pump(1)
                Dim lSize As Long = New IO.FileInfo(cSoundFile).Length
                Pump(2)
                Assert.Equal(lSize, New IO.FileInfo(cSoundFile).Length)
            End Sub)
    End Sub

    <Fact> Public Sub Job18_AlertEmailAtDueTimeThenResetEmail()
        Run(Sub()
                Dim f = ShowScreen()
                ' The bell is set due before the alert, so both stages are already past, in order,
                ' on the next tick.
                Settings.set2BellDue = Now.AddSeconds(-2) : Settings.set2AlertDue = Now.AddSeconds(-1)
                Dim strMail As String = WaitMail("2CUROK: Alert")
                Assert.Contains("To: alert@mail.example", strMail)
                Assert.Contains("Alert text", strMail)
                Assert.Contains("Jo Tester", strMail)
                Assert.Matches("X-RcptTo: .*jo@mail\.example", strMail)
                ' After the alert has gone, the footer switches to counting down to the alarm.
                Assert.StartsWith("Alarm: ", f.lFooter.Text)
                ' job 21: the reset email goes to those who had the alert
                subRaise(f.lFooter, "OnClick", EventArgs.Empty)
                Assert.Contains("To: alert@mail.example", WaitMail("2CUROK: Reset alert"))
                Assert.Equal("Sent reset email(s).", Messages.Last)
            End Sub)
    End Sub

    <Fact> Public Sub Job19_AlarmEmailThenAlarmDialog()
        Run(Sub()
                ' With alerts off, the bell leads straight to the alarm stage, which is why no
                ' reset alert may be sent later.
                Settings.setAlertEnabled = False
                Dim f = ShowScreen()
                Settings.set2BellDue = Now.AddSeconds(-2) : Settings.set2AlarmDue = Now.AddSeconds(-1)
                Assert.Contains("Alarm text", WaitMail("2CUROK: Alarm"))
                Assert.True(Pump(5, Function() f.lFooter.Text = "Alarm email sent!"))
                ' The helper answers the alarm dialog and records it as its form name followed by
                ' its label text, hence the prefix.
                Assert.Contains(Messages, Function(m) m.StartsWith("frmAlarm The alarm email has been sent to:" & vbCrLf & "alarm@mail.example"))
                Assert.True(f.Visible)
                subRaise(f, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.Contains("To: alarm@mail.example", WaitMail("2CUROK: Reset alarm"))
                Assert.DoesNotContain(Mails, Function(m) m.Contains("Reset alert"))
            End Sub)
    End Sub

    <Fact> Public Sub Job20_CheckInAtFirstStartThenEveryIntervalUntilBell()
        Run(Sub()
                Dim f = ShowScreen()
                ' The first check-in goes at start because the configuration sets the last
                ' check-in to the minimum date.
                Assert.Contains("Check-in text", WaitMail("2CUROK: Update"))
                Settings.set2CheckInNext = Now.AddSeconds(-1)
                Assert.True(Pump(5, Function() Mails.Count = 2))
                ' After sending, the next check-in is rescheduled a full interval ahead; with the
                ' 24-hour interval it lands more than 23 hours from now.
                Assert.True(Settings.set2CheckInNext > Now.AddHours(23))
                ' Once the bell is due, a check-in made due again sends nothing, so the count
                ' stays at two.
                Settings.set2BellDue = Now.AddSeconds(-1)
                Pump(2)
                Settings.set2CheckInNext = Now.AddSeconds(-1)
                Pump(3)
                Assert.Equal(2, Mails.Count)
            End Sub)
    End Sub

    <Fact> Public Sub Job21_MouseMoveOverTenPixelsClickOrKeyCloses()
        Run(Sub()
                Dim f = ShowScreen()
                ' The event carries zero coordinates, so the outcome depends on the real cursor
                ' position set here: ten pixels from the start keeps the screen, and eleven closes
                ' it.
                Dim ptStart As Point = Cursor.Position
                Cursor.Position = ptStart + New Size(10, 0)
                subRaise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                Assert.True(f.Visible)
                Cursor.Position = ptStart + New Size(0, 11)
                subRaise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                Assert.False(f.Visible)
                f = ShowScreen()
                subRaise(f.lFooter, "OnKeyDown", New KeyEventArgs(Keys.A))
                Assert.False(f.Visible)
                f = ShowScreen()
                subRaise(f.lFooter, "OnClick", EventArgs.Empty)
                Assert.False(f.Visible)
                ' Apart from the splash, no dialog appeared, so none of these three ways of
                ' closing asked anything.
                Assert.Empty(Messages.Where(Function(m) m <> "frmSplash"))
            End Sub)
    End Sub
End Class
