''' <summary>
''' Records an expense in the Access file talvetra.mdb. On load, the description drop-down is filled
''' from the Lists table and today's date is shown. Opening the date drop-down reveals a hidden
''' month calendar, and picking a day replaces the date box's single item. Saving takes the selected
''' description, or typed text that is first inserted into Lists, and then adds a FinancialReport
''' row marked as an expense. Each database step opens its own connection, uses it and disposes it.
''' </summary>
Public Class addExpense

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Fixes the window's size and hides the calendar until the date drop-down is opened.
    ''' </summary>
    Private Sub addExpense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MonthCalendar1.Visible = False
        'show date
        ComboBox2.Text = Date.Today.ToShortDateString
        ' The database file is looked up in the process's current working directory, which can
        ' differ from the program's own folder.
        Dim objDAL As New System.Data.OleDb.OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + (System.Environment.CurrentDirectory + "\talvetra.mdb")))
        ' Only non-null ExpenseListItem values are read, so rows with nothing in that column add
        ' no blank entries.
        Dim cmd As New System.Data.OleDb.OleDbCommand("Select ExpenseListItem from Lists where ExpenseListItem Is Not NULL", objDAL)
        Dim rd As System.Data.OleDb.OleDbDataReader
        'get items in the list
        objDAL.Open()
        rd = cmd.ExecuteReader()
        Do While rd.Read()
            ComboBox1.Items.Add(rd.GetValue(0).ToString)
        Loop
        objDAL.Close()
        objDAL.Dispose()
        ' The first item is selected only when the list has items, because index 0 does not exist
        ' in an empty list.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub


    Private Sub ComboBox2_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.Move

    End Sub

    ''' <summary>
    ''' Opening the date drop-down shows the calendar instead of a list; the drop-down holds at most
    ''' the one picked date.
    ''' </summary>
    Private Sub ComboBox2_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.DropDown
        MonthCalendar1.Visible = True
        MonthCalendar1.Focus()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dlgres As MsgBoxResult = MsgBox("Are you sure you want to delete this type?", MsgBoxStyle.YesNo, "Warning")
        If (dlgres = MsgBoxResult.No) Then
            Exit Sub
        Else
            ' When the description was typed rather than selected, only the text is cleared and
            ' nothing is deleted from the database.
            If ComboBox1.SelectedIndex = -1 Then
                ComboBox1.Text = "" 'for delete
            Else
                Dim objDAL As New System.Data.OleDb.OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + (System.Environment.CurrentDirectory + "\talvetra.mdb")))
                Dim cmd As New System.Data.OleDb.OleDbCommand("Delete from Lists where ExpenseListItem = ?", objDAL)
                ' OleDb binds parameters to the ? marks by position, not by name.
                cmd.Parameters.AddWithValue("@ExpenseListItem", ComboBox1.SelectedItem.ToString)
                objDAL.Open()
                cmd.ExecuteReader()
                ' The item is removed from the drop-down only after the database delete has run,
                ' so an exception leaves it in the list.
                ComboBox1.Items.RemoveAt(ComboBox1.SelectedIndex)
                objDAL.Close()
                objDAL.Dispose()

            End If

        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A description must be selected or typed. The amount must pass IsNumeric, so "12.50" is
        ' accepted and "abc" is rejected.
        If ComboBox1.SelectedIndex = -1 And ComboBox1.Text = "" Then
            MsgBox("Please select a description", , "Error")
            Exit Sub
        ElseIf Not IsNumeric(amount.Text) Then
            MsgBox("Please enter an amount", , "Error")
            Exit Sub
        End If

        Dim earamount, date1, descrip As String
        earamount = amount.Text
        ' Until a calendar date is picked, ComboBox2 has no items, and the date is today's short
        ' date set on load, written as a calendar pick is.
        If ComboBox2.SelectedIndex = -1 Then
            date1 = ComboBox2.Text
        Else
            date1 = CStr(ComboBox2.SelectedItem)
        End If
        ' Typed text has no selected index, so it is stored in Lists and added to the drop-down,
        ' where it can be chosen on later saves.
        If ComboBox1.SelectedIndex = -1 Then
            descrip = ComboBox1.Text
            'new name! add it to list
            Dim objDAL As New System.Data.OleDb.OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + (System.Environment.CurrentDirectory + "\talvetra.mdb")))
            Dim cmdAdd As New System.Data.OleDb.OleDbCommand("insert into Lists (ExpenseListItem) Values (?)", objDAL)
            cmdAdd.Parameters.AddWithValue("@ExpenseListItem", ComboBox1.Text)
            objDAL.Open()
            cmdAdd.ExecuteReader()
            objDAL.Close()
            objDAL.Dispose()
            ComboBox1.Items.Add(ComboBox1.Text)
        Else
            descrip = CStr(ComboBox1.SelectedItem)
        End If
        'add to db
        Dim objDALExp As New System.Data.OleDb.OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + (System.Environment.CurrentDirectory + "\talvetra.mdb")))
        ' Parameters are added in the same order as the listed columns, because their position
        ' decides where each value goes.
        Dim cmdAddExp As New System.Data.OleDb.OleDbCommand("insert into FinancialReport (FRDate, Description, Amount, AmountType) Values (?, ?, ?, ?)", objDALExp)
        cmdAddExp.Parameters.AddWithValue("@FRDate", date1)
        cmdAddExp.Parameters.AddWithValue("@Description", descrip)
        ' The amount is passed as typed; it was checked above to be a number.
        cmdAddExp.Parameters.AddWithValue("@Amount", earamount)
        cmdAddExp.Parameters.AddWithValue("@AmountType", "Expense")
        objDALExp.Open()
        cmdAddExp.ExecuteReader()
        objDALExp.Close()
        objDALExp.Dispose()
        ' The form stays open and its fields keep their values, so another entry can be saved
        ' right away.
        MsgBox("Expense has been Added")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without saving anything.
        Me.Close()
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged

    End Sub

    ''' <summary>
    ''' Each pick hides the calendar and replaces the date box's only item with the chosen day as a
    ''' short date string in the current culture. Selecting that item is what makes saving read
    ''' SelectedItem.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        MonthCalendar1.Visible = False
        If ComboBox2.Items.Count > 0 Then
            ComboBox2.Items.RemoveAt(0)
        End If
        Dim d As System.DateTime = MonthCalendar1.SelectionStart
        ComboBox2.Items.Add(d.Date.ToShortDateString)
        ComboBox2.SelectedIndex = 0
    End Sub

End Class
