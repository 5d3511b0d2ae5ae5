Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setUserName() As String
            Get
                Return CType(Me("setUserName"),String)
            End Get
            Set
                Me("setUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setUserAddress() As String
            Get
                Return CType(Me("setUserAddress"),String)
            End Get
            Set
                Me("setUserAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setUserPhone() As String
            Get
                Return CType(Me("setUserPhone"),String)
            End Get
            Set
                Me("setUserPhone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setEmailFrom() As String
            Get
                Return CType(Me("setEmailFrom"),String)
            End Get
            Set
                Me("setEmailFrom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property setEmailAuth() As Boolean
            Get
                Return CType(Me("setEmailAuth"),Boolean)
            End Get
            Set
                Me("setEmailAuth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setEmailUsername() As String
            Get
                Return CType(Me("setEmailUsername"),String)
            End Get
            Set
                Me("setEmailUsername") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("24")>  _
        Public Property setBellDelay() As UInteger
            Get
                Return CType(Me("setBellDelay"),UInteger)
            End Get
            Set
                Me("setBellDelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("bell")>  _
        Public Property setBellFile() As String
            Get
                Return CType(Me("setBellFile"),String)
            End Get
            Set
                Me("setBellFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("21")>  _
        Public Property setBellAsleep() As UInteger
            Get
                Return CType(Me("setBellAsleep"),UInteger)
            End Get
            Set
                Me("setBellAsleep") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setAlertTo() As String
            Get
                Return CType(Me("setAlertTo"),String)
            End Get
            Set
                Me("setAlertTo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property setAlertEnabled() As Boolean
            Get
                Return CType(Me("setAlertEnabled"),Boolean)
            End Get
            Set
                Me("setAlertEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please type alert email warning message.")>  _
        Public Property setAlertMessage() As String
            Get
                Return CType(Me("setAlertMessage"),String)
            End Get
            Set
                Me("setAlertMessage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("25")>  _
        Public Property setAlertDelay() As UInteger
            Get
                Return CType(Me("setAlertDelay"),UInteger)
            End Get
            Set
                Me("setAlertDelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setAlarmTo() As String
            Get
                Return CType(Me("setAlarmTo"),String)
            End Get
            Set
                Me("setAlarmTo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please type alarm email message.")>  _
        Public Property setAlarmMessage() As String
            Get
                Return CType(Me("setAlarmMessage"),String)
            End Get
            Set
                Me("setAlarmMessage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("48")>  _
        Public Property setAlarmDelay() As UInteger
            Get
                Return CType(Me("setAlarmDelay"),UInteger)
            End Get
            Set
                Me("setAlarmDelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property setCheckInEnabled() As Boolean
            Get
                Return CType(Me("setCheckInEnabled"),Boolean)
            End Get
            Set
                Me("setCheckInEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setCheckInTo() As String
            Get
                Return CType(Me("setCheckInTo"),String)
            End Get
            Set
                Me("setCheckInTo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please type check-in/update email message.")>  _
        Public Property setCheckInMessage() As String
            Get
                Return CType(Me("setCheckInMessage"),String)
            End Get
            Set
                Me("setCheckInMessage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property setCheckInLast() As Date
            Get
                Return CType(Me("setCheckInLast"),Date)
            End Get
            Set
                Me("setCheckInLast") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("24")>  _
        Public Property setCheckInDelay() As UInteger
            Get
                Return CType(Me("setCheckInDelay"),UInteger)
            End Get
            Set
                Me("setCheckInDelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property setBellAwake() As UInteger
            Get
                Return CType(Me("setBellAwake"),UInteger)
            End Get
            Set
                Me("setBellAwake") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property set2Activated() As Date
            Get
                Return CType(Me("set2Activated"),Date)
            End Get
            Set
                Me("set2Activated") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property set2AlertDue() As Date
            Get
                Return CType(Me("set2AlertDue"),Date)
            End Get
            Set
                Me("set2AlertDue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property set2BellDue() As Date
            Get
                Return CType(Me("set2BellDue"),Date)
            End Get
            Set
                Me("set2BellDue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property set2AlarmDue() As Date
            Get
                Return CType(Me("set2AlarmDue"),Date)
            End Get
            Set
                Me("set2AlarmDue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property set2CheckInLast() As Date
            Get
                Return CType(Me("set2CheckInLast"),Date)
            End Get
            Set
                Me("set2CheckInLast") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property set2CheckInNext() As Date
            Get
                Return CType(Me("set2CheckInNext"),Date)
            End Get
            Set
                Me("set2CheckInNext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property set2ResetLast() As Date
            Get
                Return CType(Me("set2ResetLast"),Date)
            End Get
            Set
                Me("set2ResetLast") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setEmailDomain() As String
            Get
                Return CType(Me("setEmailDomain"),String)
            End Get
            Set
                Me("setEmailDomain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setEmailServer() As String
            Get
                Return CType(Me("setEmailServer"),String)
            End Get
            Set
                Me("setEmailServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property setReqDone() As Boolean
            Get
                Return CType(Me("setReqDone"),Boolean)
            End Get
            Set
                Me("setReqDone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property setScreenChoice() As UInteger
            Get
                Return CType(Me("setScreenChoice"),UInteger)
            End Get
            Set
                Me("setScreenChoice") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property setScreenSite() As String
            Get
                Return CType(Me("setScreenSite"),String)
            End Get
            Set
                Me("setScreenSite") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property setLicenceOK() As Boolean
            Get
                Return CType(Me("setLicenceOK"),Boolean)
            End Get
            Set
                Me("setLicenceOK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property setEmailPassword() As Byte()
            Get
                Return CType(Me("setEmailPassword"), Byte())
            End Get
            Set
                Me("setEmailPassword") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Alrovan.My.MySettings
            Get
                Return Global.Alrovan.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
