Partial Class CheckBook
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tabCheckBook As System.Windows.Forms.TabControl
    Friend WithEvents tabWithdrawal As System.Windows.Forms.TabPage
    Friend WithEvents tabDeposit As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnWithdrawalCancel As System.Windows.Forms.Button
    Friend WithEvents btnWithdrawalEnter As System.Windows.Forms.Button
    Friend WithEvents txtWithdrawalAmount As System.Windows.Forms.TextBox
    Friend WithEvents dtpWithdrawalDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbWithdrawalNumber As System.Windows.Forms.ComboBox
    Friend WithEvents txtWithdrawalMemo As System.Windows.Forms.TextBox
    Friend WithEvents cmbWithdrawalPayee As System.Windows.Forms.ComboBox
    Friend WithEvents lstRegister As System.Windows.Forms.ListBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblBackDrop As System.Windows.Forms.Label
    Friend WithEvents lblEndingBalance As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDepositAmount As System.Windows.Forms.TextBox
    Friend WithEvents dtpDepositDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDepositMemo As System.Windows.Forms.TextBox
    Friend WithEvents cmbDepositNumber As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbDepositFrom As System.Windows.Forms.ComboBox
    Friend WithEvents btnDepositCancel As System.Windows.Forms.Button
    Friend WithEvents btnDepositEnter As System.Windows.Forms.Button
    Friend WithEvents lblEdit As System.Windows.Forms.Label
    Friend WithEvents mnuRegister As System.Windows.Forms.ContextMenu
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents miMarkAs As System.Windows.Forms.MenuItem
    Friend WithEvents miShowAll As System.Windows.Forms.MenuItem
    Friend WithEvents miShowUnreconciled As System.Windows.Forms.MenuItem
    Friend WithEvents miMarkAsUnReconciled As System.Windows.Forms.MenuItem
    Friend WithEvents miMarkAsCleared As System.Windows.Forms.MenuItem
    Friend WithEvents miMaskAsReconciled As System.Windows.Forms.MenuItem
    Friend WithEvents miMarkAsVoid As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CheckBook))
        Me.tabCheckBook = New System.Windows.Forms.TabControl
        Me.tabWithdrawal = New System.Windows.Forms.TabPage
        Me.btnWithdrawalCancel = New System.Windows.Forms.Button
        Me.btnWithdrawalEnter = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWithdrawalAmount = New System.Windows.Forms.TextBox
        Me.dtpWithdrawalDate = New System.Windows.Forms.DateTimePicker
        Me.cmbWithdrawalNumber = New System.Windows.Forms.ComboBox
        Me.txtWithdrawalMemo = New System.Windows.Forms.TextBox
        Me.cmbWithdrawalPayee = New System.Windows.Forms.ComboBox
        Me.tabDeposit = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbDepositNumber = New System.Windows.Forms.ComboBox
        Me.cmbDepositFrom = New System.Windows.Forms.ComboBox
        Me.btnDepositCancel = New System.Windows.Forms.Button
        Me.btnDepositEnter = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDepositAmount = New System.Windows.Forms.TextBox
        Me.dtpDepositDate = New System.Windows.Forms.DateTimePicker
        Me.txtDepositMemo = New System.Windows.Forms.TextBox
        Me.lstRegister = New System.Windows.Forms.ListBox
        Me.mnuRegister = New System.Windows.Forms.ContextMenu
        Me.miShowAll = New System.Windows.Forms.MenuItem
        Me.miShowUnreconciled = New System.Windows.Forms.MenuItem
        Me.miMarkAs = New System.Windows.Forms.MenuItem
        Me.miMarkAsUnReconciled = New System.Windows.Forms.MenuItem
        Me.miMarkAsCleared = New System.Windows.Forms.MenuItem
        Me.miMaskAsReconciled = New System.Windows.Forms.MenuItem
        Me.miMarkAsVoid = New System.Windows.Forms.MenuItem
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblBackDrop = New System.Windows.Forms.Label
        Me.lblEndingBalance = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblEdit = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.tabCheckBook.SuspendLayout()
        Me.tabWithdrawal.SuspendLayout()
        Me.tabDeposit.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabCheckBook
        '
        Me.tabCheckBook.Controls.Add(Me.tabWithdrawal)
        Me.tabCheckBook.Controls.Add(Me.tabDeposit)
        Me.tabCheckBook.Location = New System.Drawing.Point(24, 264)
        Me.tabCheckBook.Name = "tabCheckBook"
        Me.tabCheckBook.SelectedIndex = 0
        Me.tabCheckBook.Size = New System.Drawing.Size(640, 208)
        Me.tabCheckBook.TabIndex = 0
        '
        'tabWithdrawal
        '
        Me.tabWithdrawal.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.tabWithdrawal.Controls.Add(Me.btnWithdrawalCancel)
        Me.tabWithdrawal.Controls.Add(Me.btnWithdrawalEnter)
        Me.tabWithdrawal.Controls.Add(Me.Label5)
        Me.tabWithdrawal.Controls.Add(Me.Label4)
        Me.tabWithdrawal.Controls.Add(Me.Label3)
        Me.tabWithdrawal.Controls.Add(Me.Label2)
        Me.tabWithdrawal.Controls.Add(Me.Label1)
        Me.tabWithdrawal.Controls.Add(Me.txtWithdrawalAmount)
        Me.tabWithdrawal.Controls.Add(Me.dtpWithdrawalDate)
        Me.tabWithdrawal.Controls.Add(Me.cmbWithdrawalNumber)
        Me.tabWithdrawal.Controls.Add(Me.txtWithdrawalMemo)
        Me.tabWithdrawal.Controls.Add(Me.cmbWithdrawalPayee)
        Me.tabWithdrawal.Location = New System.Drawing.Point(4, 22)
        Me.tabWithdrawal.Name = "tabWithdrawal"
        Me.tabWithdrawal.Size = New System.Drawing.Size(632, 182)
        Me.tabWithdrawal.TabIndex = 0
        Me.tabWithdrawal.Text = "        Withdrawal        "
        '
        'btnWithdrawalCancel
        '
        Me.btnWithdrawalCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnWithdrawalCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnWithdrawalCancel.Location = New System.Drawing.Point(550, 144)
        Me.btnWithdrawalCancel.Name = "btnWithdrawalCancel"
        Me.btnWithdrawalCancel.TabIndex = 12
        Me.btnWithdrawalCancel.Text = "Cancel"
        '
        'btnWithdrawalEnter
        '
        Me.btnWithdrawalEnter.BackColor = System.Drawing.SystemColors.Control
        Me.btnWithdrawalEnter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnWithdrawalEnter.Location = New System.Drawing.Point(464, 144)
        Me.btnWithdrawalEnter.Name = "btnWithdrawalEnter"
        Me.btnWithdrawalEnter.TabIndex = 11
        Me.btnWithdrawalEnter.Text = "Enter"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(416, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 21)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Amount:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(416, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 21)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(416, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 21)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Memo:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Pay To:"
        '
        'txtWithdrawalAmount
        '
        Me.txtWithdrawalAmount.Location = New System.Drawing.Point(504, 104)
        Me.txtWithdrawalAmount.Name = "txtWithdrawalAmount"
        Me.txtWithdrawalAmount.Size = New System.Drawing.Size(121, 21)
        Me.txtWithdrawalAmount.TabIndex = 5
        Me.txtWithdrawalAmount.Text = ""
        '
        'dtpWithdrawalDate
        '
        Me.dtpWithdrawalDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpWithdrawalDate.Location = New System.Drawing.Point(504, 72)
        Me.dtpWithdrawalDate.Name = "dtpWithdrawalDate"
        Me.dtpWithdrawalDate.Size = New System.Drawing.Size(121, 21)
        Me.dtpWithdrawalDate.TabIndex = 4
        '
        'cmbWithdrawalNumber
        '
        Me.cmbWithdrawalNumber.Location = New System.Drawing.Point(504, 40)
        Me.cmbWithdrawalNumber.Name = "cmbWithdrawalNumber"
        Me.cmbWithdrawalNumber.TabIndex = 3
        '
        'txtWithdrawalMemo
        '
        Me.txtWithdrawalMemo.Location = New System.Drawing.Point(96, 104)
        Me.txtWithdrawalMemo.Name = "txtWithdrawalMemo"
        Me.txtWithdrawalMemo.Size = New System.Drawing.Size(264, 21)
        Me.txtWithdrawalMemo.TabIndex = 2
        Me.txtWithdrawalMemo.Text = ""
        '
        'cmbWithdrawalPayee
        '
        Me.cmbWithdrawalPayee.Location = New System.Drawing.Point(96, 40)
        Me.cmbWithdrawalPayee.Name = "cmbWithdrawalPayee"
        Me.cmbWithdrawalPayee.Size = New System.Drawing.Size(264, 21)
        Me.cmbWithdrawalPayee.TabIndex = 0
        '
        'tabDeposit
        '
        Me.tabDeposit.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.tabDeposit.Controls.Add(Me.Label10)
        Me.tabDeposit.Controls.Add(Me.Label11)
        Me.tabDeposit.Controls.Add(Me.Label12)
        Me.tabDeposit.Controls.Add(Me.cmbDepositNumber)
        Me.tabDeposit.Controls.Add(Me.cmbDepositFrom)
        Me.tabDeposit.Controls.Add(Me.btnDepositCancel)
        Me.tabDeposit.Controls.Add(Me.btnDepositEnter)
        Me.tabDeposit.Controls.Add(Me.Label8)
        Me.tabDeposit.Controls.Add(Me.Label9)
        Me.tabDeposit.Controls.Add(Me.txtDepositAmount)
        Me.tabDeposit.Controls.Add(Me.dtpDepositDate)
        Me.tabDeposit.Controls.Add(Me.txtDepositMemo)
        Me.tabDeposit.Location = New System.Drawing.Point(4, 22)
        Me.tabDeposit.Name = "tabDeposit"
        Me.tabDeposit.Size = New System.Drawing.Size(632, 182)
        Me.tabDeposit.TabIndex = 1
        Me.tabDeposit.Text = "        Deposit       "
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(416, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 21)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Amount:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(416, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 21)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Date:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(416, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 21)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Number:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbDepositNumber
        '
        Me.cmbDepositNumber.Location = New System.Drawing.Point(504, 40)
        Me.cmbDepositNumber.Name = "cmbDepositNumber"
        Me.cmbDepositNumber.Size = New System.Drawing.Size(120, 21)
        Me.cmbDepositNumber.TabIndex = 21
        '
        'cmbDepositFrom
        '
        Me.cmbDepositFrom.Location = New System.Drawing.Point(96, 40)
        Me.cmbDepositFrom.Name = "cmbDepositFrom"
        Me.cmbDepositFrom.Size = New System.Drawing.Size(264, 21)
        Me.cmbDepositFrom.TabIndex = 20
        '
        'btnDepositCancel
        '
        Me.btnDepositCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDepositCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDepositCancel.Location = New System.Drawing.Point(550, 144)
        Me.btnDepositCancel.Name = "btnDepositCancel"
        Me.btnDepositCancel.TabIndex = 19
        Me.btnDepositCancel.Text = "Cancel"
        '
        'btnDepositEnter
        '
        Me.btnDepositEnter.BackColor = System.Drawing.SystemColors.Control
        Me.btnDepositEnter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDepositEnter.Location = New System.Drawing.Point(464, 144)
        Me.btnDepositEnter.Name = "btnDepositEnter"
        Me.btnDepositEnter.TabIndex = 18
        Me.btnDepositEnter.Text = "Enter"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Memo:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "From:"
        '
        'txtDepositAmount
        '
        Me.txtDepositAmount.Location = New System.Drawing.Point(504, 104)
        Me.txtDepositAmount.Name = "txtDepositAmount"
        Me.txtDepositAmount.Size = New System.Drawing.Size(121, 21)
        Me.txtDepositAmount.TabIndex = 15
        Me.txtDepositAmount.Text = ""
        '
        'dtpDepositDate
        '
        Me.dtpDepositDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDepositDate.Location = New System.Drawing.Point(504, 72)
        Me.dtpDepositDate.Name = "dtpDepositDate"
        Me.dtpDepositDate.Size = New System.Drawing.Size(121, 21)
        Me.dtpDepositDate.TabIndex = 14
        '
        'txtDepositMemo
        '
        Me.txtDepositMemo.Location = New System.Drawing.Point(96, 104)
        Me.txtDepositMemo.Name = "txtDepositMemo"
        Me.txtDepositMemo.Size = New System.Drawing.Size(264, 21)
        Me.txtDepositMemo.TabIndex = 13
        Me.txtDepositMemo.Text = ""
        '
        'lstRegister
        '
        Me.lstRegister.ContextMenu = Me.mnuRegister
        Me.lstRegister.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRegister.ItemHeight = 14
        Me.lstRegister.Location = New System.Drawing.Point(16, 32)
        Me.lstRegister.Name = "lstRegister"
        Me.lstRegister.ScrollAlwaysVisible = True
        Me.lstRegister.Size = New System.Drawing.Size(656, 186)
        Me.lstRegister.TabIndex = 1
        '
        'mnuRegister
        '
        Me.mnuRegister.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miShowAll, Me.miShowUnreconciled, Me.miMarkAs})
        '
        'miShowAll
        '
        Me.miShowAll.Index = 0
        Me.miShowAll.Text = "Show All"
        '
        'miShowUnreconciled
        '
        Me.miShowUnreconciled.Index = 1
        Me.miShowUnreconciled.Text = "Show Unreconciled"
        '
        'miMarkAs
        '
        Me.miMarkAs.Index = 2
        Me.miMarkAs.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miMarkAsUnReconciled, Me.miMarkAsCleared, Me.miMaskAsReconciled, Me.miMarkAsVoid})
        Me.miMarkAs.Text = "Mark As..."
        Me.miMarkAs.Visible = False
        '
        'miMarkAsUnReconciled
        '
        Me.miMarkAsUnReconciled.Index = 0
        Me.miMarkAsUnReconciled.Text = "UnReconciled"
        '
        'miMarkAsCleared
        '
        Me.miMarkAsCleared.Index = 1
        Me.miMarkAsCleared.Text = "Cleared"
        '
        'miMaskAsReconciled
        '
        Me.miMaskAsReconciled.Index = 2
        Me.miMaskAsReconciled.Text = "Reconciled"
        '
        'miMarkAsVoid
        '
        Me.miMarkAsVoid.Index = 3
        Me.miMarkAsVoid.Text = "VOID"
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEdit.Location = New System.Drawing.Point(16, 480)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "Edit"
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelete.Location = New System.Drawing.Point(112, 480)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        '
        'btnPrint
        '
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Location = New System.Drawing.Point(208, 480)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "Print"
        '
        'btnExit
        '
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(600, 480)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(72, 24)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Exit"
        '
        'lblBackDrop
        '
        Me.lblBackDrop.BackColor = System.Drawing.SystemColors.HotTrack
        Me.lblBackDrop.Location = New System.Drawing.Point(24, 24)
        Me.lblBackDrop.Name = "lblBackDrop"
        Me.lblBackDrop.Size = New System.Drawing.Size(652, 198)
        Me.lblBackDrop.TabIndex = 6
        Me.lblBackDrop.Text = "Label6"
        '
        'lblEndingBalance
        '
        Me.lblEndingBalance.Location = New System.Drawing.Point(472, 232)
        Me.lblEndingBalance.Name = "lblEndingBalance"
        Me.lblEndingBalance.Size = New System.Drawing.Size(200, 23)
        Me.lblEndingBalance.TabIndex = 7
        Me.lblEndingBalance.Text = "Current Balance:   $0.00"
        Me.lblEndingBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Num"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label7.Location = New System.Drawing.Point(58, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Date"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label13.Location = New System.Drawing.Point(144, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 16)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Payee"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(312, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 16)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "C"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label15.Location = New System.Drawing.Point(336, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Payment"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label16.Location = New System.Drawing.Point(440, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 16)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Deposit"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label17.Location = New System.Drawing.Point(544, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(129, 16)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Balance    "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEdit
        '
        Me.lblEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblEdit.Location = New System.Drawing.Point(232, 232)
        Me.lblEdit.Name = "lblEdit"
        Me.lblEdit.Size = New System.Drawing.Size(224, 24)
        Me.lblEdit.TabIndex = 15
        Me.lblEdit.Text = "Edit Transaction"
        Me.lblEdit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEdit.Visible = False
        '
        'CheckBook
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(688, 518)
        Me.Controls.Add(Me.lblEdit)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblEndingBalance)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.lstRegister)
        Me.Controls.Add(Me.tabCheckBook)
        Me.Controls.Add(Me.lblBackDrop)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckBook"
        Me.Text = "Check Book"
        Me.tabCheckBook.ResumeLayout(False)
        Me.tabWithdrawal.ResumeLayout(False)
        Me.tabDeposit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
