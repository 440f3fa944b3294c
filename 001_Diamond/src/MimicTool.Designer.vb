<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MimicTool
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MimicTool))
        Me.gbMimic = New System.Windows.Forms.GroupBox()
        Me.chkAlertIfExit = New System.Windows.Forms.CheckBox()
        Me.cmbHabbos = New System.Windows.Forms.ComboBox()
        Me.lblHabboSelected = New System.Windows.Forms.Label()
        Me.btnGetInfo = New DevComponents.DotNetBar.ButtonX()
        Me.btnMimic = New DevComponents.DotNetBar.ButtonX()
        Me.btnMimicOption = New DevComponents.DotNetBar.ButtonX()
        Me.gbMimic.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbMimic
        '
        Me.gbMimic.Controls.Add(Me.btnMimicOption)
        Me.gbMimic.Controls.Add(Me.btnMimic)
        Me.gbMimic.Controls.Add(Me.btnGetInfo)
        Me.gbMimic.Controls.Add(Me.chkAlertIfExit)
        Me.gbMimic.Controls.Add(Me.cmbHabbos)
        Me.gbMimic.Controls.Add(Me.lblHabboSelected)
        Me.gbMimic.ForeColor = System.Drawing.Color.Yellow
        Me.gbMimic.Location = New System.Drawing.Point(12, 12)
        Me.gbMimic.Name = "gbMimic"
        Me.gbMimic.Size = New System.Drawing.Size(161, 152)
        Me.gbMimic.TabIndex = 4
        Me.gbMimic.TabStop = False
        Me.gbMimic.Text = "Mimic Tool"
        '
        'chkAlertIfExit
        '
        Me.chkAlertIfExit.Checked = True
        Me.chkAlertIfExit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlertIfExit.Location = New System.Drawing.Point(6, 85)
        Me.chkAlertIfExit.Name = "chkAlertIfExit"
        Me.chkAlertIfExit.Size = New System.Drawing.Size(148, 34)
        Me.chkAlertIfExit.TabIndex = 7
        Me.chkAlertIfExit.Text = "Alert me if the mimicked user leaves the room"
        Me.chkAlertIfExit.UseVisualStyleBackColor = True
        '
        'cmbHabbos
        '
        Me.cmbHabbos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHabbos.FormattingEnabled = True
        Me.cmbHabbos.Location = New System.Drawing.Point(6, 32)
        Me.cmbHabbos.Name = "cmbHabbos"
        Me.cmbHabbos.Size = New System.Drawing.Size(146, 21)
        Me.cmbHabbos.Sorted = True
        Me.cmbHabbos.TabIndex = 4
        '
        'lblHabboSelected
        '
        Me.lblHabboSelected.AutoSize = True
        Me.lblHabboSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHabboSelected.Location = New System.Drawing.Point(3, 16)
        Me.lblHabboSelected.Name = "lblHabboSelected"
        Me.lblHabboSelected.Size = New System.Drawing.Size(44, 13)
        Me.lblHabboSelected.TabIndex = 1
        Me.lblHabboSelected.Text = "Habbo"
        '
        'btnGetInfo
        '
        Me.btnGetInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGetInfo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnGetInfo.ForeColor = System.Drawing.Color.Black
        Me.btnGetInfo.Location = New System.Drawing.Point(6, 56)
        Me.btnGetInfo.Name = "btnGetInfo"
        Me.btnGetInfo.Size = New System.Drawing.Size(75, 23)
        Me.btnGetInfo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnGetInfo.TabIndex = 8
        Me.btnGetInfo.Text = "Info"
        '
        'btnMimic
        '
        Me.btnMimic.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMimic.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnMimic.ForeColor = System.Drawing.Color.Black
        Me.btnMimic.Location = New System.Drawing.Point(6, 125)
        Me.btnMimic.Name = "btnMimic"
        Me.btnMimic.Size = New System.Drawing.Size(75, 21)
        Me.btnMimic.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMimic.TabIndex = 9
        Me.btnMimic.Text = "Start Mimic"
        '
        'btnMimicOption
        '
        Me.btnMimicOption.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMimicOption.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnMimicOption.ForeColor = System.Drawing.Color.Black
        Me.btnMimicOption.Location = New System.Drawing.Point(86, 125)
        Me.btnMimicOption.Name = "btnMimicOption"
        Me.btnMimicOption.Size = New System.Drawing.Size(68, 21)
        Me.btnMimicOption.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMimicOption.TabIndex = 9
        Me.btnMimicOption.Text = "Filters"
        '
        'MimicTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(190, 179)
        Me.Controls.Add(Me.gbMimic)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MimicTool"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mimic Tool"
        Me.TopMost = True
        Me.gbMimic.ResumeLayout(False)
        Me.gbMimic.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbMimic As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlertIfExit As System.Windows.Forms.CheckBox
    Friend WithEvents cmbHabbos As System.Windows.Forms.ComboBox
    Friend WithEvents lblHabboSelected As System.Windows.Forms.Label
    Friend WithEvents btnMimic As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGetInfo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMimicOption As DevComponents.DotNetBar.ButtonX
End Class
