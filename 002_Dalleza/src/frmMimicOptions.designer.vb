<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMimicOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMimicOptions))
        Me.lstFilters = New System.Windows.Forms.ListView()
        Me.cmnOld = New System.Windows.Forms.ColumnHeader()
        Me.cmnNew = New System.Windows.Forms.ColumnHeader()
        Me.ctmValue = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblOld = New System.Windows.Forms.Label()
        Me.txtOld = New System.Windows.Forms.TextBox()
        Me.lblNew = New System.Windows.Forms.Label()
        Me.txtNew = New System.Windows.Forms.TextBox()
        Me.chkCase = New System.Windows.Forms.CheckBox()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnRemoveAll = New DevComponents.DotNetBar.ButtonX()
        Me.ctmValue.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstFilters
        '
        Me.lstFilters.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstFilters.BackColor = System.Drawing.Color.Black
        Me.lstFilters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstFilters.CheckBoxes = True
        Me.lstFilters.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cmnOld, Me.cmnNew})
        Me.lstFilters.ContextMenuStrip = Me.ctmValue
        Me.lstFilters.ForeColor = System.Drawing.Color.Yellow
        Me.lstFilters.Location = New System.Drawing.Point(-1, 0)
        Me.lstFilters.Name = "lstFilters"
        Me.lstFilters.Size = New System.Drawing.Size(646, 289)
        Me.lstFilters.TabIndex = 1
        Me.lstFilters.UseCompatibleStateImageBehavior = False
        Me.lstFilters.View = System.Windows.Forms.View.Details
        '
        'cmnOld
        '
        Me.cmnOld.Text = "Old String"
        Me.cmnOld.Width = 337
        '
        'cmnNew
        '
        Me.cmnNew.Text = "New String"
        Me.cmnNew.Width = 307
        '
        'ctmValue
        '
        Me.ctmValue.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.ctmValue.Name = "ctmValue"
        Me.ctmValue.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ctmValue.ShowImageMargin = False
        Me.ctmValue.ShowItemToolTips = False
        Me.ctmValue.Size = New System.Drawing.Size(89, 48)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'lblOld
        '
        Me.lblOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOld.AutoSize = True
        Me.lblOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOld.ForeColor = System.Drawing.Color.Yellow
        Me.lblOld.Location = New System.Drawing.Point(5, 313)
        Me.lblOld.Name = "lblOld"
        Me.lblOld.Size = New System.Drawing.Size(63, 13)
        Me.lblOld.TabIndex = 8
        Me.lblOld.Text = "Old String"
        '
        'txtOld
        '
        Me.txtOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtOld.BackColor = System.Drawing.Color.White
        Me.txtOld.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOld.ForeColor = System.Drawing.Color.Black
        Me.txtOld.Location = New System.Drawing.Point(8, 329)
        Me.txtOld.Name = "txtOld"
        Me.txtOld.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOld.Size = New System.Drawing.Size(273, 20)
        Me.txtOld.TabIndex = 7
        '
        'lblNew
        '
        Me.lblNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNew.AutoSize = True
        Me.lblNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNew.ForeColor = System.Drawing.Color.Yellow
        Me.lblNew.Location = New System.Drawing.Point(360, 313)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(69, 13)
        Me.lblNew.TabIndex = 10
        Me.lblNew.Text = "New String"
        '
        'txtNew
        '
        Me.txtNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNew.BackColor = System.Drawing.Color.White
        Me.txtNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNew.ForeColor = System.Drawing.Color.Black
        Me.txtNew.Location = New System.Drawing.Point(363, 329)
        Me.txtNew.Name = "txtNew"
        Me.txtNew.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNew.Size = New System.Drawing.Size(273, 20)
        Me.txtNew.TabIndex = 9
        '
        'chkCase
        '
        Me.chkCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCase.AutoSize = True
        Me.chkCase.Checked = True
        Me.chkCase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCase.Location = New System.Drawing.Point(8, 386)
        Me.chkCase.Name = "chkCase"
        Me.chkCase.Size = New System.Drawing.Size(136, 17)
        Me.chkCase.TabIndex = 11
        Me.chkCase.Text = "Replace case-sensitive"
        Me.chkCase.UseVisualStyleBackColor = True
        '
        'lblInfo2
        '
        Me.lblInfo2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.Location = New System.Drawing.Point(424, 292)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(219, 12)
        Me.lblInfo2.TabIndex = 13
        Me.lblInfo2.Text = "Right click to interact with selected items "
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Location = New System.Drawing.Point(8, 355)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(136, 23)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAdd.TabIndex = 14
        Me.btnAdd.Text = "Add"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(145, 355)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(136, 23)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemoveAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRemoveAll.ForeColor = System.Drawing.Color.Black
        Me.btnRemoveAll.Location = New System.Drawing.Point(363, 355)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(270, 23)
        Me.btnRemoveAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnRemoveAll.TabIndex = 16
        Me.btnRemoveAll.Text = "Remove All"
        '
        'frmMimicOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(645, 411)
        Me.Controls.Add(Me.btnRemoveAll)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lblOld)
        Me.Controls.Add(Me.chkCase)
        Me.Controls.Add(Me.txtOld)
        Me.Controls.Add(Me.lstFilters)
        Me.Controls.Add(Me.lblNew)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.txtNew)
        Me.DoubleBuffered = true
        Me.EnableGlass = false
        Me.ForeColor = System.Drawing.Color.Yellow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.MinimumSize = New System.Drawing.Size(651, 436)
        Me.Name = "frmMimicOptions"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dalleza - Mimic Options"
        Me.TopMost = true
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ctmValue.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents lstFilters As System.Windows.Forms.ListView
    Friend WithEvents cmnOld As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmnNew As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblOld As System.Windows.Forms.Label
    Friend WithEvents txtOld As System.Windows.Forms.TextBox
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents txtNew As System.Windows.Forms.TextBox
    Friend WithEvents chkCase As System.Windows.Forms.CheckBox
    Friend WithEvents ctmValue As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemoveAll As DevComponents.DotNetBar.ButtonX
End Class
