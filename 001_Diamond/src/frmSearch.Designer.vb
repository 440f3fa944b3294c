<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        Me.txtToSearch = New System.Windows.Forms.TextBox()
        Me.lblSearchFor = New System.Windows.Forms.Label()
        Me.chkCase = New System.Windows.Forms.CheckBox()
        Me.btnFind = New DevComponents.DotNetBar.ButtonX()
        Me.btnFindNext = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'txtToSearch
        '
        Me.txtToSearch.Location = New System.Drawing.Point(4, 25)
        Me.txtToSearch.Name = "txtToSearch"
        Me.txtToSearch.Size = New System.Drawing.Size(212, 20)
        Me.txtToSearch.TabIndex = 1
        '
        'lblSearchFor
        '
        Me.lblSearchFor.AutoSize = True
        Me.lblSearchFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchFor.ForeColor = System.Drawing.Color.Yellow
        Me.lblSearchFor.Location = New System.Drawing.Point(1, 9)
        Me.lblSearchFor.Name = "lblSearchFor"
        Me.lblSearchFor.Size = New System.Drawing.Size(54, 13)
        Me.lblSearchFor.TabIndex = 2
        Me.lblSearchFor.Text = "Look for"
        '
        'chkCase
        '
        Me.chkCase.AutoSize = True
        Me.chkCase.Checked = True
        Me.chkCase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCase.ForeColor = System.Drawing.Color.Yellow
        Me.chkCase.Location = New System.Drawing.Point(4, 79)
        Me.chkCase.Name = "chkCase"
        Me.chkCase.Size = New System.Drawing.Size(94, 17)
        Me.chkCase.TabIndex = 4
        Me.chkCase.Text = "Case sensitive"
        Me.chkCase.UseVisualStyleBackColor = True
        '
        'btnFind
        '
        Me.btnFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFind.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFind.Location = New System.Drawing.Point(4, 50)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(75, 23)
        Me.btnFind.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnFind.TabIndex = 5
        Me.btnFind.Text = "Find"
        '
        'btnFindNext
        '
        Me.btnFindNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFindNext.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFindNext.Location = New System.Drawing.Point(141, 51)
        Me.btnFindNext.Name = "btnFindNext"
        Me.btnFindNext.Size = New System.Drawing.Size(75, 23)
        Me.btnFindNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnFindNext.TabIndex = 6
        Me.btnFindNext.Text = "Find Next"
        '
        'frmSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(223, 99)
        Me.Controls.Add(Me.btnFindNext)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.chkCase)
        Me.Controls.Add(Me.lblSearchFor)
        Me.Controls.Add(Me.txtToSearch)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtToSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblSearchFor As System.Windows.Forms.Label
    Friend WithEvents chkCase As System.Windows.Forms.CheckBox
    Friend WithEvents btnFind As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFindNext As DevComponents.DotNetBar.ButtonX
End Class
