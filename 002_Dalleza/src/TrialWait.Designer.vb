<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrialWait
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.btnContinue = New DevComponents.DotNetBar.ButtonX()
        Me.btnRegister = New DevComponents.DotNetBar.ButtonX()
        Me.btnPayment = New DevComponents.DotNetBar.ButtonX()
        Me.btnUpgrade = New DevComponents.DotNetBar.ButtonX()
        Me.tmWait = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(276, 40)
        Me.Label1.Text = "You are using the trial version of Dalleza." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please wait..."
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Location = New System.Drawing.Point(12, 58)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(276, 23)
        '
        'btnContinue
        '
        Me.btnContinue.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnContinue.ForeColor = System.Drawing.Color.Black
        Me.btnContinue.Location = New System.Drawing.Point(12, 90)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(276, 23)
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.Enabled = False
        '
        'btnRegister
        '
        Me.btnRegister.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRegister.ForeColor = System.Drawing.Color.Black
        Me.btnRegister.Location = New System.Drawing.Point(12, 122)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(84, 23)
        Me.btnRegister.Text = "Register"
        '
        'btnPayment
        '
        Me.btnPayment.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPayment.ForeColor = System.Drawing.Color.Black
        Me.btnPayment.Location = New System.Drawing.Point(102, 122)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Size = New System.Drawing.Size(96, 23)
        Me.btnPayment.Text = "Payment Methods"
        '
        'btnUpgrade
        '
        Me.btnUpgrade.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnUpgrade.ForeColor = System.Drawing.Color.Black
        Me.btnUpgrade.Location = New System.Drawing.Point(204, 122)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(84, 23)
        Me.btnUpgrade.Text = "Upgrade Info"
        '
        'tmWait
        '
        Me.tmWait.Interval = 1000
        '
        'TrialWait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 170)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBarX1)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnPayment)
        Me.Controls.Add(Me.btnUpgrade)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "TrialWait"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dalleza (Trial Version)"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents btnContinue As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRegister As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPayment As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnUpgrade As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tmWait As System.Windows.Forms.Timer
End Class
