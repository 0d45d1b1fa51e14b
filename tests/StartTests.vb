''' <summary>
''' The start over a fresh database, and the database rules that every job rests on.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartListsAContributorOfTheDatabase()
        ' The setup action inserts member 7, Jane Doe, into a fresh database. The test then
        ' expects the first list entry in "Last, First" form, the first name in its text box,
        ' RegLabel shown and the shared connection left open.
        Dim main As church.Form1 = StartProgram(Sub() Execute("insert into Contributors (MemberNumber, FirstName, LastName) values (?, ?, ?)", 7, "Jane", "Doe"))
        Assert.Equal("Doe, Jane", main.conList.Items(0))
        Assert.Equal("Jane", main.firstNameTxtBox.Text)
        Assert.True(main.RegLabel.Visible)
        Assert.Equal(ConnectionState.Open, church.DeclarationModule.DBConn.State)
    End Sub

    ''' <summary>
    ''' Each call starts from a fresh database and returns an OLE connection whose errorRaise
    ''' messages go into errors. This lets a test count whether a failing call reported itself.
    ''' </summary>
    Private Function Connection(ByVal errors As List(Of String)) As church.DBConnection
        FreshDatabase()
        Dim db As New church.DBConnection(church.dbType.OLEClient, ConnectionString)
        AddHandler db.errorRaise, Sub(message) errors.Add(message)
        Return db
    End Function

    <Fact>
    Public Sub DatabaseBindsByPositionAndKeepsColumnTypes()
        Dim errors As New List(Of String)
        Dim db As church.DBConnection = Connection(errors)
        Assert.True(db.updateCommand("insert into Contributions (MemberNumber, [Year], ContributionDate, Amount) values (@a, ?, @x, @y)", "", Nothing, Parameters(3, "2026", "12/15/2026", "$25.00")))
        Dim row As DataRow = db.SelectCommand("Select MemberNumber, [Year], ContributionDate, Amount from Contributions where ContributionDate = ?", Nothing, Parameters("12/15/2026")).Tables(0).Rows(0)
        ' Read back, member 3 is an integer, the year stays the text "2026", the text "12/15/2026"
        ' comes back as a Date and "$25.00" comes back as the number 25.
        Assert.Equal(3, CInt(row(0)))
        Assert.Equal("2026", row(1))
        Assert.Equal(New Date(2026, 12, 15), row(2))
        Assert.Equal(25.0, row(3))
        ' An update that finds no row runs the insert statement with the same values.
        Assert.True(db.updateCommand("update Contributors set LastName = ? where MemberNumber = ?", "insert into Contributors (LastName, MemberNumber) values (?, ?)", Nothing, Parameters("Doe", 9)))
        ' Member 9 did not exist before, so its LastName can only have come from the second
        ' statement.
        Assert.Equal("Doe", db.SelectCommand("Select LastName from Contributors where MemberNumber = 9").Tables(0).Rows(0)(0))
        ' Neither the mixed binding nor the update-then-insert is expected to raise the error
        ' event.
        Assert.Empty(errors)
    End Sub

    ''' <summary>
    ''' Contributions is rebuilt with every column but the key and MemberNumber as VARCHAR, holding
    ''' one dollar amount and one empty amount. After start, ContributionDate is expected as a Date,
    ''' '$25.00' as 25 and '' as DBNull.
    ''' </summary>
    <Fact>
    Public Sub AStartTypesTheTextColumnsOfAnOldDatabaseWithEmptyValues()
        Dim messages As New List(Of String)
        WithDialogs(Sub() StartProgram(Sub()
                                           Execute("drop table Contributions")
                                           Execute("create table Contributions (ContribID INTEGER PRIMARY KEY AUTOINCREMENT, MemberNumber INT, [Year] VARCHAR(50), SundayID VARCHAR(50), ContributionDate VARCHAR(50), Amount VARCHAR(50), ContributionType VARCHAR(125), CheckNumOther VARCHAR(50))")
                                           Execute("insert into Contributions (MemberNumber, ContributionDate, Amount) values (1, '12/15/2026', '$25.00')")
                                           Execute("insert into Contributions (MemberNumber, ContributionDate, Amount) values (1, '12/15/2026', '')")
                                       End Sub),
                    Function(dialog)
                        ' Every dialog's text is recorded and answered OK, so any message shown
                        ' during the start fails the empty check below.
                        messages.Add(dialog.Text)
                        Return DialogResult.OK
                    End Function)
        Assert.Empty(messages)
        Dim rows As DataTable = Sql("Select ContributionDate, Amount from Contributions Order By ContribID")
        Assert.Equal(New Date(2026, 12, 15), rows.Rows(0)(0))
        Assert.Equal(25.0, rows.Rows(0)(1))
        Assert.Equal(DBNull.Value, rows.Rows(1)(1))
    End Sub

    <Fact>
    Public Sub DeleteOfNothingAndMaxOfNoRows()
        Dim errors As New List(Of String)
        Dim db As church.DBConnection = Connection(errors)
        ' Max over an empty table is expected to give 0 rather than a null.
        Assert.Equal(0, db.getMax("Select Max(MemberNumber) from Contributors"))
        ' When no row matches, the delete returns False. With the trailing "" and False arguments
        ' it raises no error event.
        Assert.False(db.deleteStatment("delete from Contributors where MemberNumber = ?", Nothing, Parameters(1), "", False))
        Assert.Empty(errors)
        ' The same delete with default arguments raises exactly one error message.
        Assert.False(db.deleteStatment("delete from Contributors where MemberNumber = ?", Nothing, Parameters(1)))
        Assert.Equal(1, errors.Count)
    End Sub

    <Fact>
    Public Sub TabularReportGoesOnWhereThePageEnded()
        Dim table As New DataTable
        table.Columns.Add("Name")
        ' 150 rows at 12 point are meant to overflow a single page.
        For i As Integer = 1 To 150
            table.Rows.Add("Row " & i)
        Next
        Dim report As New church.TabularReport
        report.AddColumn(New church.ColumnInformation("Name", 2, StringAlignment.Near))
        report.DataView = table.DefaultView
        report.DetailFont = New Font("Arial", 12)
        ' A PreviewPrintController renders pages in memory, and GetPreviewPageInfo gives the pages
        ' of the latest print, so pages can be counted without a printer.
        Dim controller As New Printing.PreviewPrintController
        report.PrintController = controller
        report.Print()
        Dim pages As Integer = controller.GetPreviewPageInfo().Length
        Assert.True(pages > 1)
        ' Printing the same report again must give the same page count, not continue from the page
        ' where the last print ended.
        report.Print()
        Assert.Equal(pages, controller.GetPreviewPageInfo().Length)
        table.Rows.Clear()
        table.Rows.Add("One")
        ' After the rows shrink to one, a new print must fit on a single page.
        report.Print()
        Assert.Single(controller.GetPreviewPageInfo())
    End Sub
End Class
