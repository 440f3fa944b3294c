<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Update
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Update))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WebClient1 = New System.Net.WebClient()
        Me.WebClient2 = New System.Net.WebClient()
        Me.UpdateProgress = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.StyleManager2 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(21, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 16)
        Me.Label2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(21, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Checking For Latest Update...."
        '
        'WebClient1
        '
        Me.WebClient1.BaseAddress = ""
        Me.WebClient1.CachePolicy = Nothing
        Me.WebClient1.Credentials = Nothing
        Me.WebClient1.Encoding = CType(resources.GetObject("WebClient1.Encoding"), System.Text.Encoding)
        Me.WebClient1.Headers = CType(resources.GetObject("WebClient1.Headers"), System.Net.WebHeaderCollection)
        Me.WebClient1.QueryString = CType(resources.GetObject("WebClient1.QueryString"), System.Collections.Specialized.NameValueCollection)
        Me.WebClient1.UseDefaultCredentials = False
        '
        'WebClient2
        '
        Me.WebClient2.BaseAddress = ""
        Me.WebClient2.CachePolicy = Nothing
        Me.WebClient2.Credentials = Nothing
        Me.WebClient2.Encoding = CType(resources.GetObject("WebClient2.Encoding"), System.Text.Encoding)
        Me.WebClient2.Headers = CType(resources.GetObject("WebClient2.Headers"), System.Net.WebHeaderCollection)
        Me.WebClient2.QueryString = CType(resources.GetObject("WebClient2.QueryString"), System.Collections.Specialized.NameValueCollection)
        Me.WebClient2.UseDefaultCredentials = False
        '
        'UpdateProgress
        '
        '
        '
        '
        Me.UpdateProgress.BackgroundStyle.Class = ""
        Me.UpdateProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UpdateProgress.Location = New System.Drawing.Point(24, 39)
        Me.UpdateProgress.Name = "UpdateProgress"
        Me.UpdateProgress.Size = New System.Drawing.Size(413, 19)
        Me.UpdateProgress.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.UpdateProgress.TabIndex = 8
        Me.UpdateProgress.Text = "ProgressBarX1"
        Me.UpdateProgress.Visible = False
        '
        'StyleManager2
        '
        Me.StyleManager2.ManagerColorTint = System.Drawing.Color.Black
        Me.StyleManager2.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Black
        '
        'Timer1
        '
        Me.Timer1.Interval = 350
        '
        'Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(462, 79)
        Me.Controls.Add(Me.UpdateProgress)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update - Checking..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebClient1 As System.Net.WebClient
    Friend WithEvents WebClient2 As System.Net.WebClient
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents UpdateProgress As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents StyleManager2 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
