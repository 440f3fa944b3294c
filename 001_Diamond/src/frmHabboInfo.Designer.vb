<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHabboInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHabboInfo))
        Me.pbRight = New System.Windows.Forms.PictureBox()
        Me.pbLeft = New System.Windows.Forms.PictureBox()
        Me.pbAvatar = New System.Windows.Forms.PictureBox()
        Me.txtGender = New System.Windows.Forms.TextBox()
        Me.lblGender = New System.Windows.Forms.Label()
        Me.txtRoomID = New System.Windows.Forms.TextBox()
        Me.lblRoomID = New System.Windows.Forms.Label()
        Me.txtFigure = New System.Windows.Forms.TextBox()
        Me.lblFigure = New System.Windows.Forms.Label()
        Me.txtMotto = New System.Windows.Forms.TextBox()
        Me.lblMotto = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.lblUsername = New System.Windows.Forms.Label()
        Me.btnRefresh = New DevComponents.DotNetBar.ButtonX()
        CType(Me.pbRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAvatar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbRight
        '
        Me.pbRight.Image = Global.Diamond.My.Resources.Resources.arrow_20
        Me.pbRight.Location = New System.Drawing.Point(261, 142)
        Me.pbRight.Name = "pbRight"
        Me.pbRight.Size = New System.Drawing.Size(25, 20)
        Me.pbRight.TabIndex = 30
        Me.pbRight.TabStop = False
        '
        'pbLeft
        '
        Me.pbLeft.Image = Global.Diamond.My.Resources.Resources.arrow_15
        Me.pbLeft.Location = New System.Drawing.Point(230, 142)
        Me.pbLeft.Name = "pbLeft"
        Me.pbLeft.Size = New System.Drawing.Size(25, 20)
        Me.pbLeft.TabIndex = 29
        Me.pbLeft.TabStop = False
        '
        'pbAvatar
        '
        Me.pbAvatar.ErrorImage = CType(resources.GetObject("pbAvatar.ErrorImage"), System.Drawing.Image)
        Me.pbAvatar.InitialImage = CType(resources.GetObject("pbAvatar.InitialImage"), System.Drawing.Image)
        Me.pbAvatar.Location = New System.Drawing.Point(241, 91)
        Me.pbAvatar.Name = "pbAvatar"
        Me.pbAvatar.Size = New System.Drawing.Size(32, 32)
        Me.pbAvatar.TabIndex = 28
        Me.pbAvatar.TabStop = False
        '
        'txtGender
        '
        Me.txtGender.BackColor = System.Drawing.Color.White
        Me.txtGender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGender.Location = New System.Drawing.Point(12, 103)
        Me.txtGender.Name = "txtGender"
        Me.txtGender.ReadOnly = True
        Me.txtGender.Size = New System.Drawing.Size(191, 20)
        Me.txtGender.TabIndex = 27
        '
        'lblGender
        '
        Me.lblGender.AutoSize = True
        Me.lblGender.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGender.ForeColor = System.Drawing.Color.Yellow
        Me.lblGender.Location = New System.Drawing.Point(9, 87)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(48, 13)
        Me.lblGender.TabIndex = 26
        Me.lblGender.Text = "Gender"
        '
        'txtRoomID
        '
        Me.txtRoomID.BackColor = System.Drawing.Color.White
        Me.txtRoomID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRoomID.Location = New System.Drawing.Point(12, 220)
        Me.txtRoomID.Name = "txtRoomID"
        Me.txtRoomID.ReadOnly = True
        Me.txtRoomID.Size = New System.Drawing.Size(191, 20)
        Me.txtRoomID.TabIndex = 25
        '
        'lblRoomID
        '
        Me.lblRoomID.AutoSize = True
        Me.lblRoomID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoomID.ForeColor = System.Drawing.Color.Yellow
        Me.lblRoomID.Location = New System.Drawing.Point(9, 204)
        Me.lblRoomID.Name = "lblRoomID"
        Me.lblRoomID.Size = New System.Drawing.Size(89, 13)
        Me.lblRoomID.TabIndex = 24
        Me.lblRoomID.Text = "VL64 Room ID"
        '
        'txtFigure
        '
        Me.txtFigure.BackColor = System.Drawing.Color.White
        Me.txtFigure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFigure.Location = New System.Drawing.Point(12, 181)
        Me.txtFigure.Name = "txtFigure"
        Me.txtFigure.ReadOnly = True
        Me.txtFigure.Size = New System.Drawing.Size(191, 20)
        Me.txtFigure.TabIndex = 23
        '
        'lblFigure
        '
        Me.lblFigure.AutoSize = True
        Me.lblFigure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFigure.ForeColor = System.Drawing.Color.Yellow
        Me.lblFigure.Location = New System.Drawing.Point(9, 165)
        Me.lblFigure.Name = "lblFigure"
        Me.lblFigure.Size = New System.Drawing.Size(42, 13)
        Me.lblFigure.TabIndex = 22
        Me.lblFigure.Text = "Figure"
        '
        'txtMotto
        '
        Me.txtMotto.BackColor = System.Drawing.Color.White
        Me.txtMotto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMotto.Location = New System.Drawing.Point(12, 64)
        Me.txtMotto.Name = "txtMotto"
        Me.txtMotto.ReadOnly = True
        Me.txtMotto.Size = New System.Drawing.Size(191, 20)
        Me.txtMotto.TabIndex = 21
        '
        'lblMotto
        '
        Me.lblMotto.AutoSize = True
        Me.lblMotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotto.ForeColor = System.Drawing.Color.Yellow
        Me.lblMotto.Location = New System.Drawing.Point(9, 48)
        Me.lblMotto.Name = "lblMotto"
        Me.lblMotto.Size = New System.Drawing.Size(39, 13)
        Me.lblMotto.TabIndex = 20
        Me.lblMotto.Text = "Motto"
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.White
        Me.txtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtID.Location = New System.Drawing.Point(12, 142)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(191, 20)
        Me.txtID.TabIndex = 19
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.Yellow
        Me.lblID.Location = New System.Drawing.Point(9, 126)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(20, 13)
        Me.lblID.TabIndex = 18
        Me.lblID.Text = "ID"
        '
        'txtUsername
        '
        Me.txtUsername.BackColor = System.Drawing.Color.White
        Me.txtUsername.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUsername.Location = New System.Drawing.Point(12, 25)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.ReadOnly = True
        Me.txtUsername.Size = New System.Drawing.Size(191, 20)
        Me.txtUsername.TabIndex = 17
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsername.ForeColor = System.Drawing.Color.Yellow
        Me.lblUsername.Location = New System.Drawing.Point(9, 9)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(63, 13)
        Me.lblUsername.TabIndex = 16
        Me.lblUsername.Text = "Username"
        '
        'btnRefresh
        '
        Me.btnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRefresh.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRefresh.Location = New System.Drawing.Point(230, 168)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(56, 23)
        Me.btnRefresh.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnRefresh.TabIndex = 32
        Me.btnRefresh.Text = "Refresh"
        '
        'frmHabboInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 247)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.pbRight)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.pbAvatar)
        Me.Controls.Add(Me.txtGender)
        Me.Controls.Add(Me.lblGender)
        Me.Controls.Add(Me.txtRoomID)
        Me.Controls.Add(Me.lblRoomID)
        Me.Controls.Add(Me.txtFigure)
        Me.Controls.Add(Me.lblFigure)
        Me.Controls.Add(Me.txtMotto)
        Me.Controls.Add(Me.lblMotto)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.lblUsername)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHabboInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dalleza - Habbo Info"
        Me.TopMost = True
        CType(Me.pbRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAvatar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbRight As System.Windows.Forms.PictureBox
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pbAvatar As System.Windows.Forms.PictureBox
    Friend WithEvents txtGender As System.Windows.Forms.TextBox
    Friend WithEvents lblGender As System.Windows.Forms.Label
    Friend WithEvents txtRoomID As System.Windows.Forms.TextBox
    Friend WithEvents lblRoomID As System.Windows.Forms.Label
    Friend WithEvents txtFigure As System.Windows.Forms.TextBox
    Friend WithEvents lblFigure As System.Windows.Forms.Label
    Friend WithEvents txtMotto As System.Windows.Forms.TextBox
    Friend WithEvents lblMotto As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As DevComponents.DotNetBar.ButtonX
End Class
