<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScreen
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
        Me.tblHeader = New System.Windows.Forms.TableLayoutPanel
        Me.wbHeader = New System.Windows.Forms.WebBrowser
        Me.lHeader = New System.Windows.Forms.Label
        Me.lHeaderL = New System.Windows.Forms.Label
        Me.tblBody = New System.Windows.Forms.TableLayoutPanel
        Me.wbBody = New System.Windows.Forms.WebBrowser
        Me.lURKStatus = New System.Windows.Forms.Label
        Me.lFooter = New System.Windows.Forms.TextBox
        Me.tblFooter = New System.Windows.Forms.TableLayoutPanel
        Me.wbFooterL = New System.Windows.Forms.WebBrowser
        Me.wbFooterR = New System.Windows.Forms.WebBrowser
        Me.tTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tblHeader.SuspendLayout()
        Me.tblBody.SuspendLayout()
        Me.tblFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblHeader
        '
        Me.tblHeader.AutoSize = True
        Me.tblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.tblHeader.ColumnCount = 3
        Me.tblHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblHeader.Controls.Add(Me.wbHeader, 2, 0)
        Me.tblHeader.Controls.Add(Me.lHeader, 1, 0)
        Me.tblHeader.Controls.Add(Me.lHeaderL, 0, 0)
        Me.tblHeader.Location = New System.Drawing.Point(0, 0)
        Me.tblHeader.Name = "tblHeader"
        Me.tblHeader.RowCount = 1
        Me.tblHeader.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tblHeader.Size = New System.Drawing.Size(640, 50)
        Me.tblHeader.TabIndex = 0
        '
        'wbHeader
        '
        Me.wbHeader.Location = New System.Drawing.Point(443, 3)
        Me.wbHeader.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbHeader.Name = "wbHeader"
        Me.wbHeader.ScrollBarsEnabled = False
        Me.wbHeader.Size = New System.Drawing.Size(194, 44)
        Me.wbHeader.TabIndex = 1
        Me.wbHeader.Url = New System.Uri("http://www.status-pages.example/versions/current.htm", System.UriKind.Absolute)
        '
        'lHeader
        '
        Me.lHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lHeader.ForeColor = System.Drawing.Color.White
        Me.lHeader.Location = New System.Drawing.Point(203, 0)
        Me.lHeader.Name = "lHeader"
        Me.lHeader.Size = New System.Drawing.Size(234, 50)
        Me.lHeader.TabIndex = 3
        Me.lHeader.Text = "Time"
        Me.lHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lHeaderL
        '
        Me.lHeaderL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lHeaderL.ForeColor = System.Drawing.Color.White
        Me.lHeaderL.Location = New System.Drawing.Point(3, 0)
        Me.lHeaderL.Name = "lHeaderL"
        Me.lHeaderL.Size = New System.Drawing.Size(194, 50)
        Me.lHeaderL.TabIndex = 4
        Me.lHeaderL.Text = "2CUROK"
        Me.lHeaderL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tblBody
        '
        Me.tblBody.AutoSize = True
        Me.tblBody.BackColor = System.Drawing.Color.Black
        Me.tblBody.ColumnCount = 3
        Me.tblBody.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblBody.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblBody.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblBody.Controls.Add(Me.wbBody, 1, 1)
        Me.tblBody.Controls.Add(Me.lURKStatus, 1, 0)
        Me.tblBody.Location = New System.Drawing.Point(0, 50)
        Me.tblBody.Name = "tblBody"
        Me.tblBody.RowCount = 3
        Me.tblBody.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblBody.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblBody.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblBody.Size = New System.Drawing.Size(640, 400)
        Me.tblBody.TabIndex = 1
        '
        'wbBody
        '
        Me.wbBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbBody.IsWebBrowserContextMenuEnabled = False
        Me.wbBody.Location = New System.Drawing.Point(203, 23)
        Me.wbBody.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbBody.Name = "wbBody"
        Me.wbBody.ScriptErrorsSuppressed = True
        Me.wbBody.ScrollBarsEnabled = False
        Me.wbBody.Size = New System.Drawing.Size(234, 354)
        Me.wbBody.TabIndex = 0
        Me.wbBody.Url = New System.Uri("", System.UriKind.Relative)
        Me.wbBody.WebBrowserShortcutsEnabled = False
        '
        'lURKStatus
        '
        Me.lURKStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lURKStatus.ForeColor = System.Drawing.Color.Silver
        Me.lURKStatus.Location = New System.Drawing.Point(203, 0)
        Me.lURKStatus.Name = "lURKStatus"
        Me.lURKStatus.Size = New System.Drawing.Size(234, 20)
        Me.lURKStatus.TabIndex = 1
        Me.lURKStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lFooter
        '
        Me.lFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lFooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lFooter.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lFooter.ForeColor = System.Drawing.Color.White
        Me.lFooter.Location = New System.Drawing.Point(203, 3)
        Me.lFooter.Name = "lFooter"
        Me.lFooter.ReadOnly = True
        Me.lFooter.Size = New System.Drawing.Size(234, 33)
        Me.lFooter.TabIndex = 2
        Me.lFooter.Text = "Countdown"
        Me.lFooter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tblFooter
        '
        Me.tblFooter.AutoSize = True
        Me.tblFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.tblFooter.ColumnCount = 3
        Me.tblFooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblFooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblFooter.Controls.Add(Me.wbFooterL, 0, 0)
        Me.tblFooter.Controls.Add(Me.lFooter, 1, 0)
        Me.tblFooter.Controls.Add(Me.wbFooterR, 2, 0)
        Me.tblFooter.Location = New System.Drawing.Point(0, 380)
        Me.tblFooter.Name = "tblFooter"
        Me.tblFooter.RowCount = 1
        Me.tblFooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.tblFooter.Size = New System.Drawing.Size(640, 56)
        Me.tblFooter.TabIndex = 2
        '
        'wbFooterL
        '
        Me.wbFooterL.Location = New System.Drawing.Point(3, 3)
        Me.wbFooterL.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbFooterL.Name = "wbFooterL"
        Me.wbFooterL.ScrollBarsEnabled = False
        Me.wbFooterL.Size = New System.Drawing.Size(194, 50)
        Me.wbFooterL.TabIndex = 3
        Me.wbFooterL.Url = New System.Uri("http://www.status-pages.example/charities.htm", System.UriKind.Absolute)
        '
        'wbFooterR
        '
        Me.wbFooterR.Location = New System.Drawing.Point(443, 3)
        Me.wbFooterR.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbFooterR.Name = "wbFooterR"
        Me.wbFooterR.ScrollBarsEnabled = False
        Me.wbFooterR.Size = New System.Drawing.Size(194, 50)
        Me.wbFooterR.TabIndex = 4
        Me.wbFooterR.Url = New System.Uri("http://www.status-pages.example/news.htm", System.UriKind.Absolute)
        '
        'tTimer
        '
        Me.tTimer.Interval = 1000
        '
        'frmScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(639, 435)
        Me.ControlBox = False
        Me.Controls.Add(Me.tblFooter)
        Me.Controls.Add(Me.tblBody)
        Me.Controls.Add(Me.tblHeader)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScreen"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tblHeader.ResumeLayout(False)
        Me.tblBody.ResumeLayout(False)
        Me.tblFooter.ResumeLayout(False)
        Me.tblFooter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tblHeader As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents wbHeader As System.Windows.Forms.WebBrowser
    Friend WithEvents tblBody As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblFooter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lHeader As System.Windows.Forms.Label
    Friend WithEvents wbFooterL As System.Windows.Forms.WebBrowser
    Friend WithEvents lHeaderL As System.Windows.Forms.Label
    Friend WithEvents tTimer As System.Windows.Forms.Timer
    Friend WithEvents wbBody As System.Windows.Forms.WebBrowser
    Friend WithEvents lFooter As System.Windows.Forms.TextBox
    Friend WithEvents wbFooterR As System.Windows.Forms.WebBrowser
    Friend WithEvents lURKStatus As System.Windows.Forms.Label
End Class
