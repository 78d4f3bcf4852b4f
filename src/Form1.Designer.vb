Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MeetingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.bUser = New System.Windows.Forms.ToolStripButton
        Me.bMeet = New System.Windows.Forms.ToolStripButton
        Me.aup = New System.Windows.Forms.ToolStripButton
        Me.bdelete = New System.Windows.Forms.ToolStripButton
        Me.cOp = New System.Windows.Forms.ToolStripDropDownButton
        Me.UsernameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.sendemail = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.uCat = New System.Windows.Forms.ToolStripComboBox
        Me.uSearch = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableMeetingsInformerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableAutoUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DatabaseInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.İContactsUpdaterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutLanrazoPeldatiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RalrenexInteractiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Prirorel8atDeviantARTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EvotikatTwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SendFeedbackToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutİContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lVeri = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.lMeet = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.uCate = New System.Windows.Forms.ListView
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteCategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tAR = New System.Windows.Forms.ListView
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.lbos = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.lTemp = New System.Windows.Forms.Label
        Me.lgmeet = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.auser = New System.Windows.Forms.TextBox
        Me.aphone = New System.Windows.Forms.TextBox
        Me.aemail = New System.Windows.Forms.TextBox
        Me.aadress = New System.Windows.Forms.TextBox
        Me.acat = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lUpdate = New System.Windows.Forms.Label
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.user = New System.Windows.Forms.TextBox
        Me.phone = New System.Windows.Forms.TextBox
        Me.email = New System.Windows.Forms.TextBox
        Me.adress = New System.Windows.Forms.TextBox
        Me.cat = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.p1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripSeparator8, Me.bUser, Me.bMeet, Me.aup, Me.bdelete, Me.cOp, Me.sendemail, Me.ToolStripSeparator5, Me.uCat, Me.uSearch, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1013, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserToolStripMenuItem, Me.MeetingToolStripMenuItem})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripDropDownButton1.Text = "New"
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UserToolStripMenuItem.Text = "User"
        '
        'MeetingToolStripMenuItem
        '
        Me.MeetingToolStripMenuItem.Name = "MeetingToolStripMenuItem"
        Me.MeetingToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.MeetingToolStripMenuItem.Text = "Meeting"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'bUser
        '
        Me.bUser.Checked = True
        Me.bUser.CheckState = System.Windows.Forms.CheckState.Checked
        Me.bUser.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.bUser.Name = "bUser"
        Me.bUser.Size = New System.Drawing.Size(62, 22)
        Me.bUser.Text = "Users (0)"
        '
        'bMeet
        '
        Me.bMeet.Name = "bMeet"
        Me.bMeet.Size = New System.Drawing.Size(82, 22)
        Me.bMeet.Text = "Meetings (0)"
        '
        'aup
        '
        Me.aup.Checked = True
        Me.aup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.aup.Name = "aup"
        Me.aup.Size = New System.Drawing.Size(108, 22)
        Me.aup.Text = "Add/Update Panel"
        '
        'bdelete
        '
        Me.bdelete.Enabled = False
        Me.bdelete.Name = "bdelete"
        Me.bdelete.Size = New System.Drawing.Size(44, 22)
        Me.bdelete.Text = "Delete"
        '
        'cOp
        '
        Me.cOp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsernameToolStripMenuItem, Me.PhoneToolStripMenuItem, Me.EMailToolStripMenuItem, Me.AdressToolStripMenuItem})
        Me.cOp.Enabled = False
        Me.cOp.Name = "cOp"
        Me.cOp.Size = New System.Drawing.Size(48, 22)
        Me.cOp.ToolTipText = "Copy"
        '
        'UsernameToolStripMenuItem
        '
        Me.UsernameToolStripMenuItem.Name = "UsernameToolStripMenuItem"
        Me.UsernameToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UsernameToolStripMenuItem.Text = "Copy Username"
        '
        'PhoneToolStripMenuItem
        '
        Me.PhoneToolStripMenuItem.Name = "PhoneToolStripMenuItem"
        Me.PhoneToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PhoneToolStripMenuItem.Text = "Copy Phone"
        '
        'EMailToolStripMenuItem
        '
        Me.EMailToolStripMenuItem.Name = "EMailToolStripMenuItem"
        Me.EMailToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EMailToolStripMenuItem.Text = "Copy E-Mail"
        '
        'AdressToolStripMenuItem
        '
        Me.AdressToolStripMenuItem.Name = "AdressToolStripMenuItem"
        Me.AdressToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AdressToolStripMenuItem.Text = "Copy Adress"
        '
        'sendemail
        '
        Me.sendemail.Enabled = False
        Me.sendemail.Name = "sendemail"
        Me.sendemail.Size = New System.Drawing.Size(72, 22)
        Me.sendemail.Text = "Send e-Mail"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'uCat
        '
        Me.uCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uCat.Items.AddRange(New Object() {"Users", "Meetings"})
        Me.uCat.Name = "uCat"
        Me.uCat.Size = New System.Drawing.Size(90, 25)
        '
        'uSearch
        '
        Me.uSearch.Name = "uSearch"
        Me.uSearch.Size = New System.Drawing.Size(180, 25)
        Me.uSearch.Text = "Search..."
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AutoBackupToolStripMenuItem, Me.EnableMeetingsInformerToolStripMenuItem, Me.EnableAutoUpdateToolStripMenuItem, Me.DatabaseInfoToolStripMenuItem, Me.İContactsUpdaterToolStripMenuItem, Me.UpdateHistoryToolStripMenuItem, Me.LinksToolStripMenuItem, Me.AboutİContactsToolStripMenuItem})
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripDropDownButton2.Text = "Options"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.HelpToolStripMenuItem1.Text = "Settings"
        '
        'AutoBackupToolStripMenuItem
        '
        Me.AutoBackupToolStripMenuItem.Name = "AutoBackupToolStripMenuItem"
        Me.AutoBackupToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.AutoBackupToolStripMenuItem.Text = "Auto Backup"
        '
        'EnableMeetingsInformerToolStripMenuItem
        '
        Me.EnableMeetingsInformerToolStripMenuItem.CheckOnClick = True
        Me.EnableMeetingsInformerToolStripMenuItem.Name = "EnableMeetingsInformerToolStripMenuItem"
        Me.EnableMeetingsInformerToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.EnableMeetingsInformerToolStripMenuItem.Text = "Enable Meetings Informer"
        '
        'EnableAutoUpdateToolStripMenuItem
        '
        Me.EnableAutoUpdateToolStripMenuItem.CheckOnClick = True
        Me.EnableAutoUpdateToolStripMenuItem.Name = "EnableAutoUpdateToolStripMenuItem"
        Me.EnableAutoUpdateToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.EnableAutoUpdateToolStripMenuItem.Text = "Enable Auto Update"
        '
        'DatabaseInfoToolStripMenuItem
        '
        Me.DatabaseInfoToolStripMenuItem.Name = "DatabaseInfoToolStripMenuItem"
        Me.DatabaseInfoToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DatabaseInfoToolStripMenuItem.Text = "Database Info"
        '
        'İContactsUpdaterToolStripMenuItem
        '
        Me.İContactsUpdaterToolStripMenuItem.Name = "İContactsUpdaterToolStripMenuItem"
        Me.İContactsUpdaterToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.İContactsUpdaterToolStripMenuItem.Text = "iContacts Updater"
        '
        'UpdateHistoryToolStripMenuItem
        '
        Me.UpdateHistoryToolStripMenuItem.Name = "UpdateHistoryToolStripMenuItem"
        Me.UpdateHistoryToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.UpdateHistoryToolStripMenuItem.Text = "Update History"
        '
        'LinksToolStripMenuItem
        '
        Me.LinksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutLanrazoPeldatiaToolStripMenuItem, Me.RalrenexInteractiveToolStripMenuItem, Me.Prirorel8atDeviantARTToolStripMenuItem, Me.EvotikatTwitterToolStripMenuItem, Me.SendFeedbackToolStripMenuItem1})
        Me.LinksToolStripMenuItem.Name = "LinksToolStripMenuItem"
        Me.LinksToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.LinksToolStripMenuItem.Text = "Links"
        '
        'AboutLanrazoPeldatiaToolStripMenuItem
        '
        Me.AboutLanrazoPeldatiaToolStripMenuItem.Name = "AboutLanrazoPeldatiaToolStripMenuItem"
        Me.AboutLanrazoPeldatiaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.AboutLanrazoPeldatiaToolStripMenuItem.Text = "About Lanrazo Peldatia"
        '
        'RalrenexInteractiveToolStripMenuItem
        '
        Me.RalrenexInteractiveToolStripMenuItem.Name = "RalrenexInteractiveToolStripMenuItem"
        Me.RalrenexInteractiveToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.RalrenexInteractiveToolStripMenuItem.Text = "Ralrenex Interactive"
        '
        'Prirorel8atDeviantARTToolStripMenuItem
        '
        Me.Prirorel8atDeviantARTToolStripMenuItem.Name = "Prirorel8atDeviantARTToolStripMenuItem"
        Me.Prirorel8atDeviantARTToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.Prirorel8atDeviantARTToolStripMenuItem.Text = "Prirorel8 at DeviantART"
        '
        'EvotikatTwitterToolStripMenuItem
        '
        Me.EvotikatTwitterToolStripMenuItem.Name = "EvotikatTwitterToolStripMenuItem"
        Me.EvotikatTwitterToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.EvotikatTwitterToolStripMenuItem.Text = "Evotik at Twitter"
        '
        'SendFeedbackToolStripMenuItem1
        '
        Me.SendFeedbackToolStripMenuItem1.Name = "SendFeedbackToolStripMenuItem1"
        Me.SendFeedbackToolStripMenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.SendFeedbackToolStripMenuItem1.Text = "Send Feedback"
        '
        'AboutİContactsToolStripMenuItem
        '
        Me.AboutİContactsToolStripMenuItem.Name = "AboutİContactsToolStripMenuItem"
        Me.AboutİContactsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.AboutİContactsToolStripMenuItem.Text = "About iContacts"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lVeri)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lMeet)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uCate)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tAR)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbos)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lTemp)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lgmeet)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1013, 514)
        Me.SplitContainer1.SplitterDistance = 760
        Me.SplitContainer1.TabIndex = 1
        '
        'lVeri
        '
        Me.lVeri.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lVeri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lVeri.FullRowSelect = True
        Me.lVeri.HideSelection = False
        Me.lVeri.Location = New System.Drawing.Point(110, 0)
        Me.lVeri.Name = "lVeri"
        Me.lVeri.Size = New System.Drawing.Size(650, 514)
        Me.lVeri.TabIndex = 1
        Me.lVeri.UseCompatibleStateImageBehavior = False
        Me.lVeri.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "User"
        Me.ColumnHeader1.Width = 130
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Phone"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "e-Mail"
        Me.ColumnHeader3.Width = 130
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Adress"
        Me.ColumnHeader4.Width = 200
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Category"
        Me.ColumnHeader5.Width = 85
        '
        'lMeet
        '
        Me.lMeet.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lMeet.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lMeet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lMeet.FullRowSelect = True
        Me.lMeet.HideSelection = False
        Me.lMeet.Location = New System.Drawing.Point(110, 0)
        Me.lMeet.Name = "lMeet"
        Me.lMeet.Size = New System.Drawing.Size(650, 514)
        Me.lMeet.TabIndex = 2
        Me.lMeet.UseCompatibleStateImageBehavior = False
        Me.lMeet.View = System.Windows.Forms.View.Details
        Me.lMeet.Visible = False
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Users"
        Me.ColumnHeader9.Width = 260
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Date"
        Me.ColumnHeader10.Width = 190
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Time"
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Status"
        Me.ColumnHeader12.Width = 220
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OKToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolStripMenuItem5, Me.DeleteToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(108, 76)
        '
        'OKToolStripMenuItem
        '
        Me.OKToolStripMenuItem.Name = "OKToolStripMenuItem"
        Me.OKToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.OKToolStripMenuItem.Text = "OK"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(104, 6)
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'uCate
        '
        Me.uCate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14})
        Me.uCate.ContextMenuStrip = Me.ContextMenuStrip3
        Me.uCate.Dock = System.Windows.Forms.DockStyle.Left
        Me.uCate.FullRowSelect = True
        Me.uCate.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.uCate.HideSelection = False
        Me.uCate.Location = New System.Drawing.Point(0, 0)
        Me.uCate.MultiSelect = False
        Me.uCate.Name = "uCate"
        Me.uCate.Size = New System.Drawing.Size(110, 514)
        Me.uCate.TabIndex = 0
        Me.uCate.UseCompatibleStateImageBehavior = False
        Me.uCate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Categories"
        Me.ColumnHeader14.Width = 105
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.DeleteCategoryToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(160, 48)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem10.Text = "New Category"
        '
        'DeleteCategoryToolStripMenuItem
        '
        Me.DeleteCategoryToolStripMenuItem.Name = "DeleteCategoryToolStripMenuItem"
        Me.DeleteCategoryToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.DeleteCategoryToolStripMenuItem.Text = "Delete Category"
        '
        'tAR
        '
        Me.tAR.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19})
        Me.tAR.ContextMenuStrip = Me.ContextMenuStrip2
        Me.tAR.Dock = System.Windows.Forms.DockStyle.Left
        Me.tAR.FullRowSelect = True
        Me.tAR.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.tAR.HideSelection = False
        Me.tAR.Location = New System.Drawing.Point(0, 0)
        Me.tAR.MultiSelect = False
        Me.tAR.Name = "tAR"
        Me.tAR.Size = New System.Drawing.Size(200, 514)
        Me.tAR.TabIndex = 3
        Me.tAR.UseCompatibleStateImageBehavior = False
        Me.tAR.View = System.Windows.Forms.View.Details
        Me.tAR.Visible = False
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Archive"
        Me.ColumnHeader19.Width = 195
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem6, Me.ToolStripMenuItem8})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(108, 54)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem7.Text = "Open"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(104, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem8.Text = "Delete"
        '
        'lbos
        '
        Me.lbos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader13})
        Me.lbos.Location = New System.Drawing.Point(120, 300)
        Me.lbos.Name = "lbos"
        Me.lbos.Size = New System.Drawing.Size(200, 60)
        Me.lbos.TabIndex = 4
        Me.lbos.UseCompatibleStateImageBehavior = False
        Me.lbos.View = System.Windows.Forms.View.Details
        Me.lbos.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader20})
        Me.ListView1.Location = New System.Drawing.Point(120, 370)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(200, 60)
        Me.ListView1.TabIndex = 5
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'lTemp
        '
        Me.lTemp.AutoSize = True
        Me.lTemp.Location = New System.Drawing.Point(120, 440)
        Me.lTemp.Name = "lTemp"
        Me.lTemp.Size = New System.Drawing.Size(0, 15)
        Me.lTemp.TabIndex = 6
        Me.lTemp.Visible = False
        '
        'lgmeet
        '
        Me.lgmeet.AutoSize = True
        Me.lgmeet.Location = New System.Drawing.Point(120, 460)
        Me.lgmeet.Name = "lgmeet"
        Me.lgmeet.Size = New System.Drawing.Size(0, 15)
        Me.lgmeet.TabIndex = 7
        Me.lgmeet.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(249, 514)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.auser)
        Me.TabPage1.Controls.Add(Me.aphone)
        Me.TabPage1.Controls.Add(Me.aemail)
        Me.TabPage1.Controls.Add(Me.aadress)
        Me.TabPage1.Controls.Add(Me.acat)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(241, 486)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Add"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'auser
        '
        Me.auser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.auser.Location = New System.Drawing.Point(10, 15)
        Me.auser.Name = "auser"
        Me.auser.Size = New System.Drawing.Size(220, 23)
        Me.auser.TabIndex = 0
        '
        'aphone
        '
        Me.aphone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aphone.Location = New System.Drawing.Point(10, 48)
        Me.aphone.Name = "aphone"
        Me.aphone.Size = New System.Drawing.Size(220, 23)
        Me.aphone.TabIndex = 1
        '
        'aemail
        '
        Me.aemail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aemail.Location = New System.Drawing.Point(10, 81)
        Me.aemail.Name = "aemail"
        Me.aemail.Size = New System.Drawing.Size(220, 23)
        Me.aemail.TabIndex = 2
        '
        'aadress
        '
        Me.aadress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aadress.Location = New System.Drawing.Point(10, 114)
        Me.aadress.Name = "aadress"
        Me.aadress.Size = New System.Drawing.Size(220, 23)
        Me.aadress.TabIndex = 3
        '
        'acat
        '
        Me.acat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.acat.FormattingEnabled = True
        Me.acat.Location = New System.Drawing.Point(10, 147)
        Me.acat.Name = "acat"
        Me.acat.Size = New System.Drawing.Size(220, 23)
        Me.acat.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(130, 185)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 33)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Add"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lUpdate)
        Me.TabPage2.Controls.Add(Me.p1)
        Me.TabPage2.Controls.Add(Me.p2)
        Me.TabPage2.Controls.Add(Me.p3)
        Me.TabPage2.Controls.Add(Me.p4)
        Me.TabPage2.Controls.Add(Me.PictureBox9)
        Me.TabPage2.Controls.Add(Me.user)
        Me.TabPage2.Controls.Add(Me.phone)
        Me.TabPage2.Controls.Add(Me.email)
        Me.TabPage2.Controls.Add(Me.adress)
        Me.TabPage2.Controls.Add(Me.cat)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(241, 486)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Update"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lUpdate
        '
        Me.lUpdate.Location = New System.Drawing.Point(10, 15)
        Me.lUpdate.Name = "lUpdate"
        Me.lUpdate.Size = New System.Drawing.Size(220, 40)
        Me.lUpdate.TabIndex = 0
        Me.lUpdate.Text = "Select a user from the list for the update."
        '
        'p1
        '
        Me.p1.Location = New System.Drawing.Point(8, 18)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(16, 16)
        Me.p1.TabIndex = 1
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'p2
        '
        Me.p2.Location = New System.Drawing.Point(8, 51)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(16, 16)
        Me.p2.TabIndex = 2
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'p3
        '
        Me.p3.Location = New System.Drawing.Point(8, 84)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(16, 16)
        Me.p3.TabIndex = 3
        Me.p3.TabStop = False
        Me.p3.Visible = False
        '
        'p4
        '
        Me.p4.Location = New System.Drawing.Point(8, 117)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(16, 16)
        Me.p4.TabIndex = 4
        Me.p4.TabStop = False
        Me.p4.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(8, 150)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.TabIndex = 5
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        '
        'user
        '
        Me.user.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.user.Location = New System.Drawing.Point(30, 15)
        Me.user.Name = "user"
        Me.user.Size = New System.Drawing.Size(200, 23)
        Me.user.TabIndex = 6
        Me.user.Visible = False
        '
        'phone
        '
        Me.phone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.phone.Location = New System.Drawing.Point(30, 48)
        Me.phone.Name = "phone"
        Me.phone.Size = New System.Drawing.Size(200, 23)
        Me.phone.TabIndex = 7
        Me.phone.Visible = False
        '
        'email
        '
        Me.email.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.email.Location = New System.Drawing.Point(30, 81)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(200, 23)
        Me.email.TabIndex = 8
        Me.email.Visible = False
        '
        'adress
        '
        Me.adress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adress.Location = New System.Drawing.Point(30, 114)
        Me.adress.Name = "adress"
        Me.adress.Size = New System.Drawing.Size(200, 23)
        Me.adress.TabIndex = 9
        Me.adress.Visible = False
        '
        'cat
        '
        Me.cat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cat.FormattingEnabled = True
        Me.cat.Location = New System.Drawing.Point(30, 147)
        Me.cat.Name = "cat"
        Me.cat.Size = New System.Drawing.Size(200, 23)
        Me.cat.TabIndex = 10
        Me.cat.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(80, 185)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 45)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Update"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 539)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1013, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.IsLink = True
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(300, 17)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 561)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iContacts"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.p1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents bdelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents uCat As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents phone As System.Windows.Forms.TextBox
    Friend WithEvents adress As System.Windows.Forms.TextBox
    Friend WithEvents user As System.Windows.Forms.TextBox
    Friend WithEvents ımageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents aemail As System.Windows.Forms.TextBox
    Friend WithEvents aphone As System.Windows.Forms.TextBox
    Friend WithEvents aadress As System.Windows.Forms.TextBox
    Friend WithEvents auser As System.Windows.Forms.TextBox
    Friend WithEvents lUpdate As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bUser As System.Windows.Forms.ToolStripButton
    Friend WithEvents bMeet As System.Windows.Forms.ToolStripButton
    Friend WithEvents lMeet As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lVeri As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutİContactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeetingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aup As System.Windows.Forms.ToolStripButton
    Friend WithEvents uSearch As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents İContactsUpdaterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ımageList2 As System.Windows.Forms.ImageList
    Friend WithEvents tAR As System.Windows.Forms.ListView
End Class
