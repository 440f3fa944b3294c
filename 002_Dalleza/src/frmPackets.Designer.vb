<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPackets
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPackets))
        Me.tbcPackets = New System.Windows.Forms.TabControl()
        Me.tbPacketlogger = New System.Windows.Forms.TabPage()
        Me.chkConvert = New System.Windows.Forms.CheckBox()
        Me.cmbFormat = New System.Windows.Forms.ComboBox()
        Me.chkAutoSave = New System.Windows.Forms.CheckBox()
        Me.gbServerClient = New System.Windows.Forms.GroupBox()
        Me.btnCleanClient = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearchClient = New DevComponents.DotNetBar.ButtonX()
        Me.btnSendClient = New DevComponents.DotNetBar.ButtonX()
        Me.chkSyntSCKClient = New System.Windows.Forms.CheckBox()
        Me.rtbSCKClient = New System.Windows.Forms.RichTextBox()
        Me.chkSplit = New System.Windows.Forms.CheckBox()
        Me.chkCHR = New System.Windows.Forms.CheckBox()
        Me.chkSCKClient = New System.Windows.Forms.CheckBox()
        Me.txtSendClient = New System.Windows.Forms.TextBox()
        Me.gbClientServer = New System.Windows.Forms.GroupBox()
        Me.btnSendServer = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearchServer = New DevComponents.DotNetBar.ButtonX()
        Me.btnCleanServer = New DevComponents.DotNetBar.ButtonX()
        Me.chkSyntSCKServer = New System.Windows.Forms.CheckBox()
        Me.rtbSCKServer = New System.Windows.Forms.RichTextBox()
        Me.txtSendServer = New System.Windows.Forms.TextBox()
        Me.chkSCKServer = New System.Windows.Forms.CheckBox()
        Me.tbFilters = New System.Windows.Forms.TabPage()
        Me.btnRemoveAll = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.chkConvertCharsFilters = New System.Windows.Forms.CheckBox()
        Me.lstFilters = New System.Windows.Forms.ListView()
        Me.cmnOld = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmnNew = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmnDescription = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ctmValue = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtOld = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.lblOld = New System.Windows.Forms.Label()
        Me.txtNew = New System.Windows.Forms.TextBox()
        Me.lblNew = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tbcPackets.SuspendLayout()
        Me.tbPacketlogger.SuspendLayout()
        Me.gbServerClient.SuspendLayout()
        Me.gbClientServer.SuspendLayout()
        Me.tbFilters.SuspendLayout()
        Me.ctmValue.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcPackets
        '
        Me.tbcPackets.Controls.Add(Me.tbPacketlogger)
        Me.tbcPackets.Controls.Add(Me.tbFilters)
        Me.tbcPackets.Location = New System.Drawing.Point(0, 0)
        Me.tbcPackets.Name = "tbcPackets"
        Me.tbcPackets.SelectedIndex = 0
        Me.tbcPackets.Size = New System.Drawing.Size(770, 681)
        Me.tbcPackets.TabIndex = 18
        '
        'tbPacketlogger
        '
        Me.tbPacketlogger.BackColor = System.Drawing.Color.Black
        Me.tbPacketlogger.Controls.Add(Me.chkConvert)
        Me.tbPacketlogger.Controls.Add(Me.cmbFormat)
        Me.tbPacketlogger.Controls.Add(Me.chkAutoSave)
        Me.tbPacketlogger.Controls.Add(Me.gbServerClient)
        Me.tbPacketlogger.Controls.Add(Me.gbClientServer)
        Me.tbPacketlogger.ForeColor = System.Drawing.Color.Yellow
        Me.tbPacketlogger.Location = New System.Drawing.Point(4, 22)
        Me.tbPacketlogger.Name = "tbPacketlogger"
        Me.tbPacketlogger.Padding = New System.Windows.Forms.Padding(3)
        Me.tbPacketlogger.Size = New System.Drawing.Size(762, 655)
        Me.tbPacketlogger.TabIndex = 0
        Me.tbPacketlogger.Text = "Packetlogger"
        '
        'chkConvert
        '
        Me.chkConvert.AutoSize = True
        Me.chkConvert.Checked = True
        Me.chkConvert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkConvert.Location = New System.Drawing.Point(10, 625)
        Me.chkConvert.Name = "chkConvert"
        Me.chkConvert.Size = New System.Drawing.Size(336, 17)
        Me.chkConvert.TabIndex = 20
        Me.chkConvert.Text = "When I send {1} and {2} auto convert them in the respective char"
        Me.chkConvert.UseVisualStyleBackColor = True
        '
        'cmbFormat
        '
        Me.cmbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Items.AddRange(New Object() {"Text (*.txt)"})
        Me.cmbFormat.Location = New System.Drawing.Point(542, 621)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(129, 21)
        Me.cmbFormat.TabIndex = 19
        '
        'chkAutoSave
        '
        Me.chkAutoSave.AutoSize = True
        Me.chkAutoSave.Checked = True
        Me.chkAutoSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoSave.Location = New System.Drawing.Point(384, 625)
        Me.chkAutoSave.Name = "chkAutoSave"
        Me.chkAutoSave.Size = New System.Drawing.Size(152, 17)
        Me.chkAutoSave.TabIndex = 18
        Me.chkAutoSave.Text = "On closure save the log as"
        Me.chkAutoSave.UseVisualStyleBackColor = True
        '
        'gbServerClient
        '
        Me.gbServerClient.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbServerClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.gbServerClient.Controls.Add(Me.btnCleanClient)
        Me.gbServerClient.Controls.Add(Me.btnSearchClient)
        Me.gbServerClient.Controls.Add(Me.btnSendClient)
        Me.gbServerClient.Controls.Add(Me.chkSyntSCKClient)
        Me.gbServerClient.Controls.Add(Me.rtbSCKClient)
        Me.gbServerClient.Controls.Add(Me.chkSplit)
        Me.gbServerClient.Controls.Add(Me.chkCHR)
        Me.gbServerClient.Controls.Add(Me.chkSCKClient)
        Me.gbServerClient.Controls.Add(Me.txtSendClient)
        Me.gbServerClient.ForeColor = System.Drawing.Color.Yellow
        Me.gbServerClient.Location = New System.Drawing.Point(3, 6)
        Me.gbServerClient.Name = "gbServerClient"
        Me.gbServerClient.Size = New System.Drawing.Size(372, 613)
        Me.gbServerClient.TabIndex = 16
        Me.gbServerClient.TabStop = False
        Me.gbServerClient.Text = "Server to Client"
        '
        'btnCleanClient
        '
        Me.btnCleanClient.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCleanClient.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCleanClient.ForeColor = System.Drawing.Color.Black
        Me.btnCleanClient.Location = New System.Drawing.Point(260, 582)
        Me.btnCleanClient.Name = "btnCleanClient"
        Me.btnCleanClient.Size = New System.Drawing.Size(106, 23)
        Me.btnCleanClient.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCleanClient.TabIndex = 29
        Me.btnCleanClient.Text = "Clean Log"
        '
        'btnSearchClient
        '
        Me.btnSearchClient.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearchClient.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearchClient.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClient.Location = New System.Drawing.Point(132, 582)
        Me.btnSearchClient.Name = "btnSearchClient"
        Me.btnSearchClient.Size = New System.Drawing.Size(105, 23)
        Me.btnSearchClient.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearchClient.TabIndex = 28
        Me.btnSearchClient.Text = "Search"
        '
        'btnSendClient
        '
        Me.btnSendClient.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSendClient.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSendClient.ForeColor = System.Drawing.Color.Black
        Me.btnSendClient.Location = New System.Drawing.Point(7, 582)
        Me.btnSendClient.Name = "btnSendClient"
        Me.btnSendClient.Size = New System.Drawing.Size(102, 23)
        Me.btnSendClient.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSendClient.TabIndex = 27
        Me.btnSendClient.Text = "Send To Client"
        '
        'chkSyntSCKClient
        '
        Me.chkSyntSCKClient.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSyntSCKClient.AutoSize = True
        Me.chkSyntSCKClient.Checked = My.MySettings.Default.SCKClientSynt
        Me.chkSyntSCKClient.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSyntSCKClient.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SCKClientSynt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSyntSCKClient.ForeColor = System.Drawing.Color.Yellow
        Me.chkSyntSCKClient.Location = New System.Drawing.Point(250, 462)
        Me.chkSyntSCKClient.Name = "chkSyntSCKClient"
        Me.chkSyntSCKClient.Size = New System.Drawing.Size(116, 17)
        Me.chkSyntSCKClient.TabIndex = 25
        Me.chkSyntSCKClient.Text = "Syntax Highlighting"
        Me.chkSyntSCKClient.UseVisualStyleBackColor = True
        '
        'rtbSCKClient
        '
        Me.rtbSCKClient.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbSCKClient.BackColor = System.Drawing.Color.DarkGray
        Me.rtbSCKClient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbSCKClient.ForeColor = System.Drawing.Color.Yellow
        Me.rtbSCKClient.Location = New System.Drawing.Point(7, 15)
        Me.rtbSCKClient.Name = "rtbSCKClient"
        Me.rtbSCKClient.ReadOnly = True
        Me.rtbSCKClient.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbSCKClient.Size = New System.Drawing.Size(359, 441)
        Me.rtbSCKClient.TabIndex = 24
        Me.rtbSCKClient.Text = ""
        '
        'chkSplit
        '
        Me.chkSplit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSplit.AutoSize = True
        Me.chkSplit.Checked = My.MySettings.Default.Split
        Me.chkSplit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSplit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Split", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSplit.ForeColor = System.Drawing.Color.Yellow
        Me.chkSplit.Location = New System.Drawing.Point(166, 462)
        Me.chkSplit.Name = "chkSplit"
        Me.chkSplit.Size = New System.Drawing.Size(71, 17)
        Me.chkSplit.TabIndex = 18
        Me.chkSplit.Text = "Split Chr1"
        Me.chkSplit.UseVisualStyleBackColor = True
        '
        'chkCHR
        '
        Me.chkCHR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkCHR.AutoSize = True
        Me.chkCHR.Checked = My.MySettings.Default.ReplaceCHR
        Me.chkCHR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCHR.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ReplaceCHR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkCHR.ForeColor = System.Drawing.Color.Yellow
        Me.chkCHR.Location = New System.Drawing.Point(70, 462)
        Me.chkCHR.Name = "chkCHR"
        Me.chkCHR.Size = New System.Drawing.Size(85, 17)
        Me.chkCHR.TabIndex = 15
        Me.chkCHR.Text = "Chr Replace"
        Me.chkCHR.UseVisualStyleBackColor = True
        '
        'chkSCKClient
        '
        Me.chkSCKClient.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSCKClient.AutoSize = True
        Me.chkSCKClient.Checked = My.MySettings.Default.ClientSniff
        Me.chkSCKClient.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSCKClient.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ClientSniff", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSCKClient.ForeColor = System.Drawing.Color.Yellow
        Me.chkSCKClient.Location = New System.Drawing.Point(6, 462)
        Me.chkSCKClient.Name = "chkSCKClient"
        Me.chkSCKClient.Size = New System.Drawing.Size(47, 17)
        Me.chkSCKClient.TabIndex = 14
        Me.chkSCKClient.Text = "Sniff"
        Me.chkSCKClient.UseVisualStyleBackColor = True
        '
        'txtSendClient
        '
        Me.txtSendClient.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSendClient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendClient.Location = New System.Drawing.Point(5, 485)
        Me.txtSendClient.Multiline = True
        Me.txtSendClient.Name = "txtSendClient"
        Me.txtSendClient.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSendClient.Size = New System.Drawing.Size(361, 91)
        Me.txtSendClient.TabIndex = 13
        '
        'gbClientServer
        '
        Me.gbClientServer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbClientServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.gbClientServer.Controls.Add(Me.btnSendServer)
        Me.gbClientServer.Controls.Add(Me.btnSearchServer)
        Me.gbClientServer.Controls.Add(Me.btnCleanServer)
        Me.gbClientServer.Controls.Add(Me.chkSyntSCKServer)
        Me.gbClientServer.Controls.Add(Me.rtbSCKServer)
        Me.gbClientServer.Controls.Add(Me.txtSendServer)
        Me.gbClientServer.Controls.Add(Me.chkSCKServer)
        Me.gbClientServer.ForeColor = System.Drawing.Color.Yellow
        Me.gbClientServer.Location = New System.Drawing.Point(384, 6)
        Me.gbClientServer.Name = "gbClientServer"
        Me.gbClientServer.Size = New System.Drawing.Size(372, 613)
        Me.gbClientServer.TabIndex = 17
        Me.gbClientServer.TabStop = False
        Me.gbClientServer.Text = "Client to Server"
        '
        'btnSendServer
        '
        Me.btnSendServer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSendServer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSendServer.Enabled = False
        Me.btnSendServer.ForeColor = System.Drawing.Color.Black
        Me.btnSendServer.Location = New System.Drawing.Point(6, 582)
        Me.btnSendServer.Name = "btnSendServer"
        Me.btnSendServer.Size = New System.Drawing.Size(106, 23)
        Me.btnSendServer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSendServer.TabIndex = 31
        Me.btnSendServer.Text = "Send To Server"
        '
        'btnSearchServer
        '
        Me.btnSearchServer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearchServer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearchServer.ForeColor = System.Drawing.Color.Black
        Me.btnSearchServer.Location = New System.Drawing.Point(133, 582)
        Me.btnSearchServer.Name = "btnSearchServer"
        Me.btnSearchServer.Size = New System.Drawing.Size(106, 23)
        Me.btnSearchServer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearchServer.TabIndex = 30
        Me.btnSearchServer.Text = "Search"
        '
        'btnCleanServer
        '
        Me.btnCleanServer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCleanServer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCleanServer.ForeColor = System.Drawing.Color.Black
        Me.btnCleanServer.Location = New System.Drawing.Point(261, 582)
        Me.btnCleanServer.Name = "btnCleanServer"
        Me.btnCleanServer.Size = New System.Drawing.Size(104, 23)
        Me.btnCleanServer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCleanServer.TabIndex = 29
        Me.btnCleanServer.Text = "Clean Log"
        '
        'chkSyntSCKServer
        '
        Me.chkSyntSCKServer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSyntSCKServer.AutoSize = True
        Me.chkSyntSCKServer.Checked = My.MySettings.Default.SCKServerSynt
        Me.chkSyntSCKServer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSyntSCKServer.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SCKServerSynt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSyntSCKServer.ForeColor = System.Drawing.Color.Yellow
        Me.chkSyntSCKServer.Location = New System.Drawing.Point(69, 462)
        Me.chkSyntSCKServer.Name = "chkSyntSCKServer"
        Me.chkSyntSCKServer.Size = New System.Drawing.Size(116, 17)
        Me.chkSyntSCKServer.TabIndex = 26
        Me.chkSyntSCKServer.Text = "Syntax Highlighting"
        Me.chkSyntSCKServer.UseVisualStyleBackColor = True
        '
        'rtbSCKServer
        '
        Me.rtbSCKServer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbSCKServer.BackColor = System.Drawing.Color.DarkGray
        Me.rtbSCKServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbSCKServer.ForeColor = System.Drawing.Color.Yellow
        Me.rtbSCKServer.Location = New System.Drawing.Point(6, 15)
        Me.rtbSCKServer.Name = "rtbSCKServer"
        Me.rtbSCKServer.ReadOnly = True
        Me.rtbSCKServer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbSCKServer.Size = New System.Drawing.Size(359, 441)
        Me.rtbSCKServer.TabIndex = 23
        Me.rtbSCKServer.Text = ""
        '
        'txtSendServer
        '
        Me.txtSendServer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSendServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSendServer.Location = New System.Drawing.Point(6, 485)
        Me.txtSendServer.Multiline = True
        Me.txtSendServer.Name = "txtSendServer"
        Me.txtSendServer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSendServer.Size = New System.Drawing.Size(360, 91)
        Me.txtSendServer.TabIndex = 14
        '
        'chkSCKServer
        '
        Me.chkSCKServer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSCKServer.AutoSize = True
        Me.chkSCKServer.Checked = My.MySettings.Default.ServerSniff
        Me.chkSCKServer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSCKServer.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ServerSniff", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSCKServer.ForeColor = System.Drawing.Color.Yellow
        Me.chkSCKServer.Location = New System.Drawing.Point(6, 462)
        Me.chkSCKServer.Name = "chkSCKServer"
        Me.chkSCKServer.Size = New System.Drawing.Size(47, 17)
        Me.chkSCKServer.TabIndex = 2
        Me.chkSCKServer.Text = "Sniff"
        Me.chkSCKServer.UseVisualStyleBackColor = True
        '
        'tbFilters
        '
        Me.tbFilters.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.tbFilters.Controls.Add(Me.btnRemoveAll)
        Me.tbFilters.Controls.Add(Me.btnSave)
        Me.tbFilters.Controls.Add(Me.btnAdd)
        Me.tbFilters.Controls.Add(Me.chkConvertCharsFilters)
        Me.tbFilters.Controls.Add(Me.lstFilters)
        Me.tbFilters.Controls.Add(Me.txtOld)
        Me.tbFilters.Controls.Add(Me.lblDescription)
        Me.tbFilters.Controls.Add(Me.lblInfo2)
        Me.tbFilters.Controls.Add(Me.lblOld)
        Me.tbFilters.Controls.Add(Me.txtNew)
        Me.tbFilters.Controls.Add(Me.lblNew)
        Me.tbFilters.Controls.Add(Me.txtDescription)
        Me.tbFilters.ForeColor = System.Drawing.Color.Yellow
        Me.tbFilters.Location = New System.Drawing.Point(4, 22)
        Me.tbFilters.Name = "tbFilters"
        Me.tbFilters.Padding = New System.Windows.Forms.Padding(3)
        Me.tbFilters.Size = New System.Drawing.Size(762, 655)
        Me.tbFilters.TabIndex = 1
        Me.tbFilters.Text = "Filters"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRemoveAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRemoveAll.ForeColor = System.Drawing.Color.Black
        Me.btnRemoveAll.Location = New System.Drawing.Point(516, 589)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(234, 23)
        Me.btnRemoveAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnRemoveAll.TabIndex = 28
        Me.btnRemoveAll.Text = "Remove All"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(263, 589)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(234, 23)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.TabIndex = 27
        Me.btnSave.Text = "Save"
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Location = New System.Drawing.Point(8, 589)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(232, 23)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAdd.TabIndex = 26
        Me.btnAdd.Text = "Add"
        '
        'chkConvertCharsFilters
        '
        Me.chkConvertCharsFilters.AutoSize = True
        Me.chkConvertCharsFilters.Checked = True
        Me.chkConvertCharsFilters.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkConvertCharsFilters.Location = New System.Drawing.Point(6, 628)
        Me.chkConvertCharsFilters.Name = "chkConvertCharsFilters"
        Me.chkConvertCharsFilters.Size = New System.Drawing.Size(247, 17)
        Me.chkConvertCharsFilters.TabIndex = 25
        Me.chkConvertCharsFilters.Text = "Auto convert {1} and {2} in the respective char"
        Me.chkConvertCharsFilters.UseVisualStyleBackColor = True
        '
        'lstFilters
        '
        Me.lstFilters.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstFilters.BackColor = System.Drawing.Color.Black
        Me.lstFilters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstFilters.CheckBoxes = True
        Me.lstFilters.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cmnOld, Me.cmnNew, Me.cmnDescription})
        Me.lstFilters.ContextMenuStrip = Me.ctmValue
        Me.lstFilters.ForeColor = System.Drawing.Color.Yellow
        Me.lstFilters.Location = New System.Drawing.Point(0, 0)
        Me.lstFilters.MinimumSize = New System.Drawing.Size(675, 245)
        Me.lstFilters.Name = "lstFilters"
        Me.lstFilters.Size = New System.Drawing.Size(762, 408)
        Me.lstFilters.TabIndex = 13
        Me.lstFilters.UseCompatibleStateImageBehavior = False
        Me.lstFilters.View = System.Windows.Forms.View.Details
        '
        'cmnOld
        '
        Me.cmnOld.Text = "Old Value"
        Me.cmnOld.Width = 317
        '
        'cmnNew
        '
        Me.cmnNew.Text = "New Value"
        Me.cmnNew.Width = 258
        '
        'cmnDescription
        '
        Me.cmnDescription.Text = "Description"
        Me.cmnDescription.Width = 187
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
        'txtOld
        '
        Me.txtOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtOld.BackColor = System.Drawing.Color.White
        Me.txtOld.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOld.ForeColor = System.Drawing.Color.Black
        Me.txtOld.Location = New System.Drawing.Point(6, 459)
        Me.txtOld.Multiline = True
        Me.txtOld.Name = "txtOld"
        Me.txtOld.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOld.Size = New System.Drawing.Size(234, 124)
        Me.txtOld.TabIndex = 15
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.Yellow
        Me.lblDescription.Location = New System.Drawing.Point(513, 441)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(71, 13)
        Me.lblDescription.TabIndex = 20
        Me.lblDescription.Text = "Description"
        '
        'lblInfo2
        '
        Me.lblInfo2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.Location = New System.Drawing.Point(537, 411)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(219, 12)
        Me.lblInfo2.TabIndex = 24
        Me.lblInfo2.Text = "Right click to interact with selected items "
        '
        'lblOld
        '
        Me.lblOld.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOld.AutoSize = True
        Me.lblOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOld.ForeColor = System.Drawing.Color.Yellow
        Me.lblOld.Location = New System.Drawing.Point(3, 441)
        Me.lblOld.Name = "lblOld"
        Me.lblOld.Size = New System.Drawing.Size(62, 13)
        Me.lblOld.TabIndex = 16
        Me.lblOld.Text = "Old Value"
        '
        'txtNew
        '
        Me.txtNew.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtNew.BackColor = System.Drawing.Color.White
        Me.txtNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNew.ForeColor = System.Drawing.Color.Black
        Me.txtNew.Location = New System.Drawing.Point(263, 459)
        Me.txtNew.Multiline = True
        Me.txtNew.Name = "txtNew"
        Me.txtNew.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNew.Size = New System.Drawing.Size(234, 124)
        Me.txtNew.TabIndex = 17
        '
        'lblNew
        '
        Me.lblNew.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblNew.AutoSize = True
        Me.lblNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNew.ForeColor = System.Drawing.Color.Yellow
        Me.lblNew.Location = New System.Drawing.Point(260, 441)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(68, 13)
        Me.lblNew.TabIndex = 18
        Me.lblNew.Text = "New Value"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.Location = New System.Drawing.Point(516, 459)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(234, 124)
        Me.txtDescription.TabIndex = 19
        '
        'frmPackets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(768, 681)
        Me.Controls.Add(Me.tbcPackets)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MaximizeBox = False
        Me.Name = "frmPackets"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dalleza - Packetlogger"
        Me.TopMost = True
        Me.tbcPackets.ResumeLayout(False)
        Me.tbPacketlogger.ResumeLayout(False)
        Me.tbPacketlogger.PerformLayout()
        Me.gbServerClient.ResumeLayout(False)
        Me.gbServerClient.PerformLayout()
        Me.gbClientServer.ResumeLayout(False)
        Me.gbClientServer.PerformLayout()
        Me.tbFilters.ResumeLayout(False)
        Me.tbFilters.PerformLayout()
        Me.ctmValue.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbcPackets As System.Windows.Forms.TabControl
    Friend WithEvents tbFilters As System.Windows.Forms.TabPage
    Friend WithEvents lstFilters As System.Windows.Forms.ListView
    Friend WithEvents cmnOld As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmnNew As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmnDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtOld As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblOld As System.Windows.Forms.Label
    Friend WithEvents txtNew As System.Windows.Forms.TextBox
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents ctmValue As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbPacketlogger As System.Windows.Forms.TabPage
    Friend WithEvents chkAutoSave As System.Windows.Forms.CheckBox
    Friend WithEvents gbServerClient As System.Windows.Forms.GroupBox
    Friend WithEvents chkSyntSCKClient As System.Windows.Forms.CheckBox
    Friend WithEvents rtbSCKClient As System.Windows.Forms.RichTextBox
    Friend WithEvents chkSplit As System.Windows.Forms.CheckBox
    Friend WithEvents chkCHR As System.Windows.Forms.CheckBox
    Friend WithEvents chkSCKClient As System.Windows.Forms.CheckBox
    Friend WithEvents txtSendClient As System.Windows.Forms.TextBox
    Friend WithEvents gbClientServer As System.Windows.Forms.GroupBox
    Friend WithEvents chkSyntSCKServer As System.Windows.Forms.CheckBox
    Friend WithEvents rtbSCKServer As System.Windows.Forms.RichTextBox
    Friend WithEvents txtSendServer As System.Windows.Forms.TextBox
    Friend WithEvents chkSCKServer As System.Windows.Forms.CheckBox
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents chkConvert As System.Windows.Forms.CheckBox
    Friend WithEvents chkConvertCharsFilters As System.Windows.Forms.CheckBox
    Friend WithEvents btnCleanClient As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearchClient As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSendClient As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSendServer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearchServer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCleanServer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemoveAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
End Class
