<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmbrowser

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.wbClient = New System.Windows.Forms.WebBrowser()
        Me.msMain = New System.Windows.Forms.MenuStrip()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPackets = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRoomRaider = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEncodeDecode = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChatShortcuts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRareValues = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAccountCreator = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMimicOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWelcome = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChatbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAltKeys = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpgrade = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpgradeInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaymentMethods = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbConnection = New System.Windows.Forms.GroupBox()
        Me.lblHost = New System.Windows.Forms.Label()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.lblSWF = New System.Windows.Forms.Label()
        Me.txtSWF = New System.Windows.Forms.TextBox()
        Me.lblSSOTicket = New System.Windows.Forms.Label()
        Me.txtSSOTicket = New System.Windows.Forms.TextBox()
        Me.lblRoomInfoID = New System.Windows.Forms.Label()
        Me.txtRoomInfoID = New System.Windows.Forms.TextBox()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.gbMimic = New System.Windows.Forms.GroupBox()
        Me.chkAlertIfExit = New System.Windows.Forms.CheckBox()
        Me.cmbHabbos = New System.Windows.Forms.ComboBox()
        Me.lblHabboSelected = New System.Windows.Forms.Label()
        Me.btnGetInfo = New DevComponents.DotNetBar.ButtonX()
        Me.btnMimic = New DevComponents.DotNetBar.ButtonX()
        Me.btnMimicOption = New DevComponents.DotNetBar.ButtonX()
        Me.txtRoomID = New System.Windows.Forms.TextBox()
        Me.lblRoomID = New System.Windows.Forms.Label()
        Me.chkReloadKicked = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnVisit = New DevComponents.DotNetBar.ButtonX()
        Me.btnReloadRoom = New DevComponents.DotNetBar.ButtonX()
        Me.gbRoom = New System.Windows.Forms.GroupBox()
        Me.chkModerator = New System.Windows.Forms.CheckBox()
        Me.gbMimic.SuspendLayout()
        Me.gbRoom.SuspendLayout()
        Me.gbConnection.SuspendLayout()
        Me.SuspendLayout()
        '
        'wbClient
        '
        Me.wbClient.Location = New System.Drawing.Point(0, 24)
        Me.wbClient.Name = "wbClient"
        Me.wbClient.ScrollBarsEnabled = False
        Me.wbClient.Size = New System.Drawing.Size(760, 560)
        '
        'msMain
        '
        Me.msMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTools, Me.mnuUpgrade})
        Me.msMain.Location = New System.Drawing.Point(0, 0)
        Me.msMain.Name = "msMain"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPackets, Me.mnuRoomRaider, Me.mnuEncodeDecode, Me.mnuChatShortcuts, Me.mnuRareValues, Me.mnuAccountCreator, Me.mnuMimicOptions, Me.mnuWelcome, Me.mnuChatbox, Me.mnuAltKeys, Me.mnuOptions})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Text = "Tools"
        '
        'mnuPackets
        '
        Me.mnuPackets.Name = "mnuPackets"
        Me.mnuPackets.Text = "Packet Logger"
        '
        'mnuRoomRaider
        '
        Me.mnuRoomRaider.Name = "mnuRoomRaider"
        Me.mnuRoomRaider.Text = "Room Raider"
        '
        'mnuEncodeDecode
        '
        Me.mnuEncodeDecode.Name = "mnuEncodeDecode"
        Me.mnuEncodeDecode.Text = "Encode/Decode"
        '
        'mnuChatShortcuts
        '
        Me.mnuChatShortcuts.Name = "mnuChatShortcuts"
        Me.mnuChatShortcuts.Text = "Chat Shortcuts"
        '
        'mnuRareValues
        '
        Me.mnuRareValues.Name = "mnuRareValues"
        Me.mnuRareValues.Text = "Rare Values"
        '
        'mnuAccountCreator
        '
        Me.mnuAccountCreator.Name = "mnuAccountCreator"
        Me.mnuAccountCreator.Text = "Account Creator"
        '
        'mnuMimicOptions
        '
        Me.mnuMimicOptions.Name = "mnuMimicOptions"
        Me.mnuMimicOptions.Text = "Mimic Filters"
        '
        'mnuWelcome
        '
        Me.mnuWelcome.Name = "mnuWelcome"
        Me.mnuWelcome.Text = "Welcomer"
        '
        'mnuChatbox
        '
        Me.mnuChatbox.Name = "mnuChatbox"
        Me.mnuChatbox.Text = "Chatbox"
        '
        'mnuAltKeys
        '
        Me.mnuAltKeys.Name = "mnuAltKeys"
        Me.mnuAltKeys.Text = "Alt Keys"
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Text = "Options"
        '
        'mnuUpgradeInfo
        '
        Me.mnuUpgradeInfo.Name = "mnuUpgradeInfo"
        Me.mnuUpgradeInfo.Text = "Upgrade Info"
        '
        'mnuPaymentMethods
        '
        Me.mnuPaymentMethods.Name = "mnuPaymentMethods"
        Me.mnuPaymentMethods.Text = "Payment Methods"
        '
        'mnuUpgrade
        '
        Me.mnuUpgrade.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUpgradeInfo, Me.mnuPaymentMethods})
        Me.mnuUpgrade.Name = "mnuUpgrade"
        Me.mnuUpgrade.Text = "Upgrade"
        '
        'gbConnection
        '
        Me.gbConnection.Controls.Add(Me.lblHost)
        Me.gbConnection.Controls.Add(Me.txtHost)
        Me.gbConnection.Controls.Add(Me.lblPort)
        Me.gbConnection.Controls.Add(Me.txtPort)
        Me.gbConnection.Controls.Add(Me.lblSWF)
        Me.gbConnection.Controls.Add(Me.txtSWF)
        Me.gbConnection.Controls.Add(Me.lblSSOTicket)
        Me.gbConnection.Controls.Add(Me.txtSSOTicket)
        Me.gbConnection.Controls.Add(Me.lblRoomInfoID)
        Me.gbConnection.Controls.Add(Me.txtRoomInfoID)
        Me.gbConnection.ForeColor = System.Drawing.Color.Yellow
        Me.gbConnection.Location = New System.Drawing.Point(772, 380)
        Me.gbConnection.Name = "gbConnection"
        Me.gbConnection.Size = New System.Drawing.Size(164, 150)
        Me.gbConnection.TabStop = False
        Me.gbConnection.Text = "Connection"
        '
        'lblHost
        '
        Me.lblHost.AutoSize = True
        Me.lblHost.Location = New System.Drawing.Point(6, 21)
        Me.lblHost.Name = "lblHost"
        Me.lblHost.Text = "Host"
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(60, 18)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.ReadOnly = True
        Me.txtHost.Size = New System.Drawing.Size(98, 20)
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(6, 46)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Text = "Port"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(60, 43)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.ReadOnly = True
        Me.txtPort.Size = New System.Drawing.Size(98, 20)
        '
        'lblSWF
        '
        Me.lblSWF.AutoSize = True
        Me.lblSWF.Location = New System.Drawing.Point(6, 71)
        Me.lblSWF.Name = "lblSWF"
        Me.lblSWF.Text = "SWF"
        '
        'txtSWF
        '
        Me.txtSWF.Location = New System.Drawing.Point(60, 68)
        Me.txtSWF.Name = "txtSWF"
        Me.txtSWF.ReadOnly = True
        Me.txtSWF.Size = New System.Drawing.Size(98, 20)
        '
        'lblSSOTicket
        '
        Me.lblSSOTicket.AutoSize = True
        Me.lblSSOTicket.Location = New System.Drawing.Point(6, 96)
        Me.lblSSOTicket.Name = "lblSSOTicket"
        Me.lblSSOTicket.Text = "SSO"
        '
        'txtSSOTicket
        '
        Me.txtSSOTicket.Location = New System.Drawing.Point(60, 93)
        Me.txtSSOTicket.Name = "txtSSOTicket"
        Me.txtSSOTicket.ReadOnly = True
        Me.txtSSOTicket.Size = New System.Drawing.Size(98, 20)
        '
        'lblRoomInfoID
        '
        Me.lblRoomInfoID.AutoSize = True
        Me.lblRoomInfoID.Location = New System.Drawing.Point(6, 121)
        Me.lblRoomInfoID.Name = "lblRoomInfoID"
        Me.lblRoomInfoID.Text = "Room"
        '
        'txtRoomInfoID
        '
        Me.txtRoomInfoID.Location = New System.Drawing.Point(60, 118)
        Me.txtRoomInfoID.Name = "txtRoomInfoID"
        Me.txtRoomInfoID.ReadOnly = True
        Me.txtRoomInfoID.Size = New System.Drawing.Size(98, 20)
        '
        'ButtonX18
        '
        Me.ButtonX18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX18.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX18.ForeColor = System.Drawing.Color.Black
        Me.ButtonX18.Location = New System.Drawing.Point(772, 540)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(164, 23)
        Me.ButtonX18.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX18.Text = "Clear Users"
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
        Me.gbMimic.Location = New System.Drawing.Point(772, 222)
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
        'txtRoomID
        '
        Me.txtRoomID.BackColor = System.Drawing.Color.White
        Me.txtRoomID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRoomID.ForeColor = System.Drawing.Color.Black
        Me.txtRoomID.Location = New System.Drawing.Point(6, 40)
        Me.txtRoomID.Name = "txtRoomID"
        Me.txtRoomID.Size = New System.Drawing.Size(146, 20)
        Me.txtRoomID.TabIndex = 0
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
        Me.gbRoom.Controls.Add(Me.txtRoomID)
        Me.gbRoom.ForeColor = System.Drawing.Color.Yellow
        Me.gbRoom.Location = New System.Drawing.Point(772, 32)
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
        'frmbrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 586)
        Me.Controls.Add(Me.wbClient)
        Me.Controls.Add(Me.gbRoom)
        Me.Controls.Add(Me.gbMimic)
        Me.Controls.Add(Me.gbConnection)
        Me.Controls.Add(Me.ButtonX18)
        Me.Controls.Add(Me.msMain)
        Me.EnableGlass = False
        Me.MainMenuStrip = Me.msMain
        Me.Name = "frmbrowser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dalleza"
        Me.gbMimic.ResumeLayout(False)
        Me.gbMimic.PerformLayout()
        Me.gbRoom.ResumeLayout(False)
        Me.gbRoom.PerformLayout()
        Me.gbConnection.ResumeLayout(False)
        Me.gbConnection.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents wbClient As System.Windows.Forms.WebBrowser
    Friend WithEvents msMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPackets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRoomRaider As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEncodeDecode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChatShortcuts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRareValues As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAccountCreator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMimicOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWelcome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChatbox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAltKeys As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpgrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpgradeInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPaymentMethods As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbConnection As System.Windows.Forms.GroupBox
    Friend WithEvents lblHost As System.Windows.Forms.Label
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents lblSWF As System.Windows.Forms.Label
    Friend WithEvents txtSWF As System.Windows.Forms.TextBox
    Friend WithEvents lblSSOTicket As System.Windows.Forms.Label
    Friend WithEvents txtSSOTicket As System.Windows.Forms.TextBox
    Friend WithEvents lblRoomInfoID As System.Windows.Forms.Label
    Friend WithEvents txtRoomInfoID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX18 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbMimic As System.Windows.Forms.GroupBox
    Friend WithEvents chkAlertIfExit As System.Windows.Forms.CheckBox
    Friend WithEvents cmbHabbos As System.Windows.Forms.ComboBox
    Friend WithEvents lblHabboSelected As System.Windows.Forms.Label
    Friend WithEvents btnMimic As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGetInfo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMimicOption As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtRoomID As System.Windows.Forms.TextBox
    Friend WithEvents lblRoomID As System.Windows.Forms.Label
    Friend WithEvents chkReloadKicked As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnVisit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnReloadRoom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbRoom As System.Windows.Forms.GroupBox
    Friend WithEvents chkModerator As System.Windows.Forms.CheckBox
End Class
