Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.groupBoxContributor = New System.Windows.Forms.GroupBox
        Me.MonthCalendar3 = New System.Windows.Forms.MonthCalendar
        Me.btnSpousesbirthday = New System.Windows.Forms.Button
        Me.datecombo2 = New System.Windows.Forms.ComboBox
        Me.spousesbirthday = New System.Windows.Forms.Label
        Me.Viewer1 = New PictureViewer.Viewer
        Me.spouseNameTextBox = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.birthdateButton = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.regButton = New System.Windows.Forms.Button
        Me.buttonPic = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.midItxtbox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.mrtxtbox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.phoneTxtBox = New System.Windows.Forms.TextBox
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.dateCombo = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.zipTxtBox = New System.Windows.Forms.TextBox
        Me.stateTxtBox = New System.Windows.Forms.TextBox
        Me.ssNumber = New System.Windows.Forms.Label
        Me.comments = New System.Windows.Forms.Label
        Me.email = New System.Windows.Forms.Label
        Me.city = New System.Windows.Forms.Label
        Me.address = New System.Windows.Forms.Label
        Me.family = New System.Windows.Forms.Label
        Me.lastName = New System.Windows.Forms.Label
        Me.firstName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.commentsTxtBox = New System.Windows.Forms.TextBox
        Me.ssNumberTxtBox = New System.Windows.Forms.TextBox
        Me.emailTxtBox = New System.Windows.Forms.TextBox
        Me.cityTxtBox = New System.Windows.Forms.TextBox
        Me.addressTxtBox = New System.Windows.Forms.TextBox
        Me.familyTxtBox = New System.Windows.Forms.TextBox
        Me.lastNameTxtBox = New System.Windows.Forms.TextBox
        Me.firstNameTxtBox = New System.Windows.Forms.TextBox
        Me.memberNoTxtBox = New System.Windows.Forms.TextBox
        Me.groupBoxNavigate = New System.Windows.Forms.GroupBox
        Me.conList = New System.Windows.Forms.ComboBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.groupBoxAdd = New System.Windows.Forms.GroupBox
        Me.buttonFind = New System.Windows.Forms.Button
        Me.buttonExit = New System.Windows.Forms.Button
        Me.buttonCancel = New System.Windows.Forms.Button
        Me.buttonDelete = New System.Windows.Forms.Button
        Me.buttonUpdate = New System.Windows.Forms.Button
        Me.buttonNew = New System.Windows.Forms.Button
        Me.buttonAdd = New System.Windows.Forms.Button
        Me.RegLabel = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.yearCombo = New System.Windows.Forms.ComboBox
        Me.sundayCombo = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.totallabel = New System.Windows.Forms.Label
        Me.otherlabel = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.frqlabel = New System.Windows.Forms.Label
        Me.tqlabel = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.sqlabel = New System.Windows.Forms.Label
        Me.fqlabel = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button17 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.membersList = New System.Windows.Forms.ComboBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DataGrid2 = New System.Windows.Forms.DataGrid
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnUpdateOtherContributions = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtchkother = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.conDateCombo = New System.Windows.Forms.ComboBox
        Me.otherCombo = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Button18 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.endYearText = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.yearEndCombo = New System.Windows.Forms.ComboBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lblWithdrawlsthisyearVal = New System.Windows.Forms.Label
        Me.lblDepositsthisyearVal = New System.Windows.Forms.Label
        Me.lblWithdrawlsthismonthVal = New System.Windows.Forms.Label
        Me.lblDepositsthismonthVal = New System.Windows.Forms.Label
        Me.lblCheckbookBalanceVal = New System.Windows.Forms.Label
        Me.lblWithdrawlsthisyear = New System.Windows.Forms.Label
        Me.lblDepositsthisyear = New System.Windows.Forms.Label
        Me.lblWithdrawlsthismonth = New System.Windows.Forms.Label
        Me.lblDepositsthismonth = New System.Windows.Forms.Label
        Me.lblCheckbookBalance = New System.Windows.Forms.Label
        Me.cmdCheckbook = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuOrgInfo = New System.Windows.Forms.MenuItem
        Me.mnuWriteFormLetter = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar
        Me.PrintPreviewDialog11 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument11 = New System.Drawing.Printing.PrintDocument
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.ReportsDS1 = New ReportsDS
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.groupBoxContributor.SuspendLayout()
        Me.groupBoxNavigate.SuspendLayout()
        Me.groupBoxAdd.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportsDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(801, 577)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.groupBoxContributor)
        Me.TabPage1.Controls.Add(Me.groupBoxNavigate)
        Me.TabPage1.Controls.Add(Me.groupBoxAdd)
        Me.TabPage1.Controls.Add(Me.RegLabel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(793, 551)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Contributor Info"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(304, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(408, 64)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Contribution Keeper"
        '
        'groupBoxContributor
        '
        Me.groupBoxContributor.Controls.Add(Me.MonthCalendar3)
        Me.groupBoxContributor.Controls.Add(Me.btnSpousesbirthday)
        Me.groupBoxContributor.Controls.Add(Me.datecombo2)
        Me.groupBoxContributor.Controls.Add(Me.spousesbirthday)
        Me.groupBoxContributor.Controls.Add(Me.Viewer1)
        Me.groupBoxContributor.Controls.Add(Me.spouseNameTextBox)
        Me.groupBoxContributor.Controls.Add(Me.Label33)
        Me.groupBoxContributor.Controls.Add(Me.birthdateButton)
        Me.groupBoxContributor.Controls.Add(Me.LinkLabel1)
        Me.groupBoxContributor.Controls.Add(Me.regButton)
        Me.groupBoxContributor.Controls.Add(Me.buttonPic)
        Me.groupBoxContributor.Controls.Add(Me.Label7)
        Me.groupBoxContributor.Controls.Add(Me.midItxtbox)
        Me.groupBoxContributor.Controls.Add(Me.Label6)
        Me.groupBoxContributor.Controls.Add(Me.Label5)
        Me.groupBoxContributor.Controls.Add(Me.mrtxtbox)
        Me.groupBoxContributor.Controls.Add(Me.Label4)
        Me.groupBoxContributor.Controls.Add(Me.phoneTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.MonthCalendar1)
        Me.groupBoxContributor.Controls.Add(Me.dateCombo)
        Me.groupBoxContributor.Controls.Add(Me.Label3)
        Me.groupBoxContributor.Controls.Add(Me.Label2)
        Me.groupBoxContributor.Controls.Add(Me.zipTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.stateTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.ssNumber)
        Me.groupBoxContributor.Controls.Add(Me.comments)
        Me.groupBoxContributor.Controls.Add(Me.email)
        Me.groupBoxContributor.Controls.Add(Me.city)
        Me.groupBoxContributor.Controls.Add(Me.address)
        Me.groupBoxContributor.Controls.Add(Me.family)
        Me.groupBoxContributor.Controls.Add(Me.lastName)
        Me.groupBoxContributor.Controls.Add(Me.firstName)
        Me.groupBoxContributor.Controls.Add(Me.Label1)
        Me.groupBoxContributor.Controls.Add(Me.commentsTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.ssNumberTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.emailTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.cityTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.addressTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.familyTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.lastNameTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.firstNameTxtBox)
        Me.groupBoxContributor.Controls.Add(Me.memberNoTxtBox)
        Me.groupBoxContributor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.groupBoxContributor.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.groupBoxContributor.Location = New System.Drawing.Point(8, 96)
        Me.groupBoxContributor.Name = "groupBoxContributor"
        Me.groupBoxContributor.Size = New System.Drawing.Size(784, 288)
        Me.groupBoxContributor.TabIndex = 1
        Me.groupBoxContributor.TabStop = False
        Me.groupBoxContributor.Text = "Contributor"
        '
        'MonthCalendar3
        '
        Me.MonthCalendar3.Location = New System.Drawing.Point(318, 110)
        Me.MonthCalendar3.Name = "MonthCalendar3"
        Me.MonthCalendar3.TabIndex = 48
        '
        'btnSpousesbirthday
        '
        Me.btnSpousesbirthday.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSpousesbirthday.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSpousesbirthday.Location = New System.Drawing.Point(318, 110)
        Me.btnSpousesbirthday.Name = "btnSpousesbirthday"
        Me.btnSpousesbirthday.Size = New System.Drawing.Size(75, 23)
        Me.btnSpousesbirthday.TabIndex = 47
        Me.btnSpousesbirthday.Text = "Date"
        Me.ToolTip1.SetToolTip(Me.btnSpousesbirthday, "Select Date Of Birth")
        '
        'datecombo2
        '
        Me.datecombo2.Location = New System.Drawing.Point(318, 112)
        Me.datecombo2.Name = "datecombo2"
        Me.datecombo2.Size = New System.Drawing.Size(121, 21)
        Me.datecombo2.TabIndex = 46
        '
        'spousesbirthday
        '
        Me.spousesbirthday.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spousesbirthday.Location = New System.Drawing.Point(213, 115)
        Me.spousesbirthday.Name = "spousesbirthday"
        Me.spousesbirthday.Size = New System.Drawing.Size(99, 14)
        Me.spousesbirthday.TabIndex = 44
        Me.spousesbirthday.Text = "Spouses Birthday"
        '
        'Viewer1
        '
        Me.Viewer1.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer1.Image = Nothing
        Me.Viewer1.ImageSizeMode = PictureViewer.SizeMode.Fit
        Me.Viewer1.Location = New System.Drawing.Point(560, 72)
        Me.Viewer1.Name = "Viewer1"
        Me.Viewer1.Size = New System.Drawing.Size(208, 184)
        Me.Viewer1.TabIndex = 43
        '
        'spouseNameTextBox
        '
        Me.spouseNameTextBox.Location = New System.Drawing.Point(80, 112)
        Me.spouseNameTextBox.MaxLength = 75
        Me.spouseNameTextBox.Name = "spouseNameTextBox"
        Me.spouseNameTextBox.Size = New System.Drawing.Size(120, 20)
        Me.spouseNameTextBox.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(10, 115)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 16)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "Spouse"
        '
        'birthdateButton
        '
        Me.birthdateButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.birthdateButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.birthdateButton.Location = New System.Drawing.Point(288, 62)
        Me.birthdateButton.Name = "birthdateButton"
        Me.birthdateButton.Size = New System.Drawing.Size(75, 23)
        Me.birthdateButton.TabIndex = 40
        Me.birthdateButton.Text = "Date"
        Me.ToolTip1.SetToolTip(Me.birthdateButton, "Select Date Of Birth")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(256, 234)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(64, 16)
        Me.LinkLabel1.TabIndex = 39
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Send Email"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "Send Email To This Contributor")
        '
        'regButton
        '
        Me.regButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.regButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.regButton.Location = New System.Drawing.Point(568, 16)
        Me.regButton.Name = "regButton"
        Me.regButton.Size = New System.Drawing.Size(64, 24)
        Me.regButton.TabIndex = 38
        Me.regButton.Text = "Register"
        Me.ToolTip1.SetToolTip(Me.regButton, "Register Contribution Keeper")
        '
        'buttonPic
        '
        Me.buttonPic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonPic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonPic.Location = New System.Drawing.Point(728, 16)
        Me.buttonPic.Name = "buttonPic"
        Me.buttonPic.Size = New System.Drawing.Size(48, 23)
        Me.buttonPic.TabIndex = 35
        Me.buttonPic.Text = "Pic"
        Me.ToolTip1.SetToolTip(Me.buttonPic, "Add Photo To This Record")
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(226, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Birthday"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'midItxtbox
        '
        Me.midItxtbox.Location = New System.Drawing.Point(264, 40)
        Me.midItxtbox.MaxLength = 25
        Me.midItxtbox.Name = "midItxtbox"
        Me.midItxtbox.Size = New System.Drawing.Size(40, 20)
        Me.midItxtbox.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(208, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 23)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Middle I"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(208, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Mr./Mrs."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mrtxtbox
        '
        Me.mrtxtbox.Location = New System.Drawing.Point(256, 16)
        Me.mrtxtbox.MaxLength = 10
        Me.mrtxtbox.Name = "mrtxtbox"
        Me.mrtxtbox.Size = New System.Drawing.Size(56, 20)
        Me.mrtxtbox.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(192, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Phone"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'phoneTxtBox
        '
        Me.phoneTxtBox.Location = New System.Drawing.Point(240, 208)
        Me.phoneTxtBox.MaxLength = 15
        Me.phoneTxtBox.Name = "phoneTxtBox"
        Me.phoneTxtBox.Size = New System.Drawing.Size(100, 20)
        Me.phoneTxtBox.TabIndex = 12
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(306, 62)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 28
        '
        'dateCombo
        '
        Me.dateCombo.Location = New System.Drawing.Point(299, 63)
        Me.dateCombo.Name = "dateCombo"
        Me.dateCombo.Size = New System.Drawing.Size(121, 21)
        Me.dateCombo.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(208, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Zip"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "State"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'zipTxtBox
        '
        Me.zipTxtBox.Location = New System.Drawing.Point(238, 184)
        Me.zipTxtBox.MaxLength = 12
        Me.zipTxtBox.Name = "zipTxtBox"
        Me.zipTxtBox.Size = New System.Drawing.Size(104, 20)
        Me.zipTxtBox.TabIndex = 10
        '
        'stateTxtBox
        '
        Me.stateTxtBox.Location = New System.Drawing.Point(80, 184)
        Me.stateTxtBox.MaxLength = 20
        Me.stateTxtBox.Name = "stateTxtBox"
        Me.stateTxtBox.Size = New System.Drawing.Size(104, 20)
        Me.stateTxtBox.TabIndex = 9
        '
        'ssNumber
        '
        Me.ssNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ssNumber.Location = New System.Drawing.Point(9, 210)
        Me.ssNumber.Name = "ssNumber"
        Me.ssNumber.Size = New System.Drawing.Size(64, 16)
        Me.ssNumber.TabIndex = 17
        Me.ssNumber.Text = "SS Number"
        '
        'comments
        '
        Me.comments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comments.Location = New System.Drawing.Point(9, 258)
        Me.comments.Name = "comments"
        Me.comments.Size = New System.Drawing.Size(64, 16)
        Me.comments.TabIndex = 16
        Me.comments.Text = "Comments"
        '
        'email
        '
        Me.email.ForeColor = System.Drawing.SystemColors.ControlText
        Me.email.Location = New System.Drawing.Point(10, 234)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(40, 16)
        Me.email.TabIndex = 15
        Me.email.Text = "Email"
        '
        'city
        '
        Me.city.ForeColor = System.Drawing.SystemColors.ControlText
        Me.city.Location = New System.Drawing.Point(10, 162)
        Me.city.Name = "city"
        Me.city.Size = New System.Drawing.Size(24, 16)
        Me.city.TabIndex = 14
        Me.city.Text = "City"
        '
        'address
        '
        Me.address.ForeColor = System.Drawing.SystemColors.ControlText
        Me.address.Location = New System.Drawing.Point(9, 138)
        Me.address.Name = "address"
        Me.address.Size = New System.Drawing.Size(48, 16)
        Me.address.TabIndex = 13
        Me.address.Text = "Address"
        '
        'family
        '
        Me.family.ForeColor = System.Drawing.SystemColors.ControlText
        Me.family.Location = New System.Drawing.Point(11, 90)
        Me.family.Name = "family"
        Me.family.Size = New System.Drawing.Size(40, 17)
        Me.family.TabIndex = 12
        Me.family.Text = "Family"
        '
        'lastName
        '
        Me.lastName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lastName.Location = New System.Drawing.Point(10, 66)
        Me.lastName.Name = "lastName"
        Me.lastName.Size = New System.Drawing.Size(64, 17)
        Me.lastName.TabIndex = 11
        Me.lastName.Text = "Last Name"
        '
        'firstName
        '
        Me.firstName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.firstName.Location = New System.Drawing.Point(9, 42)
        Me.firstName.Name = "firstName"
        Me.firstName.Size = New System.Drawing.Size(61, 17)
        Me.firstName.TabIndex = 10
        Me.firstName.Text = "First Name"
        Me.firstName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Member#"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'commentsTxtBox
        '
        Me.commentsTxtBox.Location = New System.Drawing.Point(80, 256)
        Me.commentsTxtBox.MaxLength = 255
        Me.commentsTxtBox.Name = "commentsTxtBox"
        Me.commentsTxtBox.Size = New System.Drawing.Size(264, 20)
        Me.commentsTxtBox.TabIndex = 14
        '
        'ssNumberTxtBox
        '
        Me.ssNumberTxtBox.Location = New System.Drawing.Point(80, 208)
        Me.ssNumberTxtBox.MaxLength = 25
        Me.ssNumberTxtBox.Name = "ssNumberTxtBox"
        Me.ssNumberTxtBox.Size = New System.Drawing.Size(100, 20)
        Me.ssNumberTxtBox.TabIndex = 11
        '
        'emailTxtBox
        '
        Me.emailTxtBox.Location = New System.Drawing.Point(80, 232)
        Me.emailTxtBox.MaxLength = 75
        Me.emailTxtBox.Name = "emailTxtBox"
        Me.emailTxtBox.Size = New System.Drawing.Size(160, 20)
        Me.emailTxtBox.TabIndex = 13
        '
        'cityTxtBox
        '
        Me.cityTxtBox.Location = New System.Drawing.Point(80, 159)
        Me.cityTxtBox.MaxLength = 65
        Me.cityTxtBox.Name = "cityTxtBox"
        Me.cityTxtBox.Size = New System.Drawing.Size(120, 20)
        Me.cityTxtBox.TabIndex = 8
        '
        'addressTxtBox
        '
        Me.addressTxtBox.Location = New System.Drawing.Point(80, 135)
        Me.addressTxtBox.MaxLength = 125
        Me.addressTxtBox.Name = "addressTxtBox"
        Me.addressTxtBox.Size = New System.Drawing.Size(256, 20)
        Me.addressTxtBox.TabIndex = 7
        '
        'familyTxtBox
        '
        Me.familyTxtBox.Location = New System.Drawing.Point(80, 88)
        Me.familyTxtBox.MaxLength = 255
        Me.familyTxtBox.Name = "familyTxtBox"
        Me.familyTxtBox.Size = New System.Drawing.Size(160, 20)
        Me.familyTxtBox.TabIndex = 5
        '
        'lastNameTxtBox
        '
        Me.lastNameTxtBox.Location = New System.Drawing.Point(80, 64)
        Me.lastNameTxtBox.MaxLength = 25
        Me.lastNameTxtBox.Name = "lastNameTxtBox"
        Me.lastNameTxtBox.Size = New System.Drawing.Size(120, 20)
        Me.lastNameTxtBox.TabIndex = 4
        '
        'firstNameTxtBox
        '
        Me.firstNameTxtBox.Location = New System.Drawing.Point(80, 40)
        Me.firstNameTxtBox.MaxLength = 75
        Me.firstNameTxtBox.Name = "firstNameTxtBox"
        Me.firstNameTxtBox.Size = New System.Drawing.Size(100, 20)
        Me.firstNameTxtBox.TabIndex = 2
        '
        'memberNoTxtBox
        '
        Me.memberNoTxtBox.Location = New System.Drawing.Point(80, 16)
        Me.memberNoTxtBox.MaxLength = 6
        Me.memberNoTxtBox.Name = "memberNoTxtBox"
        Me.memberNoTxtBox.Size = New System.Drawing.Size(100, 20)
        Me.memberNoTxtBox.TabIndex = 0
        '
        'groupBoxNavigate
        '
        Me.groupBoxNavigate.Controls.Add(Me.conList)
        Me.groupBoxNavigate.Controls.Add(Me.Button4)
        Me.groupBoxNavigate.Controls.Add(Me.Button3)
        Me.groupBoxNavigate.Controls.Add(Me.Button2)
        Me.groupBoxNavigate.Controls.Add(Me.Button1)
        Me.groupBoxNavigate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.groupBoxNavigate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.groupBoxNavigate.Location = New System.Drawing.Point(8, 8)
        Me.groupBoxNavigate.Name = "groupBoxNavigate"
        Me.groupBoxNavigate.Size = New System.Drawing.Size(200, 80)
        Me.groupBoxNavigate.TabIndex = 0
        Me.groupBoxNavigate.TabStop = False
        Me.groupBoxNavigate.Text = "Navigate"
        '
        'conList
        '
        Me.conList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.conList.Location = New System.Drawing.Point(40, 48)
        Me.conList.Name = "conList"
        Me.conList.Size = New System.Drawing.Size(121, 21)
        Me.conList.TabIndex = 4
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(56, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "<"
        Me.ToolTip1.SetToolTip(Me.Button4, "Previous Record")
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(16, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "|<"
        Me.ToolTip1.SetToolTip(Me.Button3, "Get First Record")
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(120, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = ">"
        Me.ToolTip1.SetToolTip(Me.Button2, "Next Record")
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(160, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = ">|"
        Me.ToolTip1.SetToolTip(Me.Button1, "Get Last Record")
        '
        'groupBoxAdd
        '
        Me.groupBoxAdd.Controls.Add(Me.buttonFind)
        Me.groupBoxAdd.Controls.Add(Me.buttonExit)
        Me.groupBoxAdd.Controls.Add(Me.buttonCancel)
        Me.groupBoxAdd.Controls.Add(Me.buttonDelete)
        Me.groupBoxAdd.Controls.Add(Me.buttonUpdate)
        Me.groupBoxAdd.Controls.Add(Me.buttonNew)
        Me.groupBoxAdd.Controls.Add(Me.buttonAdd)
        Me.groupBoxAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.groupBoxAdd.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.groupBoxAdd.Location = New System.Drawing.Point(8, 384)
        Me.groupBoxAdd.Name = "groupBoxAdd"
        Me.groupBoxAdd.Size = New System.Drawing.Size(784, 48)
        Me.groupBoxAdd.TabIndex = 2
        Me.groupBoxAdd.TabStop = False
        Me.groupBoxAdd.Text = "Add / Edit Contributor"
        '
        'buttonFind
        '
        Me.buttonFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonFind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonFind.Location = New System.Drawing.Point(216, 19)
        Me.buttonFind.Name = "buttonFind"
        Me.buttonFind.Size = New System.Drawing.Size(75, 23)
        Me.buttonFind.TabIndex = 17
        Me.buttonFind.Text = "Find Member"
        Me.ToolTip1.SetToolTip(Me.buttonFind, "Delete This Record")
        '
        'buttonExit
        '
        Me.buttonExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonExit.Location = New System.Drawing.Point(656, 16)
        Me.buttonExit.Name = "buttonExit"
        Me.buttonExit.Size = New System.Drawing.Size(75, 23)
        Me.buttonExit.TabIndex = 5
        Me.buttonExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.buttonExit, "Quit Contribution Keeper")
        '
        'buttonCancel
        '
        Me.buttonCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonCancel.Location = New System.Drawing.Point(576, 16)
        Me.buttonCancel.Name = "buttonCancel"
        Me.buttonCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttonCancel.TabIndex = 16
        Me.buttonCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.buttonCancel, "Cancel")
        '
        'buttonDelete
        '
        Me.buttonDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonDelete.Location = New System.Drawing.Point(399, 18)
        Me.buttonDelete.Name = "buttonDelete"
        Me.buttonDelete.Size = New System.Drawing.Size(75, 23)
        Me.buttonDelete.TabIndex = 3
        Me.buttonDelete.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.buttonDelete, "Delete This Record")
        '
        'buttonUpdate
        '
        Me.buttonUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonUpdate.Location = New System.Drawing.Point(308, 19)
        Me.buttonUpdate.Name = "buttonUpdate"
        Me.buttonUpdate.Size = New System.Drawing.Size(75, 23)
        Me.buttonUpdate.TabIndex = 2
        Me.buttonUpdate.Text = "Update"
        Me.ToolTip1.SetToolTip(Me.buttonUpdate, "Update This Record")
        '
        'buttonNew
        '
        Me.buttonNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonNew.Location = New System.Drawing.Point(126, 19)
        Me.buttonNew.Name = "buttonNew"
        Me.buttonNew.Size = New System.Drawing.Size(75, 23)
        Me.buttonNew.TabIndex = 1
        Me.buttonNew.Text = "New"
        Me.ToolTip1.SetToolTip(Me.buttonNew, "New - Clear All Textboxes To Add New")
        '
        'buttonAdd
        '
        Me.buttonAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttonAdd.Location = New System.Drawing.Point(30, 19)
        Me.buttonAdd.Name = "buttonAdd"
        Me.buttonAdd.Size = New System.Drawing.Size(75, 23)
        Me.buttonAdd.TabIndex = 15
        Me.buttonAdd.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.buttonAdd, "Save This Info")
        '
        'RegLabel
        '
        Me.RegLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RegLabel.Location = New System.Drawing.Point(352, 80)
        Me.RegLabel.Name = "RegLabel"
        Me.RegLabel.Size = New System.Drawing.Size(288, 16)
        Me.RegLabel.TabIndex = 37
        Me.RegLabel.Text = "You are using an unregistered Version"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.totallabel)
        Me.TabPage2.Controls.Add(Me.otherlabel)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.frqlabel)
        Me.TabPage2.Controls.Add(Me.tqlabel)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.sqlabel)
        Me.TabPage2.Controls.Add(Me.fqlabel)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Button17)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Button18)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(793, 551)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Contributions"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox1)
        Me.GroupBox10.Controls.Add(Me.TextBox2)
        Me.GroupBox10.Controls.Add(Me.Button5)
        Me.GroupBox10.Controls.Add(Me.yearCombo)
        Me.GroupBox10.Controls.Add(Me.sundayCombo)
        Me.GroupBox10.Controls.Add(Me.Label10)
        Me.GroupBox10.Controls.Add(Me.Label9)
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox10.Location = New System.Drawing.Point(592, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(200, 160)
        Me.GroupBox10.TabIndex = 20
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Add/Edit Weekly Contribution"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(80, 24)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(80, 48)
        Me.TextBox2.MaxLength = 15
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 1
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(80, 128)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(104, 23)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Save As Weekly"
        Me.ToolTip1.SetToolTip(Me.Button5, "Save Weekly Contribution")
        '
        'yearCombo
        '
        Me.yearCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.yearCombo.Location = New System.Drawing.Point(80, 96)
        Me.yearCombo.Name = "yearCombo"
        Me.yearCombo.Size = New System.Drawing.Size(104, 21)
        Me.yearCombo.TabIndex = 5
        '
        'sundayCombo
        '
        Me.sundayCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sundayCombo.Items.AddRange(New Object() {"Jan 1st Sun", "Jan 2nd Sun", "Jan 3rd Sun", "Jan 4th Sun", "Jan 5th Sun", "Feb 1st Sun", "Feb 2nd Sun", "Feb 3rd Sun", "Feb 4th Sun", "Feb 5th Sun", "Mar 1st Sun", "Mar 2nd Sun", "Mar 3rd Sun", "Mar 4th Sun", "Mar 5th Sun", "Apr 1st Sun", "Apr 2nd Sun", "Apr 3rd Sun", "Apr 4th Sun", "Apr 5th Sun", "May 1st Sun", "May 2nd Sun", "May 3rd Sun", "May 4th Sun", "May 5th Sun", "Jun 1st Sun", "Jun 2nd Sun", "Jun 3rd Sun", "Jun 4th Sun", "Jun 5th Sun", "Jul 1st Sun", "Jul 2nd Sun", "Jul 3rd Sun", "Jul 4th Sun", "Jul 5th Sun", "Aug 1st Sun", "Aug 2nd Sun", "Aug 3rd Sun", "Aug 4th Sun", "Aug 5th Sun", "Sep 1st Sun", "Sep 2nd Sun", "Sep 3rd Sun", "Sep 4th Sun", "Sep 5th Sun", "Oct 1st Sun", "Oct 2nd Sun", "Oct 3rd Sun", "Oct 4th Sun", "Oct 5th Sun", "Nov 1st Sun", "Nov 2nd Sun", "Nov 3rd Sun", "Nov 4th Sun", "Nov 5th Sun", "Dec 1st Sun", "Dec 2nd Sun", "Dec 3rd Sun", "Dec 4th Sun", "Dec 5th Sun"})
        Me.sundayCombo.Location = New System.Drawing.Point(80, 72)
        Me.sundayCombo.Name = "sundayCombo"
        Me.sundayCombo.Size = New System.Drawing.Size(104, 21)
        Me.sundayCombo.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Check #"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 23)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Amount $"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totallabel
        '
        Me.totallabel.Location = New System.Drawing.Point(480, 440)
        Me.totallabel.Name = "totallabel"
        Me.totallabel.Size = New System.Drawing.Size(80, 16)
        Me.totallabel.TabIndex = 19
        Me.totallabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'otherlabel
        '
        Me.otherlabel.Location = New System.Drawing.Point(480, 416)
        Me.otherlabel.Name = "otherlabel"
        Me.otherlabel.Size = New System.Drawing.Size(80, 16)
        Me.otherlabel.TabIndex = 18
        Me.otherlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(408, 440)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 16)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "Total"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(408, 416)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 16)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Other"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frqlabel
        '
        Me.frqlabel.Location = New System.Drawing.Point(328, 440)
        Me.frqlabel.Name = "frqlabel"
        Me.frqlabel.Size = New System.Drawing.Size(96, 16)
        Me.frqlabel.TabIndex = 15
        Me.frqlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tqlabel
        '
        Me.tqlabel.Location = New System.Drawing.Point(328, 416)
        Me.tqlabel.Name = "tqlabel"
        Me.tqlabel.Size = New System.Drawing.Size(96, 16)
        Me.tqlabel.TabIndex = 14
        Me.tqlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(208, 440)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 16)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "4th Quarter [Wkly]"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(208, 416)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 16)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "3rd Quarter [Wkly]"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sqlabel
        '
        Me.sqlabel.Location = New System.Drawing.Point(120, 440)
        Me.sqlabel.Name = "sqlabel"
        Me.sqlabel.Size = New System.Drawing.Size(72, 16)
        Me.sqlabel.TabIndex = 11
        Me.sqlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fqlabel
        '
        Me.fqlabel.Location = New System.Drawing.Point(120, 416)
        Me.fqlabel.Name = "fqlabel"
        Me.fqlabel.Size = New System.Drawing.Size(72, 16)
        Me.fqlabel.TabIndex = 10
        Me.fqlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 440)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 16)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "2nd Quarter (Wkly)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 416)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 16)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "1st Quarter (Wkly)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button17.Location = New System.Drawing.Point(712, 453)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 22)
        Me.Button17.TabIndex = 7
        Me.Button17.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.Button17, "Quit Contribution Keeper")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.membersList)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox4.Location = New System.Drawing.Point(592, 367)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 80)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Navigate Records"
        '
        'membersList
        '
        Me.membersList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.membersList.Location = New System.Drawing.Point(40, 48)
        Me.membersList.Name = "membersList"
        Me.membersList.Size = New System.Drawing.Size(152, 21)
        Me.membersList.TabIndex = 9
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button7.Location = New System.Drawing.Point(64, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "<"
        Me.ToolTip1.SetToolTip(Me.Button7, "Previous Record")
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button8.Location = New System.Drawing.Point(16, 16)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "|<"
        Me.ToolTip1.SetToolTip(Me.Button8, "Get First Record")
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button9.Location = New System.Drawing.Point(120, 16)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 24)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = ">"
        Me.ToolTip1.SetToolTip(Me.Button9, "Next Record")
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button10.Location = New System.Drawing.Point(168, 16)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 24)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = ">|"
        Me.ToolTip1.SetToolTip(Me.Button10, "Get Last Record")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DataGrid2)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Location = New System.Drawing.Point(16, 240)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(544, 168)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Other Contributions"
        '
        'DataGrid2
        '
        Me.DataGrid2.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(12, 24)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.ParentRowsBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGrid2.ReadOnly = True
        Me.DataGrid2.Size = New System.Drawing.Size(524, 128)
        Me.DataGrid2.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnUpdateOtherContributions)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtchkother)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.conDateCombo)
        Me.GroupBox2.Controls.Add(Me.otherCombo)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(592, 199)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 162)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add/Edit Other Contributions"
        '
        'btnUpdateOtherContributions
        '
        Me.btnUpdateOtherContributions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUpdateOtherContributions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUpdateOtherContributions.Location = New System.Drawing.Point(11, 132)
        Me.btnUpdateOtherContributions.Name = "btnUpdateOtherContributions"
        Me.btnUpdateOtherContributions.Size = New System.Drawing.Size(72, 24)
        Me.btnUpdateOtherContributions.TabIndex = 17
        Me.btnUpdateOtherContributions.Text = "Update"
        Me.ToolTip1.SetToolTip(Me.btnUpdateOtherContributions, "Save Other Contribution")
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(18, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 23)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Check #"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtchkother
        '
        Me.txtchkother.Location = New System.Drawing.Point(80, 56)
        Me.txtchkother.MaxLength = 15
        Me.txtchkother.Name = "txtchkother"
        Me.txtchkother.Size = New System.Drawing.Size(104, 20)
        Me.txtchkother.TabIndex = 15
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(16, 105)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 16)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Date"
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.SystemColors.MenuText
        Me.Label29.Location = New System.Drawing.Point(16, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 16)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Amount $"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(80, 32)
        Me.TextBox3.MaxLength = 50
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(104, 20)
        Me.TextBox3.TabIndex = 12
        '
        'conDateCombo
        '
        Me.conDateCombo.Location = New System.Drawing.Point(56, 105)
        Me.conDateCombo.Name = "conDateCombo"
        Me.conDateCombo.Size = New System.Drawing.Size(128, 21)
        Me.conDateCombo.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.conDateCombo, "Select Date")
        '
        'otherCombo
        '
        Me.otherCombo.Location = New System.Drawing.Point(56, 79)
        Me.otherCombo.MaxLength = 125
        Me.otherCombo.Name = "otherCombo"
        Me.otherCombo.Size = New System.Drawing.Size(128, 21)
        Me.otherCombo.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.otherCombo, "Contribution Type Name")
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 81)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Type"
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Location = New System.Drawing.Point(90, 132)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(104, 24)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "Save Other"
        Me.ToolTip1.SetToolTip(Me.Button6, "Save Other Contribution")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGrid1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 200)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Weekly Contributions"
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(12, 24)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ParentRowsBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(524, 168)
        Me.DataGrid1.TabIndex = 2
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button18.Location = New System.Drawing.Point(632, 169)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(120, 24)
        Me.Button18.TabIndex = 20
        Me.Button18.Text = "Delete A Contribution"
        Me.ToolTip1.SetToolTip(Me.Button18, "Delete 'Weekly' or 'Other' Contribution")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.endYearText)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(793, 551)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Reports"
        '
        'endYearText
        '
        Me.endYearText.Location = New System.Drawing.Point(504, 360)
        Me.endYearText.Name = "endYearText"
        Me.endYearText.Size = New System.Drawing.Size(112, 20)
        Me.endYearText.TabIndex = 5
        Me.endYearText.Text = "TextBox3"
        Me.endYearText.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.Label17)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox8.Location = New System.Drawing.Point(360, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(424, 232)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Stats"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(32, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(168, 16)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "This Month , Dollars -("
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(208, 152)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(184, 16)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Label22"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(208, 176)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(184, 16)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Label21"
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(208, 128)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(184, 16)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Label19"
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(208, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(192, 16)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Label18"
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(208, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(192, 16)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Label17"
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(208, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(192, 16)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Label16"
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(32, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 16)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Monthly Average for Year"
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(32, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 16)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Total Contributions for Year"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(32, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 16)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Percentage of Members Giving"
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(32, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Members Giving This Year"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(32, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Total Members"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button19)
        Me.GroupBox7.Controls.Add(Me.Button16)
        Me.GroupBox7.Controls.Add(Me.Button15)
        Me.GroupBox7.Controls.Add(Me.Button14)
        Me.GroupBox7.Controls.Add(Me.Button13)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox7.Location = New System.Drawing.Point(16, 256)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(328, 216)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Reports"
        '
        'Button19
        '
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Location = New System.Drawing.Point(56, 64)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(168, 24)
        Me.Button19.TabIndex = 5
        Me.Button19.Text = "All Contributors - Details"
        Me.ToolTip1.SetToolTip(Me.Button19, "Detailed List of Contributors")
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(56, 160)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(168, 24)
        Me.Button16.TabIndex = 3
        Me.Button16.Text = "This Month Birthdays"
        Me.ToolTip1.SetToolTip(Me.Button16, "Birthdays This Month")
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(56, 128)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(168, 24)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "All Birthdays"
        Me.ToolTip1.SetToolTip(Me.Button15, "Annual Birthday Last")
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(56, 96)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(168, 24)
        Me.Button14.TabIndex = 1
        Me.Button14.Text = "Phone List"
        Me.ToolTip1.SetToolTip(Me.Button14, "Phone List")
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(56, 32)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(168, 24)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "All Contributors"
        Me.ToolTip1.SetToolTip(Me.Button13, "List of Contributors")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.yearEndCombo)
        Me.GroupBox6.Controls.Add(Me.Button12)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox6.Location = New System.Drawing.Point(16, 104)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(328, 136)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Year End Tax Receipts"
        '
        'yearEndCombo
        '
        Me.yearEndCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.yearEndCombo.Location = New System.Drawing.Point(104, 80)
        Me.yearEndCombo.Name = "yearEndCombo"
        Me.yearEndCombo.Size = New System.Drawing.Size(104, 21)
        Me.yearEndCombo.TabIndex = 1
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(72, 40)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(160, 24)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "Year End Report"
        Me.ToolTip1.SetToolTip(Me.Button12, "Preview/Print Year End Contributions Report")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button11)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox5.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(328, 80)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Monthly Financial Report"
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(72, 32)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(184, 24)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "Monthly Financial Report Writer"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.cmdCheckbook)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(793, 551)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Checkbook"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lblWithdrawlsthisyearVal)
        Me.GroupBox9.Controls.Add(Me.lblDepositsthisyearVal)
        Me.GroupBox9.Controls.Add(Me.lblWithdrawlsthismonthVal)
        Me.GroupBox9.Controls.Add(Me.lblDepositsthismonthVal)
        Me.GroupBox9.Controls.Add(Me.lblCheckbookBalanceVal)
        Me.GroupBox9.Controls.Add(Me.lblWithdrawlsthisyear)
        Me.GroupBox9.Controls.Add(Me.lblDepositsthisyear)
        Me.GroupBox9.Controls.Add(Me.lblWithdrawlsthismonth)
        Me.GroupBox9.Controls.Add(Me.lblDepositsthismonth)
        Me.GroupBox9.Controls.Add(Me.lblCheckbookBalance)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox9.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(464, 312)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Checkbook"
        '
        'lblWithdrawlsthisyearVal
        '
        Me.lblWithdrawlsthisyearVal.AutoSize = True
        Me.lblWithdrawlsthisyearVal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWithdrawlsthisyearVal.Location = New System.Drawing.Point(200, 264)
        Me.lblWithdrawlsthisyearVal.Name = "lblWithdrawlsthisyearVal"
        Me.lblWithdrawlsthisyearVal.Size = New System.Drawing.Size(101, 13)
        Me.lblWithdrawlsthisyearVal.TabIndex = 9
        Me.lblWithdrawlsthisyearVal.Text = "Withdrawls this year"
        '
        'lblDepositsthisyearVal
        '
        Me.lblDepositsthisyearVal.AutoSize = True
        Me.lblDepositsthisyearVal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDepositsthisyearVal.Location = New System.Drawing.Point(200, 208)
        Me.lblDepositsthisyearVal.Name = "lblDepositsthisyearVal"
        Me.lblDepositsthisyearVal.Size = New System.Drawing.Size(90, 13)
        Me.lblDepositsthisyearVal.TabIndex = 8
        Me.lblDepositsthisyearVal.Text = "Deposits this year"
        '
        'lblWithdrawlsthismonthVal
        '
        Me.lblWithdrawlsthismonthVal.AutoSize = True
        Me.lblWithdrawlsthismonthVal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWithdrawlsthismonthVal.Location = New System.Drawing.Point(200, 152)
        Me.lblWithdrawlsthismonthVal.Name = "lblWithdrawlsthismonthVal"
        Me.lblWithdrawlsthismonthVal.Size = New System.Drawing.Size(110, 13)
        Me.lblWithdrawlsthismonthVal.TabIndex = 7
        Me.lblWithdrawlsthismonthVal.Text = "Withdrawls this month"
        '
        'lblDepositsthismonthVal
        '
        Me.lblDepositsthismonthVal.AutoSize = True
        Me.lblDepositsthismonthVal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDepositsthismonthVal.Location = New System.Drawing.Point(200, 96)
        Me.lblDepositsthismonthVal.Name = "lblDepositsthismonthVal"
        Me.lblDepositsthismonthVal.Size = New System.Drawing.Size(104, 13)
        Me.lblDepositsthismonthVal.TabIndex = 6
        Me.lblDepositsthismonthVal.Text = "Deposits This Month"
        '
        'lblCheckbookBalanceVal
        '
        Me.lblCheckbookBalanceVal.AutoSize = True
        Me.lblCheckbookBalanceVal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCheckbookBalanceVal.Location = New System.Drawing.Point(200, 40)
        Me.lblCheckbookBalanceVal.Name = "lblCheckbookBalanceVal"
        Me.lblCheckbookBalanceVal.Size = New System.Drawing.Size(104, 13)
        Me.lblCheckbookBalanceVal.TabIndex = 5
        Me.lblCheckbookBalanceVal.Text = "Checkbook Balance"
        '
        'lblWithdrawlsthisyear
        '
        Me.lblWithdrawlsthisyear.AutoSize = True
        Me.lblWithdrawlsthisyear.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWithdrawlsthisyear.Location = New System.Drawing.Point(64, 264)
        Me.lblWithdrawlsthisyear.Name = "lblWithdrawlsthisyear"
        Me.lblWithdrawlsthisyear.Size = New System.Drawing.Size(107, 13)
        Me.lblWithdrawlsthisyear.TabIndex = 4
        Me.lblWithdrawlsthisyear.Text = "Withdrawls This Year"
        '
        'lblDepositsthisyear
        '
        Me.lblDepositsthisyear.AutoSize = True
        Me.lblDepositsthisyear.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDepositsthisyear.Location = New System.Drawing.Point(64, 208)
        Me.lblDepositsthisyear.Name = "lblDepositsthisyear"
        Me.lblDepositsthisyear.Size = New System.Drawing.Size(96, 13)
        Me.lblDepositsthisyear.TabIndex = 3
        Me.lblDepositsthisyear.Text = "Deposits This Year"
        '
        'lblWithdrawlsthismonth
        '
        Me.lblWithdrawlsthismonth.AutoSize = True
        Me.lblWithdrawlsthismonth.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWithdrawlsthismonth.Location = New System.Drawing.Point(64, 152)
        Me.lblWithdrawlsthismonth.Name = "lblWithdrawlsthismonth"
        Me.lblWithdrawlsthismonth.Size = New System.Drawing.Size(115, 13)
        Me.lblWithdrawlsthismonth.TabIndex = 2
        Me.lblWithdrawlsthismonth.Text = "Withdrawls This Month"
        '
        'lblDepositsthismonth
        '
        Me.lblDepositsthismonth.AutoSize = True
        Me.lblDepositsthismonth.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDepositsthismonth.Location = New System.Drawing.Point(64, 96)
        Me.lblDepositsthismonth.Name = "lblDepositsthismonth"
        Me.lblDepositsthismonth.Size = New System.Drawing.Size(104, 13)
        Me.lblDepositsthismonth.TabIndex = 1
        Me.lblDepositsthismonth.Text = "Deposits This Month"
        '
        'lblCheckbookBalance
        '
        Me.lblCheckbookBalance.AutoSize = True
        Me.lblCheckbookBalance.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCheckbookBalance.Location = New System.Drawing.Point(64, 40)
        Me.lblCheckbookBalance.Name = "lblCheckbookBalance"
        Me.lblCheckbookBalance.Size = New System.Drawing.Size(104, 13)
        Me.lblCheckbookBalance.TabIndex = 0
        Me.lblCheckbookBalance.Text = "Checkbook Balance"
        '
        'cmdCheckbook
        '
        Me.cmdCheckbook.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCheckbook.Location = New System.Drawing.Point(488, 23)
        Me.cmdCheckbook.Name = "cmdCheckbook"
        Me.cmdCheckbook.Size = New System.Drawing.Size(104, 32)
        Me.cmdCheckbook.TabIndex = 0
        Me.cmdCheckbook.Text = "Open Checkbook"
        Me.ToolTip1.SetToolTip(Me.cmdCheckbook, "Open My Checkbook")
        '
        'Splitter1
        '
        Me.Splitter1.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(797, 3)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem15, Me.MenuItem5, Me.MenuItem8, Me.MenuItem18})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3, Me.MenuItem4})
        Me.MenuItem1.Text = "File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Print Screen"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "Exit"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem24, Me.MenuItem25, Me.MenuItem16, Me.MenuItem17})
        Me.MenuItem15.Text = "Preferences"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 0
        Me.MenuItem24.Text = "Program Options"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 1
        Me.MenuItem25.Text = "-"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "Remove Birthday"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 3
        Me.MenuItem17.Text = "Remove Picture"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.MenuItem23, Me.MenuItem7, Me.mnuOrgInfo, Me.mnuWriteFormLetter})
        Me.MenuItem5.Text = "Tools"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Text = "Print Labels"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 1
        Me.MenuItem23.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "Monthly Financial Report Writer"
        '
        'mnuOrgInfo
        '
        Me.mnuOrgInfo.Index = 3
        Me.mnuOrgInfo.Text = "Organization Info"
        '
        'mnuWriteFormLetter
        '
        Me.mnuWriteFormLetter.Index = 4
        Me.mnuWriteFormLetter.Text = "Write Form Letters"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem9, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.MenuItem14})
        Me.MenuItem8.Text = "Reports"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "Year End Report"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "All Contributors"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "Phone List"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 4
        Me.MenuItem13.Text = "All Birthdays"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 5
        Me.MenuItem14.Text = "This Month Birthdays"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 4
        Me.MenuItem18.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem27, Me.MenuItem26, Me.MenuItem22, Me.MenuItem28, Me.MenuItem21, Me.MenuItem19, Me.MenuItem20})
        Me.MenuItem18.Text = "&Help"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 0
        Me.MenuItem27.Text = "Content"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 1
        Me.MenuItem26.Text = "About"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 2
        Me.MenuItem22.Text = "Register"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 3
        Me.MenuItem28.Text = "Print Order Form "
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 4
        Me.MenuItem21.Text = "-"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 5
        Me.MenuItem19.Text = "Visit RenvoZa Website"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 6
        Me.MenuItem20.Text = "Email to RenvoZa Software"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 528)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(797, 19)
        Me.StatusBar1.TabIndex = 2
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Text = "Ready"
        Me.StatusBarPanel1.Width = 300
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 150
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Name = "StatusBarPanel3"
        Me.StatusBarPanel3.Width = 150
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Name = "StatusBarPanel4"
        Me.StatusBarPanel4.Width = 110
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.Name = "StatusBarPanel5"
        Me.StatusBarPanel5.Width = 110
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.Location = New System.Drawing.Point(600, 280)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.TabIndex = 22
        '
        'PrintPreviewDialog11
        '
        Me.PrintPreviewDialog11.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog11.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog11.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog11.Enabled = True
        Me.PrintPreviewDialog11.Icon = CType(resources.GetObject("PrintPreviewDialog11.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog11.Name = "PrintPreviewDialog11"
        Me.PrintPreviewDialog11.Visible = False
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT days, ID, ifGivers, sort FROM options"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO options(days, ifGivers, sort) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("days", System.Data.OleDb.OleDbType.VarWChar, 50, "days"), New System.Data.OleDb.OleDbParameter("ifGivers", System.Data.OleDb.OleDbType.VarWChar, 50, "ifGivers"), New System.Data.OleDb.OleDbParameter("sort", System.Data.OleDb.OleDbType.VarWChar, 50, "sort")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("days", System.Data.OleDb.OleDbType.VarWChar, 50, "days"), New System.Data.OleDb.OleDbParameter("ifGivers", System.Data.OleDb.OleDbType.VarWChar, 50, "ifGivers"), New System.Data.OleDb.OleDbParameter("sort", System.Data.OleDb.OleDbType.VarWChar, 50, "sort"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_days", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "days", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_days1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "days", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ifGivers", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ifGivers", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ifGivers1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ifGivers", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sort", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sort", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sort1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sort", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM options WHERE (ID = ?) AND (days = ? OR ? IS NULL AND days IS NULL) " & _
        "AND (ifGivers = ? OR ? IS NULL AND ifGivers IS NULL) AND (sort = ? OR ? IS NULL " & _
        "AND sort IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_days", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "days", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_days1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "days", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ifGivers", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ifGivers", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ifGivers1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ifGivers", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sort", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sort", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sort1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sort", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "options", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("days", "days"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("ifGivers", "ifGivers"), New System.Data.Common.DataColumnMapping("sort", "sort")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'ReportsDS1
        '
        Me.ReportsDS1.DataSetName = "ReportsDS"
        Me.ReportsDS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(797, 547)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MonthCalendar2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Contribution Keeper"
        Me.ToolTip1.SetToolTip(Me, "Write Monthly Financial Report")
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.groupBoxContributor.ResumeLayout(False)
        Me.groupBoxContributor.PerformLayout()
        Me.groupBoxNavigate.ResumeLayout(False)
        Me.groupBoxAdd.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportsDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
