''' <summary>
''' The Contributions tab: weekly and other contributions per member.
''' </summary>
Public Class ContributionTests
    ''' <summary>
    ''' Starts the program with two contributors inserted before Form1 first loads. It then switches
    ''' to the TabPage2 tab and picks 2026 in yearCombo, so the saves below are filed under that
    ''' year. Ann Adams is member 1 and Bob Brown member 2.
    ''' </summary>
    Private Function TwoMembers() As church.Form1
        Dim main As church.Form1 = StartProgram(Sub()
                                                    Execute("insert into Contributors (MemberNumber, FirstName, LastName) values (1, 'Ann', 'Adams')")
                                                    Execute("insert into Contributors (MemberNumber, FirstName, LastName) values (2, 'Bob', 'Brown')")
                                                End Sub)
        main.TabControl1.SelectedTab = main.TabPage2
        main.yearCombo.SelectedItem = "2026"
        Return main
    End Function

    ''' <summary>
    ''' Saves a weekly amount. The Sunday is chosen by its position in sundayCombo and TextBox2 gets
    ''' a fixed "101". Button5 is clicked with no dialog handler, so callers pass only amounts the
    ''' form accepts.
    ''' </summary>
    Private Sub SaveWeekly(ByVal main As church.Form1, ByVal sunday As Integer, ByVal amount As String)
        main.sundayCombo.SelectedIndex = sunday
        main.TextBox1.Text = amount
        main.TextBox2.Text = "101"
        Click(main.Button5)
    End Sub

    ''' <summary>
    ''' MonthCalendar.SetDate moves the selection without raising DateSelected, so OnDateSelected is
    ''' raised by hand for the form to pick up the date. Any message box the save shows is answered
    ''' with OK.
    ''' </summary>
    Private Sub SaveOther(ByVal main As church.Form1, ByVal type As String, ByVal day As Date, ByVal amount As String)
        main.otherCombo.Text = type
        main.MonthCalendar2.SetDate(day)
        Raise(main.MonthCalendar2, "OnDateSelected", New DateRangeEventArgs(day, day))
        main.TextBox3.Text = amount
        Answering(DialogResult.OK, Sub() Click(main.Button6))
    End Sub

    <Fact>
    Public Sub ChoosingAMemberSetsWhatTheOtherFormsRead()
        Dim main As church.Form1 = TwoMembers()
        ' Button10 moves from Ann to Bob. The shared fields on Form1 then hold his member number,
        ' his "Last, First" name and the chosen year.
        Click(main.Button10)
        Assert.Equal("Brown, Bob", main.membersList.Text)
        Assert.Equal("2", church.Form1.userString)
        Assert.Equal("Brown, Bob", church.Form1.nameString)
        Assert.Equal("2026", church.Form1.yearString)
        ' At the second of two members, Button9 leaves the selection where it is. Button8 and then
        ' Button7 bring the shared member number back to 1.
        Click(main.Button9)
        Assert.Equal(1, main.membersList.SelectedIndex)
        Click(main.Button8)
        Click(main.Button7)
        Assert.Equal("1", church.Form1.userString)
    End Sub

    <Fact>
    Public Sub WeeklyIsSavedEditedAndSurvivesARestart()
        Dim main As church.Form1 = TwoMembers()
        SaveWeekly(main, 0, "25")
        ' Index 16 is the entry shown as "Apr 2nd Sun". After the restart it is stored as 12 April
        ' 2026, the second Sunday of that April, since the 5th is the first.
        SaveWeekly(main, 16, "10.50")
        Assert.Equal(2, CType(main.DataGrid1.DataSource, DataTable).Rows.Count)
        ' Choosing row 1 loads that row back into the editors. The amount comes back as the stored
        ' number, "10.5", rather than the typed "10.50".
        main.DataGrid1.CurrentCell = New DataGridCell(1, 0)
        Assert.Equal("10.5", main.TextBox1.Text)
        Assert.Equal("Apr 2nd Sun", main.sundayCombo.Text)
        main.TextBox1.Text = "12"
        ' Saving a loaded row replaces it: after the restart there are still two rows, and the
        ' second holds 12.
        Click(main.Button5)
        main = Restart()
        main.yearCombo.SelectedItem = "2026"
        Dim weekly As DataTable = CType(main.DataGrid1.DataSource, DataTable)
        Assert.Equal(2, weekly.Rows.Count)
        Assert.Equal(New Date(2026, 4, 12), weekly.Rows(1)("ContributionDate"))
        Assert.Equal(12.0, weekly.Rows(1)("Amount"))
        ' The 25 falls in fqlabel and the 12 in sqlabel, and totallabel shows their sum, 37.
        Assert.Equal("$25.00", main.fqlabel.Text)
        Assert.Equal("$12.00", main.sqlabel.Text)
        Assert.Equal("$37.00", main.totallabel.Text)
    End Sub

    <Fact>
    Public Sub AmountsThatAreNotNumbersAreRefused()
        Dim main As church.Form1 = TwoMembers()
        main.sundayCombo.SelectedIndex = 0
        ' An empty field, a word, a currency sign and a thousands separator are each met by
        ' exactly one message box.
        For Each amount As String In New String() {"", "ten", "$5", "1,000"}
            main.TextBox1.Text = amount
            Assert.Single(Answering(DialogResult.OK, Sub() Click(main.Button5)))
        Next
        main.otherCombo.Text = "Building"
        main.TextBox3.Text = "ten"
        Assert.Equal("Please enter amount as numeric", Assert.Single(Answering(DialogResult.OK, Sub() Click(main.Button6))))
        ' The five refused saves, weekly and other, leave the Contributions table empty.
        Assert.Equal(0, Sql("Select Count(*) from Contributions").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub OtherIsSavedWithANewTypeAndAnEditReplacesIt()
        Dim main As church.Form1 = TwoMembers()
        SaveOther(main, "Building", New Date(2026, 8, 2), "50")
        ' A type typed into otherCombo, rather than picked from its list, is added to the list on
        ' save.
        Assert.Contains("Building", main.otherCombo.Items.Cast(Of String))
        Assert.Equal("$50.00", main.otherlabel.Text)
        main.DataGrid2.CurrentCell = New DataGridCell(0, 0)
        Assert.Equal("50", main.TextBox3.Text)
        main.TextBox3.Text = "75"
        ' Editing the loaded row changes its amount but keeps its date, and leaves one row, not
        ' two.
        Answering(DialogResult.OK, Sub() Click(main.Button6))
        Dim other As DataTable = Sql("Select ContributionType, Amount, ContributionDate from Contributions")
        Assert.Equal(1, other.Rows.Count)
        Assert.Equal(75.0, other.Rows(0)("Amount"))
        Assert.Equal(New Date(2026, 8, 2), other.Rows(0)("ContributionDate"))
        Assert.Equal("$75.00", main.totallabel.Text)
    End Sub

    <Fact>
    Public Sub DeleteAContributionThroughDeleteCon()
        Dim main As church.Form1 = TwoMembers()
        SaveWeekly(main, 0, "25")
        SaveOther(main, "Building", New Date(2026, 8, 2), "50")
        ' Button18 opens deleteCon. The handler picks the first entry in ListBox1 and clicks
        ' Button1, then picks the first entry in ListBox2 and clicks Button2 and Button3. It then
        ' closes the dialog with OK.
        WithDialogs(Sub() Click(main.Button18),
                    Function(dialog)
                        Dim delete As church.deleteCon = TryCast(dialog, church.deleteCon)
                        If delete Is Nothing Then Return DialogResult.None
                        delete.ListBox1.SelectedIndex = 0
                        Click(delete.Button1)
                        delete.ListBox2.SelectedIndex = 0
                        Click(delete.Button2)
                        Click(delete.Button3)
                        Return DialogResult.OK
                    End Function)
        ' Afterwards neither the weekly nor the other contribution is left, and the total reads
        ' $0.00.
        Assert.Equal(0, Sql("Select Count(*) from Contributions").Rows(0)(0))
        Assert.Equal("$0.00", main.totallabel.Text)
    End Sub
End Class
