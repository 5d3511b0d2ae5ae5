''' <summary>
''' The rules, branches and error paths that the jobs rest on.
''' </summary>
Public Class RuleTests

    <Fact> Public Sub Rules_HoursAcrossMidnightClockNamesAndTextTidying()
        Run(Sub()
                Dim f As New Alrovan.frmSettings
                ' Hours asleep wrap past midnight: 22 to 7 gives 7 - 22 + 24 = 9, and equal hours
                ' give 0.
                Assert.Equal({9UI, 7UI, 0UI}, {f.funSleepForHours(22, 7), f.funSleepForHours(1, 8), f.funSleepForHours(8, 8)})
                Assert.Equal({"midnight", "midday", "3 PM", "9 AM"}, {f.funConvert24Hour(0), f.funConvert24Hour(12), f.funConvert24Hour(15), f.funConvert24Hour(9)})
                ' Only a dot after the last colon is cut, so "-00:00:05.1234567" loses its
                ' fraction and "1.02:03:04" keeps its day dot.
                Assert.Equal({"1.02:03:04", "-00:00:05", "1.02:03:04"}, {Alrovan.funTrimTimeSpanString("1.02:03:04.5678901"), Alrovan.funTrimTimeSpanString("-00:00:05.1234567"), Alrovan.funTrimTimeSpanString("1.02:03:04")})
                ' Splitting on commas, semicolons, spaces and line breaks with empty entries
                ' removed drops the doubled comma and the trailing break; empty input joins to "".
                Assert.Equal({"a@x.org,b@y.org,c@z.org", ""}, {Alrovan.funEmailToFix(" a@x.org; b@y.org ,, c@z.org " & vbCrLf), Alrovan.funEmailToFix("")})
                f.Dispose()
            End Sub)
    End Sub

    <Fact> Public Sub Rules_BellMovedToSleepTimeOnlyWithinSleepHours()
        Run(Sub()
                Settings.setBellAsleep = 22 : Settings.setBellAwake = 7
                Dim f As New Alrovan.frmScreen
                Dim dtSleep As Date = Today.AddHours(22)
                ' dtSleep is the next 22:00 still ahead, so the sleep window is never in the past.
                If dtSleep < Now Then dtSleep = dtSleep.AddDays(1)
                ' 02:00 after midnight is asleep; 21:00 and 08:00 are not
                Assert.Equal(dtSleep, f.funCheckSleep(dtSleep.AddHours(4)))
                ' 21:00 falls before the window and 08:00 after waking at 7, so both come back
                ' unchanged.
                Assert.Equal(dtSleep.AddHours(-1), f.funCheckSleep(dtSleep.AddHours(-1)))
                Assert.Equal(dtSleep.AddHours(10), f.funCheckSleep(dtSleep.AddHours(10)))
                ' With asleep and awake both 22, 02:00 is expected to stay unchanged.
                Settings.setBellAwake = 22
                Assert.Equal(dtSleep.AddHours(4), f.funCheckSleep(dtSleep.AddHours(4)))
                f.Dispose()
            End Sub)
    End Sub

    <Fact> Public Sub Rules_ValidateSettingsEachRequirement()
        Run(Sub()
                Dim f As New Alrovan.frmSettings
                ' The starting settings must pass, so each single change below is what makes a
                ' check fail.
                Assert.True(f.funValidateSettings())
                Dim breaks As New Dictionary(Of String, Action) From {
                    {"name", Sub() Settings.setUserName = ""},
                    {"server", Sub() Settings.setEmailServer = ""},
                    {"password", Sub() Settings.setEmailAuth = True},
                    {"bell file", Sub() Settings.setBellFile = "/nowhere/bell.wav"},
                    {"alarm to", Sub() Settings.setAlarmTo = "nobody"},
                    {"alarm message", Sub() Settings.setAlarmMessage = ""},
                    {"alert to", Sub() Settings.setAlertTo = ""},
                    {"check-in message", Sub() Settings.setCheckInMessage = ""},
                    {"own site", Sub() Settings.setScreenChoice = 3}}
                For Each kv In breaks
                    ' Reload brings back the saved values, so each break is tested on its own.
                    Settings.Reload()
                    kv.Value.Invoke()
                    Assert.False(f.funValidateSettings(), kv.Key)
                Next
                Settings.Reload()
                ' With alerts off, an empty alert recipient is not checked.
                Settings.setAlertEnabled = False : Settings.setAlertTo = ""
                Settings.setEmailAuth = True : Settings.setEmailUsername = "jo" : Settings.setEmailPassword = Alrovan.funEncrypt("pw")
                Assert.True(f.funValidateSettings())
                f.Dispose()
            End Sub)
    End Sub

    <Fact> Public Sub Rules_ClosingPutsAlarmAfterBellWhenAlertIsOff()
        Run(Sub()
                Settings.setAlertEnabled = False
                Settings.setBellDelay = 30 : Settings.setAlertDelay = 2 : Settings.setAlarmDelay = 20
                Dim f = Wizard()
                f.Close()
                ' Alert off skips the alert branch, so alert 2 stays below bell 30 while alarm 20
                ' moves to 30 + 1 = 31.
                Assert.Equal({2UI, 31UI}, {Settings.setAlertDelay, Settings.setAlarmDelay})
            End Sub)
    End Sub

    <Fact> Public Sub Rules_EmailFailsWithoutServerOrRecipientsAndBadPasswordReadsEmpty()
        Run(Sub()
                ' An empty recipient list makes MailMessage throw, and funSendEmail catches it and
                ' returns False.
                Assert.False(Alrovan.funSendEmail("", "s", "h", "b", "sig"))
                Settings.setEmailServer = "mail.invalid"
                Assert.False(Alrovan.funSendEmail("a@mail.example", "s", "h", "b", "sig"))
                ' Three arbitrary bytes are not protected data, so Unprotect throws and funDecrypt
                ' returns "".
                Assert.Equal("", Alrovan.funDecrypt({1, 2, 3}))
            End Sub)
    End Sub
End Class
