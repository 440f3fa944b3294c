<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoomTool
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoomTool))
        Me.txtRoomID1 = New System.Windows.Forms.TextBox()
        Me.lblRoomID = New System.Windows.Forms.Label()
        Me.chkReloadKicked = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnVisit = New DevComponents.DotNetBar.ButtonX()
        Me.btnReloadRoom = New DevComponents.DotNetBar.ButtonX()
        Me.gbRoom = New System.Windows.Forms.GroupBox()
        Me.chkModerator = New System.Windows.Forms.CheckBox()
        Me.gbRoom.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtRoomID1
        '
        Me.txtRoomID1.BackColor = System.Drawing.Color.White
        Me.txtRoomID1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRoomID1.ForeColor = System.Drawing.Color.Black
        Me.txtRoomID1.Location = New System.Drawing.Point(6, 40)
        Me.txtRoomID1.Name = "txtRoomID1"
        Me.txtRoomID1.Size = New System.Drawing.Size(146, 20)
        Me.txtRoomID1.TabIndex = 0
        '
        'lblRoomID
        '
        Me.lblRoomID.AutoSize = True
        Me.lblRoomID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoomID.ForeColor = System.Drawing.Color.Yellow
        Me.lblRoomID.Location = New System.Drawing.Point(8, 25)
        Me.lblRoomID.Name = "lblRoomID"
        Me.lblRoomID.Size = New System.Drawing.Size(56, 13)
        Me.lblRoomID.TabIndex = 1
        Me.lblRoomID.Text = "Room ID"
        '
        'chkReloadKicked
        '
        Me.chkReloadKicked.AutoSize = True
        Me.chkReloadKicked.Checked = True
        Me.chkReloadKicked.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReloadKicked.ForeColor = System.Drawing.Color.Yellow
        Me.chkReloadKicked.Location = New System.Drawing.Point(7, 124)
        Me.chkReloadKicked.Name = "chkReloadKicked"
        Me.chkReloadKicked.Size = New System.Drawing.Size(148, 17)
        Me.chkReloadKicked.TabIndex = 6
        Me.chkReloadKicked.Text = "Reload last room if kicked"
        Me.chkReloadKicked.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(8, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Room"
        '
        'btnVisit
        '
        Me.btnVisit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnVisit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnVisit.ForeColor = System.Drawing.Color.Black
        Me.btnVisit.Location = New System.Drawing.Point(7, 66)
        Me.btnVisit.Name = "btnVisit"
        Me.btnVisit.Size = New System.Drawing.Size(145, 23)
        Me.btnVisit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnVisit.TabIndex = 42
        Me.btnVisit.Text = "Go"
        '
        'btnReloadRoom
        '
        Me.btnReloadRoom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReloadRoom.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnReloadRoom.ForeColor = System.Drawing.Color.Black
        Me.btnReloadRoom.Location = New System.Drawing.Point(6, 95)
        Me.btnReloadRoom.Name = "btnReloadRoom"
        Me.btnReloadRoom.Size = New System.Drawing.Size(146, 23)
        Me.btnReloadRoom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReloadRoom.TabIndex = 43
        Me.btnReloadRoom.Text = "Reload Last Room"
        '
        'gbRoom
        '
        Me.gbRoom.Controls.Add(Me.chkModerator)
        Me.gbRoom.Controls.Add(Me.btnReloadRoom)
        Me.gbRoom.Controls.Add(Me.btnVisit)
        Me.gbRoom.Controls.Add(Me.Label5)
        Me.gbRoom.Controls.Add(Me.chkReloadKicked)
        Me.gbRoom.Controls.Add(Me.lblRoomID)
        Me.gbRoom.Controls.Add(Me.txtRoomID1)
        Me.gbRoom.ForeColor = System.Drawing.Color.Yellow
        Me.gbRoom.Location = New System.Drawing.Point(12, 12)
        Me.gbRoom.Name = "gbRoom"
        Me.gbRoom.Size = New System.Drawing.Size(164, 184)
        Me.gbRoom.TabIndex = 3
        Me.gbRoom.TabStop = False
        '
        'chkModerator
        '
        Me.chkModerator.AutoSize = True
        Me.chkModerator.Checked = True
        Me.chkModerator.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkModerator.ForeColor = System.Drawing.Color.Yellow
        Me.chkModerator.Location = New System.Drawing.Point(7, 147)
        Me.chkModerator.Name = "chkModerator"
        Me.chkModerator.Size = New System.Drawing.Size(129, 30)
        Me.chkModerator.TabIndex = 44
        Me.chkModerator.Text = "Alert me when a Mod " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is in the room"
        Me.chkModerator.UseVisualStyleBackColor = True
        '
        'RoomTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(197, 208)
        Me.Controls.Add(Me.gbRoom)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RoomTool"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Room Tool"
        Me.TopMost = True
        Me.gbRoom.ResumeLayout(False)
        Me.gbRoom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtRoomID1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRoomID As System.Windows.Forms.Label
    Friend WithEvents chkReloadKicked As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnVisit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnReloadRoom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbRoom As System.Windows.Forms.GroupBox
    Friend WithEvents chkModerator As System.Windows.Forms.CheckBox
End Class
