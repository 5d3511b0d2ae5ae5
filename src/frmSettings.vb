Imports System
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Controls exist only after InitializeComponent returns, so any code touching the control
	''' fields must come after this call.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' components stays Nothing when the form holds no designer components. When disposing is
		' False the call comes from finalization, so managed objects are left alone.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' Runs on both paths so the base form always releases its window handle and child
		' controls.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents cmdTestCheckIn As System.Windows.Forms.Button
	Friend WithEvents Label53 As System.Windows.Forms.Label
	Friend WithEvents lTestCheckIn As System.Windows.Forms.Label
	Friend WithEvents lTestAlarm As System.Windows.Forms.Label
	Friend WithEvents lTestAlert As System.Windows.Forms.Label
	Friend WithEvents lTestBell As System.Windows.Forms.Label
	Friend WithEvents lTestEmail As System.Windows.Forms.Label
	Friend WithEvents cmdReqAudio As System.Windows.Forms.Button
	Friend WithEvents chkReqTo As System.Windows.Forms.CheckBox
	Friend WithEvents chkReqAccount As System.Windows.Forms.CheckBox
	Friend WithEvents chkReqInternet As System.Windows.Forms.CheckBox
	Friend WithEvents chkReqOn As System.Windows.Forms.CheckBox
	Friend WithEvents chkReqAudio As System.Windows.Forms.CheckBox
	Friend WithEvents chkReq2CUROK As System.Windows.Forms.CheckBox
	Friend WithEvents chkReqNet As System.Windows.Forms.CheckBox
	Friend WithEvents cmdReqInternet As System.Windows.Forms.Button
	Friend WithEvents cmdReqOn As System.Windows.Forms.Button
	Friend WithEvents cmdReq2CUROK As System.Windows.Forms.Button
	Friend WithEvents cmdReqNet As System.Windows.Forms.Button
	Friend WithEvents cmdReqTo As System.Windows.Forms.Button
	Friend WithEvents cmdReqAccount As System.Windows.Forms.Button
	Friend WithEvents lEmailDomain As System.Windows.Forms.Label
	Friend WithEvents txtEmailDomain As System.Windows.Forms.TextBox
	Friend WithEvents lSleeping As System.Windows.Forms.Label
	Friend WithEvents cmdEmailPing As System.Windows.Forms.Button
	Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
	Friend WithEvents rdScreenUser As System.Windows.Forms.RadioButton
	Friend WithEvents rbScreenShow As System.Windows.Forms.RadioButton
	Friend WithEvents rbScreenText As System.Windows.Forms.RadioButton
	Friend WithEvents lScreenSite As System.Windows.Forms.Label
	Friend WithEvents txtScreenSite As System.Windows.Forms.TextBox
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents lHelp As System.Windows.Forms.LinkLabel
	Friend WithEvents ttTips As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' VB array bounds are upper indices, so (cWizFinish) gives 11 slots, 0 to 10. That is one
    ''' title and one description per wizard step, from cWizWelcome through cWizFinish.
    ''' </summary>
    Private strWizTitles(cWizFinish) As String, strWizDescriptions(cWizFinish) As String, blFinish As Boolean
    ''' <summary>
    ''' Wizard step indices, which are also the tab indices, used as positions in strWizTitles and
    ''' strWizDescriptions. Each value must stay unique and within 0 to cWizFinish.
    ''' </summary>
    Private Const cWizWelcome = 0, cWizWizard = 1, cWizRequire = 2, cWizUser = 3, cWizEmail = 4
    ''' <summary>
    ''' cWizFinish is the highest index and the arrays' upper bound, so a step added after it must
    ''' become the new cWizFinish.
    ''' </summary>
    Private Const cWizBell = 5, cWizAlert = 6, cWizAlarm = 7, cWizCheckIn = 8, cWizScreen = 9, cWizFinish = 10

End Class
