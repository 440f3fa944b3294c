<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountCreator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AccountCreator))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbMonth = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.January = New DevComponents.Editors.ComboItem()
        Me.February = New DevComponents.Editors.ComboItem()
        Me.March = New DevComponents.Editors.ComboItem()
        Me.April = New DevComponents.Editors.ComboItem()
        Me.May = New DevComponents.Editors.ComboItem()
        Me.June = New DevComponents.Editors.ComboItem()
        Me.July = New DevComponents.Editors.ComboItem()
        Me.August = New DevComponents.Editors.ComboItem()
        Me.September = New DevComponents.Editors.ComboItem()
        Me.October = New DevComponents.Editors.ComboItem()
        Me.November = New DevComponents.Editors.ComboItem()
        Me.December = New DevComponents.Editors.ComboItem()
        Me.CmbDay = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.One = New DevComponents.Editors.ComboItem()
        Me.Two = New DevComponents.Editors.ComboItem()
        Me.Three = New DevComponents.Editors.ComboItem()
        Me.Four = New DevComponents.Editors.ComboItem()
        Me.Five = New DevComponents.Editors.ComboItem()
        Me.Six = New DevComponents.Editors.ComboItem()
        Me.Seven = New DevComponents.Editors.ComboItem()
        Me.Eight = New DevComponents.Editors.ComboItem()
        Me.Nine = New DevComponents.Editors.ComboItem()
        Me.Ten = New DevComponents.Editors.ComboItem()
        Me.Eleven = New DevComponents.Editors.ComboItem()
        Me.Twelve = New DevComponents.Editors.ComboItem()
        Me.thirteen = New DevComponents.Editors.ComboItem()
        Me.forteen = New DevComponents.Editors.ComboItem()
        Me.fifteen = New DevComponents.Editors.ComboItem()
        Me.sixteen = New DevComponents.Editors.ComboItem()
        Me.seventeen = New DevComponents.Editors.ComboItem()
        Me.eighteen = New DevComponents.Editors.ComboItem()
        Me.Nineteen = New DevComponents.Editors.ComboItem()
        Me.Twenty = New DevComponents.Editors.ComboItem()
        Me.twentyone = New DevComponents.Editors.ComboItem()
        Me.twentytwo = New DevComponents.Editors.ComboItem()
        Me.twentythree = New DevComponents.Editors.ComboItem()
        Me.twenty4 = New DevComponents.Editors.ComboItem()
        Me.twenty5 = New DevComponents.Editors.ComboItem()
        Me.twenty6 = New DevComponents.Editors.ComboItem()
        Me.twenty7 = New DevComponents.Editors.ComboItem()
        Me.twenty8 = New DevComponents.Editors.ComboItem()
        Me.twenty9 = New DevComponents.Editors.ComboItem()
        Me.thirty = New DevComponents.Editors.ComboItem()
        Me.thirty1 = New DevComponents.Editors.ComboItem()
        Me.CmbYear = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Date1900 = New DevComponents.Editors.ComboItem()
        Me.Date1925 = New DevComponents.Editors.ComboItem()
        Me.Date1950 = New DevComponents.Editors.ComboItem()
        Me.Date1975 = New DevComponents.Editors.ComboItem()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.CmbGender = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Male = New DevComponents.Editors.ComboItem()
        Me.Female = New DevComponents.Editors.ComboItem()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.BtnCreate = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Request = New System.Windows.Forms.Timer(Me.components)
        Me.WbEmail = New System.Windows.Forms.WebBrowser()
        Me.BtnGenerate = New DevComponents.DotNetBar.ButtonX()
        Me.WbPassword = New System.Windows.Forms.WebBrowser()
        Me.Refresher = New System.Windows.Forms.Timer(Me.components)
        Me.MailGrabber = New System.Windows.Forms.Timer(Me.components)
        Me.EmailLength = New System.Windows.Forms.Timer(Me.components)
        Me.BrowserCheck = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(12, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Email"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Date Of Birth (M/D/Y)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(12, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Password"
        '
        'CmbMonth
        '
        Me.CmbMonth.DisplayMember = "Text"
        Me.CmbMonth.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMonth.FormattingEnabled = True
        Me.CmbMonth.ItemHeight = 14
        Me.CmbMonth.Items.AddRange(New Object() {Me.January, Me.February, Me.March, Me.April, Me.May, Me.June, Me.July, Me.August, Me.September, Me.October, Me.November, Me.December})
        Me.CmbMonth.Location = New System.Drawing.Point(15, 25)
        Me.CmbMonth.Name = "CmbMonth"
        Me.CmbMonth.Size = New System.Drawing.Size(99, 20)
        Me.CmbMonth.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbMonth.TabIndex = 3
        '
        'January
        '
        Me.January.Text = "1"
        '
        'February
        '
        Me.February.Text = "2"
        '
        'March
        '
        Me.March.Text = "3"
        '
        'April
        '
        Me.April.Text = "4"
        '
        'May
        '
        Me.May.Text = "5"
        '
        'June
        '
        Me.June.Text = "6"
        '
        'July
        '
        Me.July.Text = "7"
        '
        'August
        '
        Me.August.Text = "8"
        '
        'September
        '
        Me.September.Text = "9"
        '
        'October
        '
        Me.October.Text = "10"
        '
        'November
        '
        Me.November.Text = "11"
        '
        'December
        '
        Me.December.Text = "12"
        '
        'CmbDay
        '
        Me.CmbDay.DisplayMember = "Text"
        Me.CmbDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDay.FormattingEnabled = True
        Me.CmbDay.ItemHeight = 14
        Me.CmbDay.Items.AddRange(New Object() {Me.One, Me.Two, Me.Three, Me.Four, Me.Five, Me.Six, Me.Seven, Me.Eight, Me.Nine, Me.Ten, Me.Eleven, Me.Twelve, Me.thirteen, Me.forteen, Me.fifteen, Me.sixteen, Me.seventeen, Me.eighteen, Me.Nineteen, Me.Twenty, Me.twentyone, Me.twentytwo, Me.twentythree, Me.twenty4, Me.twenty5, Me.twenty6, Me.twenty7, Me.twenty8, Me.twenty9, Me.thirty, Me.thirty1})
        Me.CmbDay.Location = New System.Drawing.Point(120, 25)
        Me.CmbDay.Name = "CmbDay"
        Me.CmbDay.Size = New System.Drawing.Size(99, 20)
        Me.CmbDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbDay.TabIndex = 4
        '
        'One
        '
        Me.One.Text = "1"
        '
        'Two
        '
        Me.Two.Text = "2"
        '
        'Three
        '
        Me.Three.Text = "3"
        '
        'Four
        '
        Me.Four.Text = "4"
        '
        'Five
        '
        Me.Five.Text = "5"
        '
        'Six
        '
        Me.Six.Text = "6"
        '
        'Seven
        '
        Me.Seven.Text = "7"
        '
        'Eight
        '
        Me.Eight.Text = "8"
        '
        'Nine
        '
        Me.Nine.Text = "9"
        '
        'Ten
        '
        Me.Ten.Text = "10"
        '
        'Eleven
        '
        Me.Eleven.Text = "11"
        '
        'Twelve
        '
        Me.Twelve.Text = "12"
        '
        'thirteen
        '
        Me.thirteen.Text = "13"
        '
        'forteen
        '
        Me.forteen.Text = "14"
        '
        'fifteen
        '
        Me.fifteen.Text = "15"
        '
        'sixteen
        '
        Me.sixteen.Text = "16"
        '
        'seventeen
        '
        Me.seventeen.Text = "17"
        '
        'eighteen
        '
        Me.eighteen.Text = "18"
        '
        'Nineteen
        '
        Me.Nineteen.Text = "19"
        '
        'Twenty
        '
        Me.Twenty.Text = "20"
        '
        'twentyone
        '
        Me.twentyone.Text = "21"
        '
        'twentytwo
        '
        Me.twentytwo.Text = "22"
        '
        'twentythree
        '
        Me.twentythree.Text = "23"
        '
        'twenty4
        '
        Me.twenty4.Text = "24"
        '
        'twenty5
        '
        Me.twenty5.Text = "25"
        '
        'twenty6
        '
        Me.twenty6.Text = "26"
        '
        'twenty7
        '
        Me.twenty7.Text = "27"
        '
        'twenty8
        '
        Me.twenty8.Text = "28"
        '
        'twenty9
        '
        Me.twenty9.Text = "29"
        '
        'thirty
        '
        Me.thirty.Text = "30"
        '
        'thirty1
        '
        Me.thirty1.Text = "31"
        '
        'CmbYear
        '
        Me.CmbYear.DisplayMember = "Text"
        Me.CmbYear.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbYear.FormattingEnabled = True
        Me.CmbYear.ItemHeight = 14
        Me.CmbYear.Items.AddRange(New Object() {Me.Date1900, Me.Date1925, Me.Date1950, Me.Date1975})
        Me.CmbYear.Location = New System.Drawing.Point(225, 25)
        Me.CmbYear.Name = "CmbYear"
        Me.CmbYear.Size = New System.Drawing.Size(99, 20)
        Me.CmbYear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbYear.TabIndex = 5
        '
        'Date1900
        '
        Me.Date1900.Text = "1900"
        '
        'Date1925
        '
        Me.Date1925.Text = "1925"
        '
        'Date1950
        '
        Me.Date1950.Text = "1950"
        '
        'Date1975
        '
        Me.Date1975.Text = "1975"
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(15, 67)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(204, 20)
        Me.TxtEmail.TabIndex = 6
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(15, 106)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(204, 20)
        Me.TxtPassword.TabIndex = 7
        '
        'CmbGender
        '
        Me.CmbGender.DisplayMember = "Text"
        Me.CmbGender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGender.FormattingEnabled = True
        Me.CmbGender.ItemHeight = 14
        Me.CmbGender.Items.AddRange(New Object() {Me.Male, Me.Female})
        Me.CmbGender.Location = New System.Drawing.Point(15, 145)
        Me.CmbGender.Name = "CmbGender"
        Me.CmbGender.Size = New System.Drawing.Size(204, 20)
        Me.CmbGender.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbGender.TabIndex = 8
        '
        'Male
        '
        Me.Male.Text = "Male"
        '
        'Female
        '
        Me.Female.Text = "Female"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.Black
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Black
        '
        'BtnCreate
        '
        Me.BtnCreate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCreate.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnCreate.Enabled = False
        Me.BtnCreate.Location = New System.Drawing.Point(15, 171)
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(204, 20)
        Me.BtnCreate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCreate.TabIndex = 11
        Me.BtnCreate.Text = "Create"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(225, 51)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(99, 178)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(225, 51)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(99, 178)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(12, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Gender"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Location = New System.Drawing.Point(12, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Must Fill In all Details!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Request
        '
        Me.Request.Enabled = True
        Me.Request.Interval = 5000
        '
        'WbEmail
        '
        Me.WbEmail.IsWebBrowserContextMenuEnabled = False
        Me.WbEmail.Location = New System.Drawing.Point(344, 9)
        Me.WbEmail.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbEmail.Name = "WbEmail"
        Me.WbEmail.ScriptErrorsSuppressed = True
        Me.WbEmail.ScrollBarsEnabled = False
        Me.WbEmail.Size = New System.Drawing.Size(44, 36)
        Me.WbEmail.TabIndex = 14
        Me.WbEmail.Url = New System.Uri("http://www.yopmail.com/en/email-generator.php", System.UriKind.Absolute)
        Me.WbEmail.Visible = False
        Me.WbEmail.WebBrowserShortcutsEnabled = False
        '
        'BtnGenerate
        '
        Me.BtnGenerate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGenerate.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnGenerate.Location = New System.Drawing.Point(150, 3)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(174, 19)
        Me.BtnGenerate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGenerate.TabIndex = 15
        Me.BtnGenerate.Text = "Generate Random Account"
        '
        'WbPassword
        '
        Me.WbPassword.IsWebBrowserContextMenuEnabled = False
        Me.WbPassword.Location = New System.Drawing.Point(394, 9)
        Me.WbPassword.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WbPassword.Name = "WbPassword"
        Me.WbPassword.ScriptErrorsSuppressed = True
        Me.WbPassword.Size = New System.Drawing.Size(139, 142)
        Me.WbPassword.TabIndex = 16
        Me.WbPassword.Url = New System.Uri("https://strongpasswordgenerator.com/", System.UriKind.Absolute)
        Me.WbPassword.Visible = False
        Me.WbPassword.WebBrowserShortcutsEnabled = False
        '
        'Refresher
        '
        Me.Refresher.Interval = 2000
        '
        'MailGrabber
        '
        Me.MailGrabber.Interval = 8000
        '
        'EmailLength
        '
        Me.EmailLength.Enabled = True
        Me.EmailLength.Interval = 2000
        '
        'AccountCreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(331, 238)
        Me.Controls.Add(Me.WbPassword)
        Me.Controls.Add(Me.BtnGenerate)
        Me.Controls.Add(Me.WbEmail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnCreate)
        Me.Controls.Add(Me.CmbGender)
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.CmbYear)
        Me.Controls.Add(Me.CmbDay)
        Me.Controls.Add(Me.CmbMonth)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AccountCreator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Habbo Account Creator (.Com Only)"
        Me.TopMost = True
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbMonth As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents February As DevComponents.Editors.ComboItem
    Friend WithEvents CmbDay As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents One As DevComponents.Editors.ComboItem
    Friend WithEvents Two As DevComponents.Editors.ComboItem
    Friend WithEvents CmbYear As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Date1950 As DevComponents.Editors.ComboItem
    Friend WithEvents March As DevComponents.Editors.ComboItem
    Friend WithEvents April As DevComponents.Editors.ComboItem
    Friend WithEvents May As DevComponents.Editors.ComboItem
    Friend WithEvents June As DevComponents.Editors.ComboItem
    Friend WithEvents July As DevComponents.Editors.ComboItem
    Friend WithEvents August As DevComponents.Editors.ComboItem
    Friend WithEvents September As DevComponents.Editors.ComboItem
    Friend WithEvents October As DevComponents.Editors.ComboItem
    Friend WithEvents November As DevComponents.Editors.ComboItem
    Friend WithEvents December As DevComponents.Editors.ComboItem
    Friend WithEvents Three As DevComponents.Editors.ComboItem
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents CmbGender As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Male As DevComponents.Editors.ComboItem
    Friend WithEvents Female As DevComponents.Editors.ComboItem
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents January As DevComponents.Editors.ComboItem
    Friend WithEvents Four As DevComponents.Editors.ComboItem
    Friend WithEvents Five As DevComponents.Editors.ComboItem
    Friend WithEvents Six As DevComponents.Editors.ComboItem
    Friend WithEvents Seven As DevComponents.Editors.ComboItem
    Friend WithEvents Eight As DevComponents.Editors.ComboItem
    Friend WithEvents Nine As DevComponents.Editors.ComboItem
    Friend WithEvents Ten As DevComponents.Editors.ComboItem
    Friend WithEvents Eleven As DevComponents.Editors.ComboItem
    Friend WithEvents Twelve As DevComponents.Editors.ComboItem
    Friend WithEvents thirteen As DevComponents.Editors.ComboItem
    Friend WithEvents forteen As DevComponents.Editors.ComboItem
    Friend WithEvents fifteen As DevComponents.Editors.ComboItem
    Friend WithEvents sixteen As DevComponents.Editors.ComboItem
    Friend WithEvents seventeen As DevComponents.Editors.ComboItem
    Friend WithEvents eighteen As DevComponents.Editors.ComboItem
    Friend WithEvents Nineteen As DevComponents.Editors.ComboItem
    Friend WithEvents Twenty As DevComponents.Editors.ComboItem
    Friend WithEvents twentyone As DevComponents.Editors.ComboItem
    Friend WithEvents twentytwo As DevComponents.Editors.ComboItem
    Friend WithEvents twentythree As DevComponents.Editors.ComboItem
    Friend WithEvents twenty4 As DevComponents.Editors.ComboItem
    Friend WithEvents twenty5 As DevComponents.Editors.ComboItem
    Friend WithEvents twenty6 As DevComponents.Editors.ComboItem
    Friend WithEvents twenty7 As DevComponents.Editors.ComboItem
    Friend WithEvents twenty8 As DevComponents.Editors.ComboItem
    Friend WithEvents twenty9 As DevComponents.Editors.ComboItem
    Friend WithEvents thirty As DevComponents.Editors.ComboItem
    Friend WithEvents thirty1 As DevComponents.Editors.ComboItem
    Friend WithEvents Date1900 As DevComponents.Editors.ComboItem
    Friend WithEvents Date1925 As DevComponents.Editors.ComboItem
    Friend WithEvents Date1975 As DevComponents.Editors.ComboItem
    Friend WithEvents BtnCreate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Request As System.Windows.Forms.Timer
    Friend WithEvents WbEmail As System.Windows.Forms.WebBrowser
    Friend WithEvents BtnGenerate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents WbPassword As System.Windows.Forms.WebBrowser
    Friend WithEvents Refresher As System.Windows.Forms.Timer
    Friend WithEvents MailGrabber As System.Windows.Forms.Timer
    Friend WithEvents EmailLength As System.Windows.Forms.Timer
    Friend WithEvents BrowserCheck As System.Windows.Forms.Timer
End Class
