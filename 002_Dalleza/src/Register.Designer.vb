<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
<System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Register))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtregkey = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressKeyFailed = New System.Windows.Forms.ProgressBar()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.txthwid = New System.Windows.Forms.Label()
        Me.txtip = New System.Windows.Forms.Label()
        Me.textboxHWID = New System.Windows.Forms.TextBox()
        Me.textboxIP = New System.Windows.Forms.TextBox()
        Me.gbStatus = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.WbKeySend = New System.Windows.Forms.WebBrowser()
        Me.ProgressKeySuccess = New System.Windows.Forms.ProgressBar()
        Me.TMKeySend = New System.Windows.Forms.Timer(Me.components)
        Me.TMKeyFail = New System.Windows.Forms.Timer(Me.components)
        Me.TMKeySucess = New System.Windows.Forms.Timer(Me.components)
        Me.TMconnectionCheck = New System.Windows.Forms.Timer(Me.components)
        Me.IpHWID = New System.Windows.Forms.Timer(Me.components)
        Me.HWID = New System.Windows.Forms.Label()
        Me.IP = New System.Windows.Forms.Label()
        Me.FinalSend = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStatus.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Trial Version Of Dalleza"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(354, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 4
        '
        'txtregkey
        '
        Me.txtregkey.Location = New System.Drawing.Point(18, 34)
        Me.txtregkey.MaxLength = 29
        Me.txtregkey.Name = "txtregkey"
        Me.txtregkey.Size = New System.Drawing.Size(192, 20)
        Me.txtregkey.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(250, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(76, 95)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Lime
        Me.Label5.Location = New System.Drawing.Point(15, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Registration Key"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(15, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(212, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Enter Your 25 Digit Registration Key"
        '
        'ProgressKeyFailed
        '
        Me.ProgressKeyFailed.Location = New System.Drawing.Point(27, 289)
        Me.ProgressKeyFailed.Maximum = 1000
        Me.ProgressKeyFailed.Name = "ProgressKeyFailed"
        Me.ProgressKeyFailed.Size = New System.Drawing.Size(466, 17)
        Me.ProgressKeyFailed.TabIndex = 13
        Me.ProgressKeyFailed.Visible = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Enabled = False
        Me.ButtonX1.ForeColor = System.Drawing.Color.Black
        Me.ButtonX1.Location = New System.Drawing.Point(216, 32)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(76, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 14
        Me.ButtonX1.Text = "Register!"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(15, 240)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(311, 23)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 15
        Me.ButtonX2.Text = "Get Full Version!"
        '
        'txthwid
        '
        Me.txthwid.AutoSize = True
        Me.txthwid.BackColor = System.Drawing.Color.Transparent
        Me.txthwid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthwid.ForeColor = System.Drawing.Color.Lime
        Me.txthwid.Location = New System.Drawing.Point(15, 12)
        Me.txthwid.Name = "txthwid"
        Me.txthwid.Size = New System.Drawing.Size(87, 15)
        Me.txthwid.TabIndex = 16
        Me.txthwid.Text = "Hardware ID"
        '
        'txtip
        '
        Me.txtip.AutoSize = True
        Me.txtip.BackColor = System.Drawing.Color.Transparent
        Me.txtip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtip.ForeColor = System.Drawing.Color.Lime
        Me.txtip.Location = New System.Drawing.Point(15, 63)
        Me.txtip.Name = "txtip"
        Me.txtip.Size = New System.Drawing.Size(108, 15)
        Me.txtip.TabIndex = 17
        Me.txtip.Text = "Your IP Address"
        '
        'textboxHWID
        '
        Me.textboxHWID.Location = New System.Drawing.Point(18, 30)
        Me.textboxHWID.Name = "textboxHWID"
        Me.textboxHWID.ReadOnly = True
        Me.textboxHWID.Size = New System.Drawing.Size(192, 20)
        Me.textboxHWID.TabIndex = 18
        Me.textboxHWID.Text = "..."
        '
        'textboxIP
        '
        Me.textboxIP.Location = New System.Drawing.Point(18, 81)
        Me.textboxIP.Name = "textboxIP"
        Me.textboxIP.ReadOnly = True
        Me.textboxIP.Size = New System.Drawing.Size(192, 20)
        Me.textboxIP.TabIndex = 19
        Me.textboxIP.Text = "..."
        '
        'gbStatus
        '
        Me.gbStatus.Controls.Add(Me.Label6)
        Me.gbStatus.Controls.Add(Me.textboxHWID)
        Me.gbStatus.Controls.Add(Me.textboxIP)
        Me.gbStatus.Controls.Add(Me.txthwid)
        Me.gbStatus.Controls.Add(Me.txtip)
        Me.gbStatus.ForeColor = System.Drawing.Color.White
        Me.gbStatus.Location = New System.Drawing.Point(12, 12)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(232, 107)
        Me.gbStatus.TabIndex = 20
        Me.gbStatus.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "ID"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ButtonX1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtregkey)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(314, 81)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Key"
        '
        'WbKeySend
        '
        Me.WbKeySend.IsWebBrowserContextMenuEnabled = False
        Me.WbKeySend.Location = New System.Drawing.Point(392, 42)
        Me.WbKeySend.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbKeySend.Name = "WbKeySend"
        Me.WbKeySend.ScriptErrorsSuppressed = True
        Me.WbKeySend.Size = New System.Drawing.Size(224, 221)
        Me.WbKeySend.TabIndex = 22
        Me.WbKeySend.Url = New System.Uri("http://www.emailmeform.com/builder/form/YOUR_FORM_ID", System.UriKind.Absolute)
        Me.WbKeySend.Visible = False
        Me.WbKeySend.WebBrowserShortcutsEnabled = False
        '
        'ProgressKeySuccess
        '
        Me.ProgressKeySuccess.Location = New System.Drawing.Point(27, 312)
        Me.ProgressKeySuccess.Maximum = 1000
        Me.ProgressKeySuccess.Name = "ProgressKeySuccess"
        Me.ProgressKeySuccess.Size = New System.Drawing.Size(466, 15)
        Me.ProgressKeySuccess.TabIndex = 23
        Me.ProgressKeySuccess.Visible = False
        '
        'TMKeySend
        '
        Me.TMKeySend.Interval = 500
        '
        'IpHWID
        '
        Me.IpHWID.Enabled = True
        '
        'HWID
        '
        Me.HWID.AutoSize = True
        Me.HWID.BackColor = System.Drawing.Color.Yellow
        Me.HWID.Location = New System.Drawing.Point(80, 330)
        Me.HWID.Name = "HWID"
        Me.HWID.Size = New System.Drawing.Size(16, 13)
        Me.HWID.TabIndex = 24
        Me.HWID.Text = "..."
        Me.HWID.Visible = False
        '
        'IP
        '
        Me.IP.AutoSize = True
        Me.IP.BackColor = System.Drawing.Color.Yellow
        Me.IP.Location = New System.Drawing.Point(117, 330)
        Me.IP.Name = "IP"
        Me.IP.Size = New System.Drawing.Size(16, 13)
        Me.IP.TabIndex = 25
        Me.IP.Text = "..."
        Me.IP.Visible = False
        '
        'Register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(344, 277)
        Me.Controls.Add(Me.IP)
        Me.Controls.Add(Me.HWID)
        Me.Controls.Add(Me.ProgressKeySuccess)
        Me.Controls.Add(Me.WbKeySend)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbStatus)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ProgressKeyFailed)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.EnableGlass = False
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dalleza Registration"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStatus.ResumeLayout(False)
        Me.gbStatus.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtregkey As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressKeyFailed As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txthwid As System.Windows.Forms.Label
    Friend WithEvents txtip As System.Windows.Forms.Label
    Friend WithEvents textboxHWID As System.Windows.Forms.TextBox
    Friend WithEvents textboxIP As System.Windows.Forms.TextBox
    Friend WithEvents gbStatus As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WbKeySend As System.Windows.Forms.WebBrowser
    Friend WithEvents ProgressKeySuccess As System.Windows.Forms.ProgressBar
    Friend WithEvents TMKeySend As System.Windows.Forms.Timer
    Friend WithEvents TMKeyFail As System.Windows.Forms.Timer
    Friend WithEvents TMKeySucess As System.Windows.Forms.Timer
    Friend WithEvents TMconnectionCheck As System.Windows.Forms.Timer
    Friend WithEvents IpHWID As System.Windows.Forms.Timer
    Friend WithEvents HWID As System.Windows.Forms.Label
    Friend WithEvents IP As System.Windows.Forms.Label
    Friend WithEvents FinalSend As System.Windows.Forms.Timer
End Class
