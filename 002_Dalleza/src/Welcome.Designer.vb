<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Welcome
    Inherits DevComponents.DotNetBar.Office2007Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkWelcomerON = New System.Windows.Forms.CheckBox()
        Me.txtWelcomer = New System.Windows.Forms.TextBox()
        Me.chkWelcomerShout = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'chkWelcomerON
        '
        Me.chkWelcomerON.Location = New System.Drawing.Point(12, 12)
        Me.chkWelcomerON.Name = "chkWelcomerON"
        Me.chkWelcomerON.Size = New System.Drawing.Size(236, 17)
        Me.chkWelcomerON.Text = "Welcome users who enter the room"
        Me.chkWelcomerON.ForeColor = System.Drawing.Color.Yellow
        '
        'txtWelcomer
        '
        Me.txtWelcomer.Location = New System.Drawing.Point(12, 38)
        Me.txtWelcomer.Name = "txtWelcomer"
        Me.txtWelcomer.Size = New System.Drawing.Size(236, 20)
        Me.txtWelcomer.Text = "Welcome to the room, %USER%!"
        '
        'chkWelcomerShout
        '
        Me.chkWelcomerShout.Location = New System.Drawing.Point(12, 66)
        Me.chkWelcomerShout.Name = "chkWelcomerShout"
        Me.chkWelcomerShout.Size = New System.Drawing.Size(236, 17)
        Me.chkWelcomerShout.Text = "Shout the welcome"
        Me.chkWelcomerShout.ForeColor = System.Drawing.Color.Yellow
        '
        'Welcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 110)
        Me.Controls.Add(Me.chkWelcomerON)
        Me.Controls.Add(Me.txtWelcomer)
        Me.Controls.Add(Me.chkWelcomerShout)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Welcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcomer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkWelcomerON As System.Windows.Forms.CheckBox
    Friend WithEvents txtWelcomer As System.Windows.Forms.TextBox
    Friend WithEvents chkWelcomerShout As System.Windows.Forms.CheckBox
End Class
