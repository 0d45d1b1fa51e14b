Public Class labels
    Inherits System.Windows.Forms.Form
    Dim pageCount, labelStartCount As Integer
    ''' <summary>
    ''' onPageRows is the number of labels down one column of a sheet. GetData and GetData3 take it
    ''' Mod, so it must be set before either runs; while it is 0, Mod throws.
    ''' </summary>
    Dim onPageRows As Integer

    ''' <summary>
    ''' Loads every contributor into ListBox1 as "LastName, FirstName". Label building later splits
    ''' that exact form on its first comma. The database path is built from the current directory,
    ''' so the directory is set before any connection opens.
    ''' </summary>
    Private Sub labels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'sets the current directory to the current path location.
        Environment.CurrentDirectory = address.X

        ' set border to fixed and disable maximize option.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        ' Setting the index raises fontCombo_SelectedIndexChanged, which fills the start-label
        ' choices for the 30-label sheet before any print.
        fontCombo.SelectedIndex = 0

        'gets lastName & firstName of contributors and puts them into listbox1
        Dim myConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + Environment.CurrentDirectory + "\talvetra.mdb")
        Dim myCommand As New System.Data.OleDb.OleDbCommand("Select LastName, FirstName FROM Contributors", myConnection)
        Dim fullName As String

        myConnection.Open()
        Dim myReader As System.Data.OleDb.OleDbDataReader
        myReader = myCommand.ExecuteReader()

        While myReader.Read()
            ' A null field gives an empty string here, so every entry still contains ", ".
            fullName = myReader.GetValue(0).ToString + ", " + myReader.GetValue(1).ToString
            ListBox1.Items.Add(fullName)
        End While
        myConnection.Close()
        myConnection.Dispose()

        Me.MaximizeBox = False
    End Sub

    ''' <summary>
    ''' Double-clicking an empty area can leave nothing selected. With MultiSimple, SelectedItem is
    ''' the selected entry with the lowest index.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        'when listbox item is doubleclicked add 1 item
        Dim selectedItem As String
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        selectedItem = ListBox1.SelectedItem.ToString
        ListBox2.Items.Add(selectedItem)
        ListBox1.Items.Remove(ListBox1.SelectedItem)

    End Sub

    ''' <summary>
    ''' Moves every contributor to the print list. The loop bound is fixed at entry, and it walks
    ''' from the last index down so RemoveAt never shifts an item not yet visited. Items arrive in
    ''' ListBox2 in reverse order.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        Dim iCount As Integer
        iCount = ListBox1.Items.Count - 1     'set items selected in lb1.

        For i = 0 To ListBox1.Items.Count - 1
            ListBox2.Items.Add(ListBox1.Items.Item(iCount - i).ToString)
            ListBox1.Items.RemoveAt(iCount - i)
        Next i

    End Sub

    Private Sub ListBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.DoubleClick
        'when listbox2 item is doubleclicked add 1 item
        Dim selectedItem As String
        If ListBox2.SelectedIndex = -1 Then Exit Sub
        selectedItem = ListBox2.SelectedItem.ToString
        ListBox1.Items.Add(selectedItem)
        ListBox2.Items.Remove(ListBox2.SelectedItem)

    End Sub


    Private Sub PrintPreviewDialog1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Disposed

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        PrintPreviewDialog1.Document = Me.TabularReport1
        TabularReport1.formlabel = True
        TabularReport1.countOfLabels = 1
        If fontCombo.SelectedIndex = 0 Then
            newLabelReport()
        ElseIf fontCombo.SelectedIndex = 1 Then
            SetupReport1()
            PrintPreviewDialog1.ShowDialog()
        ElseIf fontCombo.SelectedIndex = 2 Then
            SetupReport2()
            PrintPreviewDialog1.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Builds the table for two-across sheets. Each label is a block of seven rows, and each table
    ''' column is one label column. The 7 is rows per label; labels per column come from onPageRows,
    ''' which the caller sets.
    ''' </summary>
    Private Function GetData() As DataView
        ' !!! GetData for 7 row format !!!

        Dim newRow1 As DataRow
        Dim newRow2 As DataRow
        Dim newRow3 As DataRow
        Dim newRow4 As DataRow
        Dim newRow5 As DataRow
        Dim newRow6 As DataRow
        Dim newRow7 As DataRow

        Dim iLabels, a As Integer
        Dim myConnection As System.Data.OleDb.OleDbConnection
        Dim myCommand As System.Data.OleDb.OleDbCommand
        Dim rec1, v, iCheckRemainder As Integer
        Dim myReader As System.Data.OleDb.OleDbDataReader
        Dim myParameter As System.Data.OleDb.OleDbParameter
        Dim myLastNameParam As String
        Dim iRowPg As Integer = 0
        a = 0
        Dim iCols As Integer = 3

        rec1 = 0

        ' make Datatable and add columns to it
        Dim dt As New DataTable("Orders")
        dt.Columns.Add("firstName1")
        dt.Columns.Add("firstName2")
        dt.Columns.Add("space1")

        'get number of labels selected
        If ComboBox1.SelectedItem = Nothing Then
            iLabels = -1
        Else
            iLabels = Val(ComboBox1.SelectedItem.ToString) - 1
        End If

        ' The slots before the chosen start label are filled with blanks, so they follow the same
        ' layout path as names. Start label 4 gives three blank slots. With nothing selected,
        ' iLabels is -1 and the loop does not run.
        For v = 1 To iLabels
            If a = 0 Then
                'create a row and add values to it
                newRow2 = dt.NewRow()
                newRow4 = dt.NewRow()
                newRow6 = dt.NewRow()
                newRow7 = dt.NewRow()

                newRow1 = dt.NewRow()
                newRow3 = dt.NewRow()
                newRow5 = dt.NewRow()
                For k As Integer = 0 To iCols - 1
                    newRow1(k) = " "
                    newRow2(k) = " "
                    newRow3(k) = " "
                    newRow4(k) = " "
                    newRow5(k) = " "
                    newRow6(k) = " "
                    newRow7(k) = " "
                Next
            End If

            If a = 0 Then
                newRow1(a) = " "
                newRow2(a) = " "
                newRow3(a) = " "
                newRow4(a) = " "
                newRow5(a) = " "
                newRow6(a) = " "
                newRow7(a) = " "

            Else
                ' A label in column a reuses the rows that were created when column 0 was filled.
                ' Its seven-row block starts at row iRowPg * 7, where iRowPg counts label slots
                ' from the first page, so row = (page * onPageRows + slot) * 7. With 7 labels per
                ' column, slot 0 of page 2 starts at row 49.
                dt.Rows(iRowPg * 7 + 0).Item(a) = " "
                dt.Rows(iRowPg * 7 + 1).Item(a) = " "
                dt.Rows(iRowPg * 7 + 2).Item(a) = " "
                dt.Rows(iRowPg * 7 + 3).Item(a) = " " 'empty
                dt.Rows(iRowPg * 7 + 4).Item(a) = " " 'empty
                dt.Rows(iRowPg * 7 + 5).Item(a) = " " 'empty
                dt.Rows(iRowPg * 7 + 6).Item(a) = " " 'empty
            End If

            If a = 0 Then
                dt.Rows.Add(newRow1)
                dt.Rows.Add(newRow2)
                dt.Rows.Add(newRow3)
                dt.Rows.Add(newRow4)
                dt.Rows.Add(newRow5)
                newRow6(1) = "  "
                newRow7(1) = "  "
                dt.Rows.Add(newRow6)  'empty
                dt.Rows.Add(newRow7)  'empty
            End If

            ' Labels fill down the left column first. After onPageRows labels, the column moves
            ' right and iRowPg goes back to the first slot of the current page (rec1 *
            ' onPageRows). After the last label column, rec1 moves to the next page and new rows
            ' are appended again. With onPageRows = 7, labels 1 to 7 go left, 8 to 14 go right,
            ' and 15 starts page 2.
            iRowPg = iRowPg + 1 'increments the row from 0 to 3 then to 4.
            iCheckRemainder = iRowPg Mod onPageRows

            ' If labels print is going past beginning of next label row.
            If iCheckRemainder = 0 Then

                a = a + 1   'increments label column from 0 to 1 then to 2.
                iRowPg = rec1 * onPageRows

                ' The wrap happens at iCols - 1, so labels only go into columns 0 and 1. Column 2
                ' (space1) keeps its blank.
                If a = iCols - 1 Then
                    a = 0   'increments label column from 2 to 0.
                    rec1 = rec1 + 1  'moves on to the next label row.
                    iRowPg = 0  'increments row back to 0.  This could be used with 30 labels
                End If
            End If
        Next v


        For i As Integer = 0 To ListBox2.Items.Count - 1
            If a = 0 Then
                'create a row and add values to it
                newRow2 = dt.NewRow()
                newRow4 = dt.NewRow()
                newRow6 = dt.NewRow()
                newRow7 = dt.NewRow()

                newRow1 = dt.NewRow()
                newRow3 = dt.NewRow()
                newRow5 = dt.NewRow()
                For k As Integer = 0 To iCols - 1
                    newRow1(k) = " "
                    newRow2(k) = " "
                    newRow3(k) = " "
                    newRow4(k) = " "
                    newRow5(k) = " "
                    newRow6(k) = " "
                    newRow7(k) = " "
                Next
            End If


            myConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + Environment.CurrentDirectory + "\talvetra.mdb")
            myConnection.Open()
            myLastNameParam = ListBox2.Items.Item(i)
            ' Entries are "Last, First" as built in labels_Load. Everything before the first comma
            ' is the last name.
            myLastNameParam = Mid(myLastNameParam, 1, (InStr(myLastNameParam, ",") - 1))
            myParameter = New System.Data.OleDb.OleDbParameter("@lastName", myLastNameParam)
            ' Only the last name is matched, and only the first row returned is printed.
            myCommand = New System.Data.OleDb.OleDbCommand("Select LastName, FirstName, Address, city, State, Zip FROM Contributors where lastName = @lastName", myConnection)
            myCommand.Parameters.Add(myParameter)


            'Execute Reader and loop
            myReader = myCommand.ExecuteReader()
            ' When no record matches, the slot keeps the blanks it was created with and still
            ' counts as a label.
            If myReader.Read Then
                If a = 0 Then
                    newRow1(a) = (myReader.GetValue(0).ToString + ", " + myReader.GetValue(1).ToString)
                    newRow2(a) = myReader.GetValue(2).ToString
                    newRow3(a) = (myReader.GetValue(3).ToString + ", " + myReader.GetValue(4).ToString + " - " + myReader.GetValue(5).ToString)
                    newRow4(a) = " "
                    newRow5(a) = " "
                    newRow6(a) = " "
                    newRow7(a) = " "

                Else
                    dt.Rows(iRowPg * 7 + 0).Item(a) = (myReader.GetValue(0).ToString + ", " + myReader.GetValue(1).ToString)
                    dt.Rows(iRowPg * 7 + 1).Item(a) = (myReader.GetValue(2).ToString)
                    dt.Rows(iRowPg * 7 + 2).Item(a) = (myReader.GetValue(3).ToString + ", " + myReader.GetValue(4).ToString + " - " + myReader.GetValue(5).ToString)
                    dt.Rows(iRowPg * 7 + 3).Item(a) = " " 'empty
                    dt.Rows(iRowPg * 7 + 4).Item(a) = " " 'empty
                    dt.Rows(iRowPg * 7 + 5).Item(a) = " " 'empty
                    dt.Rows(iRowPg * 7 + 6).Item(a) = " " 'empty

                End If
            End If
            myConnection.Close()

            'add rows to datatable
            If a = 0 Then
                dt.Rows.Add(newRow1)
                dt.Rows.Add(newRow2)
                dt.Rows.Add(newRow3)
                dt.Rows.Add(newRow4)
                dt.Rows.Add(newRow5)

                newRow6(1) = "  "
                newRow7(1) = "  "
                dt.Rows.Add(newRow6)    'empty
                dt.Rows.Add(newRow7)    'empty


            End If

            iRowPg = iRowPg + 1 'increments the row from 0 to 3 then to 4.
            iCheckRemainder = iRowPg Mod onPageRows

            ' If labels print is going past beginning of next label row.
            If iCheckRemainder = 0 Then

                a = a + 1   'increments label column from 0 to 1 then to 2.
                iRowPg = rec1 * onPageRows

                If a = iCols - 1 Then
                    a = 0   'increments label column from 2 to 0.
                    rec1 = rec1 + 1  'moves on to the next label row.
                    iRowPg = 0  'increments row back to 0.  This could be used with 30 labels
                End If
            End If
        Next


        DataGrid1.DataSource = dt.DefaultView

        'return a dataview from datatable
        Return dt.DefaultView
    End Function
    ''' <summary>
    ''' Places labels the same way as GetData, but with five-row blocks and three label columns, for
    ''' three-across sheets.
    ''' </summary>
    Private Function GetData3() As DataView
        ' !!! GetData for 5 row format with 10 labels per page !!!

        Dim newRow1 As DataRow
        Dim newRow2 As DataRow
        Dim newRow3 As DataRow
        Dim newRow4 As DataRow
        Dim newRow5 As DataRow

        Dim iLabels, a As Integer
        Dim myConnection As System.Data.OleDb.OleDbConnection
        Dim myCommand As System.Data.OleDb.OleDbCommand
        Dim rec1, v, iCheckRemainder As Integer
        Dim myReader As System.Data.OleDb.OleDbDataReader
        Dim myParameter As System.Data.OleDb.OleDbParameter
        Dim myLastNameParam As String
        Dim iRowPg As Integer = 0
        a = 0
        Dim iCols As Integer = 5

        rec1 = 0

        ' make Datatable and add columns to it
        Dim dt As New DataTable("Orders")
        dt.Columns.Add("firstName1")
        dt.Columns.Add("firstName2")
        dt.Columns.Add("firstName3")
        dt.Columns.Add("space1")
        dt.Columns.Add("space2")

        'get number of labels selected
        If ComboBox1.SelectedItem = Nothing Then
            iLabels = -1
        Else
            iLabels = Val(ComboBox1.SelectedItem.ToString) - 1
        End If

        For v = 1 To iLabels
            If a = 0 Then
                'create a row and add values to it
                newRow2 = dt.NewRow()
                newRow4 = dt.NewRow()

                newRow1 = dt.NewRow()
                newRow3 = dt.NewRow()
                newRow5 = dt.NewRow()
                For k As Integer = 0 To iCols - 1
                    newRow1(k) = " "
                    newRow2(k) = " "
                    newRow3(k) = " "
                    newRow4(k) = " "
                    newRow5(k) = " "
                Next
            End If

            If a = 0 Then
                newRow1(a) = " "
                newRow2(a) = " "
                newRow3(a) = " "
                newRow4(a) = " "
                newRow5(a) = " "

            Else
                ' Each label here is a five-row block, so a slot starts at row iRowPg * 5.
                dt.Rows(iRowPg * 5 + 0).Item(a) = " "
                dt.Rows(iRowPg * 5 + 1).Item(a) = " "
                dt.Rows(iRowPg * 5 + 2).Item(a) = " "
                dt.Rows(iRowPg * 5 + 3).Item(a) = " "
                dt.Rows(iRowPg * 5 + 4).Item(a) = " "
            End If

            If a = 0 Then
                dt.Rows.Add(newRow1)
                dt.Rows.Add(newRow2)
                dt.Rows.Add(newRow3)
                dt.Rows.Add(newRow4)
                dt.Rows.Add(newRow5)
            End If

            iRowPg = iRowPg + 1 'increments the row from 0 to 3 then to 4.
            iCheckRemainder = iRowPg Mod onPageRows

            ' If labels print is going past beginning of next label row.
            If iCheckRemainder = 0 Then

                a = a + 1   'increments label column from 0 to 1 then to 2.
                iRowPg = rec1 * onPageRows

                ' The wrap is at iCols - 2 = 3, so labels fill firstName1 to firstName3 and both
                ' spacer columns stay blank. With onPageRows = 10, label 11 goes to row 0 of the
                ' second column, and label 31 starts the next page at row 50.
                If a = iCols - 2 Then
                    a = 0   'increments label column from 2 to 0.
                    rec1 = rec1 + 1  'moves on to the next label row.
                    iRowPg = 0  'increments row back to 0.  This could be used with 10 labels
                End If
            End If
        Next v


        For i As Integer = 0 To ListBox2.Items.Count - 1
            If a = 0 Then
                'create a row and add values to it
                newRow2 = dt.NewRow()
                newRow4 = dt.NewRow()

                newRow1 = dt.NewRow()
                newRow3 = dt.NewRow()
                newRow5 = dt.NewRow()
                For k As Integer = 0 To iCols - 1
                    newRow1(k) = " "
                    newRow2(k) = " "
                    newRow3(k) = " "
                    newRow4(k) = " "
                    newRow5(k) = " "
                Next
            End If


            myConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + Environment.CurrentDirectory + "\talvetra.mdb")
            myConnection.Open()
            myLastNameParam = ListBox2.Items.Item(i)
            myLastNameParam = Mid(myLastNameParam, 1, (InStr(myLastNameParam, ",") - 1))
            myParameter = New System.Data.OleDb.OleDbParameter("@lastName", myLastNameParam)
            myCommand = New System.Data.OleDb.OleDbCommand("Select LastName, FirstName, Address, city, State, Zip FROM Contributors where lastName = @lastName", myConnection)
            myCommand.Parameters.Add(myParameter)


            'Execute Reader and loop
            myReader = myCommand.ExecuteReader()
            If myReader.Read Then
                If a = 0 Then
                    newRow1(a) = (myReader.GetValue(0).ToString + ", " + myReader.GetValue(1).ToString)
                    newRow2(a) = myReader.GetValue(2).ToString
                    newRow3(a) = (myReader.GetValue(3).ToString + ", " + myReader.GetValue(4).ToString + " - " + myReader.GetValue(5).ToString)
                    newRow4(a) = " "
                    newRow5(a) = " "

                Else
                    dt.Rows(iRowPg * 5 + 0).Item(a) = (myReader.GetValue(0).ToString + ", " + myReader.GetValue(1).ToString)
                    dt.Rows(iRowPg * 5 + 1).Item(a) = (myReader.GetValue(2).ToString)
                    dt.Rows(iRowPg * 5 + 2).Item(a) = (myReader.GetValue(3).ToString + ", " + myReader.GetValue(4).ToString + " - " + myReader.GetValue(5).ToString)
                    dt.Rows(iRowPg * 5 + 3).Item(a) = " "
                    dt.Rows(iRowPg * 5 + 4).Item(a) = " "

                End If
            End If
            myConnection.Close()

            'add rows to datatable
            If a = 0 Then
                dt.Rows.Add(newRow1)
                dt.Rows.Add(newRow2)
                dt.Rows.Add(newRow3)
                dt.Rows.Add(newRow4)
                dt.Rows.Add(newRow5)
            End If

            iRowPg = iRowPg + 1 'increments the row from 0 to 3 then to 4.
            iCheckRemainder = iRowPg Mod onPageRows

            ' If labels print is going past beginning of next label row.
            If iCheckRemainder = 0 Then

                a = a + 1   'increments label column from 0 to 1 then to 2.
                iRowPg = rec1 * onPageRows

                If a = iCols - 2 Then
                    a = 0   'increments label column from 2 to 0.
                    rec1 = rec1 + 1  'moves on to the next label row.
                    iRowPg = 0  'increments row back to 0.  This could be used with 30 labels
                End If
            End If
        Next


        DataGrid1.DataSource = dt.DefaultView

        'return a dataview from datatable
        Return dt.DefaultView
    End Function


    Private Sub labels_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Dim myRef As Form1 = Form1
        myRef.Focus()
    End Sub
    Private Sub SetupReport()
        ' onPageRows is set before GetData3 runs, because the column wrap divides by it.
        onPageRows = 10
        ' !!! Setup for 10 labels per page of 30 !!!

        '5162  4-2/18-inches x 3-3/8-inches 2 wide 7 tall     14 labels per page
        '5160  3-inches x 2-5/8-inches      3 wide 10 tall    30 labels per page
        '5260  1-inch    x 2-5/8-inches       


        ' Name of the Data Source 
        Dim view As DataView = GetData3()

        ' Declare the columns we will use in our report 
        Dim col1, col2, col3, colspace1, colspace2 As ColumnInformation


        col1 = New ColumnInformation( _
          "FirstName1", 2.5!, StringAlignment.Near)

        col2 = New ColumnInformation( _
            "FirstName2", 2.5!, StringAlignment.Near)

        col3 = New ColumnInformation( _
            "FirstName3", 2.5!, StringAlignment.Near)

        colspace1 = New ColumnInformation( _
            "space1", 0.5!, StringAlignment.Near)

        colspace2 = New ColumnInformation( _
            "space2", 0.5!, StringAlignment.Near)
        ' Setup the report 
        With Me.TabularReport1

            .ClearColumns() 'Before adding new columns, remove old ones 
            .AddColumn(col1)
            .AddColumn(colspace1)
            .AddColumn(col2)
            .AddColumn(colspace2)
            .AddColumn(col3)

            .DataView = view
            .HeaderHeight = 0.1
            .FooterHeight = 0.1
            ' GraphicsUnit.Document is 1/300 inch, so 47 units is about 11.3 points.
            .DetailFont = New Font("Arial", "47", FontStyle.Regular, GraphicsUnit.Document)
            .DetailBrush = System.Drawing.Brushes.Black
            .DocumentName = ""
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = 0
            .PrinterSettings.DefaultPageSettings.Margins.Top = 0
            .PrinterSettings.DefaultPageSettings.Margins.Left = 0
            .PrinterSettings.DefaultPageSettings.Margins.Right = 0

            ' Margins are in hundredths of an inch: 50 is half an inch and 25 is a quarter inch.
            .DefaultPageSettings.Margins.Bottom = 50
            .DefaultPageSettings.Margins.Top = 50
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 25


        End With
    End Sub


    Private Sub SetupReport1()
        ' onPageRows is set before GetData runs, because the column wrap divides by it.
        onPageRows = 7
        ' !!! Setup for 7 labels per page of 30 !!!

        '5162  4-2/18-inches x 3-3/8-inches 2 wide 7 tall     14 labels per page
        '5160  3-inches x 2-5/8-inches      3 wide 10 tall    30 labels per page
        '5260  1-inch    x 2-5/8-inches       


        ' Name of the Data Source 
        Dim view As DataView = GetData()


        ' Declare the columns we will use in our report 
        Dim col1, col2, colspace1 As ColumnInformation


        col1 = New ColumnInformation( _
          "FirstName1", 3.6!, StringAlignment.Near)

        colspace1 = New ColumnInformation( _
          "space1", 1.0!, StringAlignment.Center)

        col2 = New ColumnInformation( _
            "FirstName2", 3.6!, StringAlignment.Near)

        ' Setup the report 
        With Me.TabularReport1

            .ClearColumns() 'Before adding new columns, remove old ones 
            .AddColumn(col1)
            .AddColumn(colspace1)
            .AddColumn(col2)


            .DataView = view
            .HeaderHeight = 0.0
            .FooterHeight = 0.0
            .DetailFont = New Font("Arial", "11", FontStyle.Bold, GraphicsUnit.Point)
            .DetailBrush = System.Drawing.Brushes.Black
            .DocumentName = ""
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = 35
            .PrinterSettings.DefaultPageSettings.Margins.Top = 40
            .PrinterSettings.DefaultPageSettings.Margins.Left = 35
            .PrinterSettings.DefaultPageSettings.Margins.Right = 35

            ' Margins are in hundredths of an inch: 35 is 0.35 inch and 40 is 0.4 inch.
            .DefaultPageSettings.Margins.Bottom = 35
            .DefaultPageSettings.Margins.Top = 40
            .DefaultPageSettings.Margins.Left = 35
            .DefaultPageSettings.Margins.Right = 35

        End With
    End Sub


    Private Sub SetupReport2()
        ' This uses the same seven-row blocks as SetupReport1, but with five labels per column.
        ' onPageRows must be set before GetData runs.
        onPageRows = 5
        ' !!! Setup for 5 labels per page of 30 !!!

        '5162  4-2/18-inches x 3-3/8-inches 2 wide 7 tall     14 labels per page
        '5160  3-inches x 2-5/8-inches      3 wide 10 tall    30 labels per page
        '5260  1-inch    x 2-5/8-inches       
        '5163  4inches x 2inches 2 wide 5 tall

        ' Name of the Data Source 
        Dim view As DataView = GetData()


        ' Declare the columns we will use in our report 
        Dim col1, col2, colspace1 As ColumnInformation

        col1 = New ColumnInformation( _
          "FirstName1", 3.85!, StringAlignment.Near)

        colspace1 = New ColumnInformation( _
          "space1", 0.5!, StringAlignment.Near)

        col2 = New ColumnInformation( _
            "FirstName2", 3.85!, StringAlignment.Near)

        ' Setup the report 
        With Me.TabularReport1

            .ClearColumns() 'Before adding new columns, remove old ones 
            .AddColumn(col1)
            .AddColumn(colspace1)
            .AddColumn(col2)

            .DataView = view
            .HeaderHeight = 0.0
            .FooterHeight = 0.0
            .DetailFont = New Font("Arial", "16", FontStyle.Bold, GraphicsUnit.Point)
            .DetailBrush = System.Drawing.Brushes.Black
            .DocumentName = ""
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = 35
            .PrinterSettings.DefaultPageSettings.Margins.Top = 35
            .PrinterSettings.DefaultPageSettings.Margins.Left = 35
            .PrinterSettings.DefaultPageSettings.Margins.Right = 35
            .DefaultPageSettings.Margins.Bottom = 35
            .DefaultPageSettings.Margins.Top = 35
            .DefaultPageSettings.Margins.Left = 35
            .DefaultPageSettings.Margins.Right = 35

        End With
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the sheet choice to labels per sheet (30, 14 or 10). That number bounds the start-label
    ''' choices.
    ''' </summary>
    Private Sub fontCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontCombo.SelectedIndexChanged
        If fontCombo.SelectedIndex = 0 Then
            labelStartCount = 30
        ElseIf fontCombo.SelectedIndex = 1 Then
            labelStartCount = 14
        ElseIf fontCombo.SelectedIndex = 2 Then
            labelStartCount = 10
        Else
            ' Reached when the typed text matches no listed item, since this combo's style allows
            ' typing. Setting the index raises this handler again, which fills the choices; the
            ' lines below repeat that.
            fontCombo.SelectedIndex = 0
            labelStartCount = 30
        End If
        fillCombo1()
    End Sub
    ''' <summary>
    ''' Rebuilds the start choices as 1 to labelStartCount and resets the start to label 1, so a
    ''' start beyond the new sheet size cannot stay selected.
    ''' </summary>
    Private Sub fillCombo1()

        'clear combo box
        ComboBox1.Items.Clear()
        Dim count As Integer = 0

        'fill combo1 for how many labels to start on
        For count = 1 To labelStartCount
            ComboBox1.Items.Add(count.ToString)
        Next count

        'set label start to 1
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds one row per label for the Crystal report. Start label N adds N - 1 blank rows first.
    ''' Then it adds one row per print-list entry, in list order.
    ''' </summary>
    Private Sub newLabelReport()

        Dim ds As DataTable = New DataTable("Contributors")  ' create datasource
        ds.Columns.Add("FirstName")   ' add columns
        ds.Columns.Add("Address")
        ds.Columns.Add("State")

        Dim iLabels, i As Integer
        ' A non-numeric start leaves iLabels at 0, so no blank rows are added.
        If IsNumeric(ComboBox1.Text) Then   ' Start labels in for loop at start value selected on form
            iLabels = Val(ComboBox1.Text)   'iLabel was count as string it is now iLabel
        End If
        Dim dr As DataRow
        For i = 1 To iLabels - 1
            dr = ds.NewRow
            dr.Item("FirstName") = " "
            dr.Item("Address") = " "
            dr.Item("State") = " "
            ds.Rows.Add(dr)


            ' after placing blank labels start adding names


        Next i
        For i = 0 To ListBox2.Items.Count - 1
            dr = ds.NewRow
            Dim myConnection As System.Data.OleDb.OleDbConnection
            Dim myCommand As System.Data.OleDb.OleDbCommand
            Dim myReader As System.Data.OleDb.OleDbDataReader
            Dim myParameter1, myParameter2 As System.Data.OleDb.OleDbParameter
            Dim myfirstNameParam, myLastNameParam As String

            myConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " + Environment.CurrentDirectory + "\talvetra.mdb")
            myConnection.Open()

            myLastNameParam = ListBox2.Items.Item(i)
            myfirstNameParam = ListBox2.Items.Item(i)
            ' The first name is everything after the comma and the space that follows it. Mid
            ' stops at the end of the string, so the length only needs to be large enough. For
            ' "AB, CD" the comma is at 3, the first name from position 5 is "CD", and the last
            ' name is "AB".
            myfirstNameParam = Mid(myfirstNameParam, InStr(myfirstNameParam, ",") + 2, Len(myfirstNameParam) - 1)
            myLastNameParam = Mid(myLastNameParam, 1, (InStr(myLastNameParam, ",") - 1))
            myParameter1 = New System.Data.OleDb.OleDbParameter("@lastName", myLastNameParam)
            myParameter2 = New System.Data.OleDb.OleDbParameter("@firstName", myfirstNameParam)
            myCommand = New System.Data.OleDb.OleDbCommand("Select LastName, FirstName, Address, city, State, Zip FROM Contributors where firstName = @firstName AND lastName = @lastName", myConnection)
            ' OLE DB parameters bind by position, not by name. They are added in the order the
            ' WHERE clause uses them: first name, then last name. Swapping these two lines swaps
            ' the values.
            myCommand.Parameters.Add(myParameter2)
            myCommand.Parameters.Add(myParameter1)

            myReader = myCommand.ExecuteReader()
            ' If several contributors share both names, only the first row returned is used.
            If myReader.Read Then
                dr.Item("FirstName") = "  " + myReader.GetValue(1).ToString + "  " + myReader.GetValue(0).ToString
                dr.Item("Address") = "  " + myReader.GetValue(2).ToString
                dr.Item("State") = "  " + myReader.GetValue(3).ToString + ", " + myReader.GetValue(4).ToString + "   " + myReader.GetValue(5).ToString


            End If
            myConnection.Close()
            ' The row is added even when nothing matched. That label prints blank and later names
            ' keep their places.
            ds.Rows.Add(dr)
        Next i

        Dim myReport As CrystalReport1 = New CrystalReport1
        Dim myViewer As ReportContainerForm = New ReportContainerForm
        ' ds becomes the data of the report's first table.
        myReport.Database.Tables(0).SetDataSource(ds)
        myViewer.CrystalReportViewer1.ReportSource = myReport
        myViewer.Show()

    End Sub


    ''' <summary>
    ''' Moves only the selected entries, walking backwards so removals do not shift the indexes
    ''' still to be checked.
    ''' </summary>
    Private Sub btnAddOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddOne.Click

        Dim iCount, i As Integer
        iCount = ListBox1.Items.Count - 1     'set items selected in lb1.

        For i = 0 To ListBox1.Items.Count - 1
            If (ListBox1.GetSelected(iCount - i)) Then

                ListBox2.Items.Add(ListBox1.Items.Item(iCount - i).ToString)
                ListBox1.Items.RemoveAt(iCount - i)
            End If
        Next i
    End Sub


    ''' <summary>
    ''' Moves every entry back, walking from the end so each RemoveAt leaves lower indexes in place.
    ''' </summary>
    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        Dim i As Integer
        Dim iCount As Integer
        iCount = ListBox2.Items.Count - 1     'set items selected in lb2.

        For i = 0 To ListBox2.Items.Count - 1
            ListBox1.Items.Add(ListBox2.Items.Item(iCount - i).ToString)
            ListBox2.Items.RemoveAt(iCount - i)
        Next i
    End Sub

    ''' <summary>
    ''' Moves only the selected entries back, walking backwards so removals do not shift the indexes
    ''' still to be checked.
    ''' </summary>
    Private Sub btnRemoveOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveOne.Click

        Dim iCount, i As Integer
        iCount = ListBox2.Items.Count - 1     'set items selected in lb2.

        For i = 0 To ListBox2.Items.Count - 1
            If (ListBox2.GetSelected(iCount - i)) Then

                ListBox1.Items.Add(ListBox2.Items.Item(iCount - i).ToString)
                ListBox2.Items.RemoveAt(iCount - i)
            End If
        Next i
    End Sub
End Class
