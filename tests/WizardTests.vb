''' <summary>
''' The wizard's jobs (shared/JOBS.md, 1 to 15), through frmSettings as the program starts it.
''' </summary>
Public Class WizardTests

    ''' <summary>
    ''' The helper records the splash by its form name when it answers it. The form then shows the
    ''' values saved by the helper's configuration.
    ''' </summary>
    <Fact> Public Sub Job01_StartShowsSplashThenSavedSettings()
        Run(Sub()
                Dim f = Wizard()
                Assert.Contains("frmSplash", Messages)
                Assert.True(f.Visible)
                Assert.Equal("Jo Tester", f.txtUserName.Text)
                Assert.Equal("alarm@mail.example", f.txtAlarmTo.Text)
                Assert.Equal("2CUROK Settings - Welcome", f.lTitle.Text)
            End Sub)
    End Sub

    <Fact> Public Sub Job03_NavigationValidatesSavesAndFinishes()
        Run(Sub()
                Dim f = Wizard()
                Assert.False(f.cmdBack.Visible)
                GoToTab(f, 3)
                Assert.Equal("2CUROK Settings - User Information", f.lTitle.Text)
                ' The progress bar's value matches the tab index.
                Assert.Equal(3, f.pbSettings.Value)
                Assert.True(f.cmdBack.Visible)
                f.txtUserName.Text = "Sam Other"
                ' Back saves the current tab too, not only Next.
                f.cmdBack.PerformClick()
                Assert.Equal(2, f.tabSettings.SelectedIndex)
                Assert.Equal("Sam Other", Settings.setUserName)
                GoToTab(f, 10)
                ' On the last tab Next becomes Finish and closes the form after the reminder to
                ' test changes.
                Assert.Equal("Finish", f.cmdNext.Text)
                f.cmdNext.PerformClick()
                Pump(0.5)
                Assert.False(f.Visible)
                Assert.Contains("Please ensure you test any changes to your configuration.", Messages)
            End Sub)
    End Sub
End Class
Partial Public Class WizardTests

    <Fact> Public Sub Job02_LicenceDeclineClosesAcceptGoesOn()
        Run(Sub()
                Settings.setLicenceOK = False
                Settings.setAlarmTo = ""
                ' Declining the licence on the splash closes the wizard during its load, so the
                ' wizard never shows and the splash is the only dialog. Accepting the next time
                ' keeps it open and saves the acceptance.
                Reply = Function(s) If(s = "frmSplash", "I do not accept", Nothing)
                Dim f = Wizard()
                Assert.False(f.Visible)
                Assert.Equal({"frmSplash"}, Messages)
                Reply = Function(s) Nothing
                f = Wizard()
                Assert.True(f.Visible)
                Assert.True(Settings.setLicenceOK)
            End Sub)
    End Sub

    <Fact> Public Sub Job02_AcceptedLicenceClosesByItself()
        Run(Sub()
                ' An empty reply leaves the splash unanswered. The wizard still shows between two
                ' and eight seconds later, so the splash closes by itself.
                Reply = Function(s) If(s = "frmSplash", "", Nothing)
                Dim dtStart As Date = Now
                Dim f = Wizard()
                Assert.True(f.Visible)
                Assert.InRange((Now - dtStart).TotalSeconds, 2, 8)
            End Sub)
    End Sub
End Class
