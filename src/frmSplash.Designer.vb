<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lTitle = New System.Windows.Forms.Label
        Me.lLicence = New System.Windows.Forms.Label
        Me.cmdAccept = New System.Windows.Forms.Button
        Me.cmdDecline = New System.Windows.Forms.Button
        Me.tClose = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lTitle
        '
        Me.lTitle.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitle.ForeColor = System.Drawing.Color.White
        Me.lTitle.Location = New System.Drawing.Point(12, 9)
        Me.lTitle.Name = "lTitle"
        Me.lTitle.Size = New System.Drawing.Size(376, 40)
        Me.lTitle.TabIndex = 0
        Me.lTitle.Text = "2CUROK"
        Me.lTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lLicence
        '
        Me.lLicence.ForeColor = System.Drawing.Color.White
        Me.lLicence.Location = New System.Drawing.Point(12, 58)
        Me.lLicence.Name = "lLicence"
        Me.lLicence.Size = New System.Drawing.Size(376, 60)
        Me.lLicence.TabIndex = 1
        Me.lLicence.Text = "2CUROK is provided as it is, with no warranty: it does not replace a carer or an emergency service.  Please accept these terms of use to go on."
        '
        'cmdAccept
        '
        Me.cmdAccept.BackColor = System.Drawing.Color.White
        Me.cmdAccept.Location = New System.Drawing.Point(80, 128)
        Me.cmdAccept.Name = "cmdAccept"
        Me.cmdAccept.Size = New System.Drawing.Size(110, 25)
        Me.cmdAccept.TabIndex = 2
        Me.cmdAccept.Text = "I accept"
        Me.cmdAccept.UseVisualStyleBackColor = False
        '
        'cmdDecline
        '
        Me.cmdDecline.BackColor = System.Drawing.Color.White
        Me.cmdDecline.Location = New System.Drawing.Point(210, 128)
        Me.cmdDecline.Name = "cmdDecline"
        Me.cmdDecline.Size = New System.Drawing.Size(110, 25)
        Me.cmdDecline.TabIndex = 3
        Me.cmdDecline.Text = "I do not accept"
        Me.cmdDecline.UseVisualStyleBackColor = False
        '
        'tClose
        '
        Me.tClose.Interval = 3000
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(400, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdDecline)
        Me.Controls.Add(Me.cmdAccept)
        Me.Controls.Add(Me.lLicence)
        Me.Controls.Add(Me.lTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "2CUROK"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lTitle As System.Windows.Forms.Label
    Friend WithEvents lLicence As System.Windows.Forms.Label
    Friend WithEvents cmdAccept As System.Windows.Forms.Button
    Friend WithEvents cmdDecline As System.Windows.Forms.Button
    Friend WithEvents tClose As System.Windows.Forms.Timer
End Class
