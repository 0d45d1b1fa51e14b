''' <summary>
''' The Reports tab and the Reports and Tools menus.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' Builds data relative to today so the tests hold on any date. Ann gives 20 (weekly, 4
    ''' January) and 30.5 (Building, today) this year, Bob gives 100 last year, and Cy gives
    ''' nothing. Only Ann has a phone.
    ''' </summary>
    Private Function WithContributions() As church.Form1
        Dim thisYear As Integer = Today.Year
        Return StartProgram(Sub()
                                ' Ann's birthday is the 3rd of the current month. Bob's is in the
                                ' next month, wrapping December to January through Mod 12, with
                                ' the current month's number as its day; in March his is
                                ' "4/3/1970".
                                Execute("insert into Contributors (MemberNumber, FirstName, LastName, Address, Phone, Birthday) values (1, 'Ann', 'Adams', '1 Main St', '555-0101', ?)", Today.Month & "/3/1960")
                                Execute("insert into Contributors (MemberNumber, FirstName, LastName, Address, Birthday) values (2, 'Bob', 'Brown', '2 Oak St', ?)", (Today.Month Mod 12 + 1) & "/" & Today.Month & "/1970")
                                Execute("insert into Contributors (MemberNumber, FirstName, LastName) values (3, 'Cy', 'Cole')")
                                Execute("insert into Contributions (MemberNumber, [Year], ContributionDate, Amount, ContributionType) values (1, ?, ?, 20, 'weekly')", thisYear.ToString, New Date(thisYear, 1, 4))
                                Execute("insert into Contributions (MemberNumber, [Year], ContributionDate, Amount, ContributionType) values (1, ?, ?, 30.5, 'Building')", thisYear.ToString, Today)
                                Execute("insert into Contributions (MemberNumber, [Year], ContributionDate, Amount, ContributionType) values (2, ?, ?, 100, 'weekly')", (thisYear - 1).ToString, New Date(thisYear - 1, 5, 3))
                            End Sub)
    End Function

    ''' <summary>
    ''' The report that a click shows in a ReportContainerForm, which is closed again.
    ''' </summary>
    Private Function Shown(ByVal action As Action) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Runs action, takes the last ReportContainerForm opened, reads the report it shows and
        ' closes it again, so viewers do not pile up between checks.
        action()
        Dim viewer As church.ReportContainerForm = Application.OpenForms.OfType(Of church.ReportContainerForm).Last()
        Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = viewer.CrystalReportViewer1.ReportSource
        viewer.Close()
        Return report
    End Function

    ''' <summary>
    ''' Returns one column's values from the report's data rows, in their order.
    ''' </summary>
    Private Function Column(ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal name As String) As Object()
        Return report.DataSource.Rows.Cast(Of DataRow).Select(Function(r) r(name)).ToArray()
    End Function

    <Fact>
    Public Sub ContributorListsShowEveryContributor()
        Dim main As church.Form1 = WithContributions()
        ' Button13's list has all three contributors sorted by last name, including Cy, though he
        ' has no address or gifts.
        Dim report = Shown(Sub() Click(main.Button13))
        Assert.IsType(Of church.Contributors)(report)
        Assert.Equal(New Object() {"Adams", "Brown", "Cole"}, Column(report, "LastName"))
        Assert.Equal("555-0101", Column(report, "Phone")(0))
        ' Button19 and Button15 show the details and birth date lists over the same contributors,
        ' with Ann's row first in each.
        report = Shown(Sub() Click(main.Button19))
        Assert.IsType(Of church.ContributorsDetails)(report)
        Assert.Equal("1 Main St", Column(report, "Address")(0))
        report = Shown(Sub() Click(main.Button15))
        Assert.IsType(Of church.ContributorsBirthDate)(report)
        Assert.Equal(Today.Month & "/3/1960", Column(report, "Birthday")(0))
    End Sub

    <Fact>
    Public Sub YearEndGivesEachMembersTotalWithTheOrganization()
        Dim main As church.Form1 = WithContributions()
        ' orginfo.dat is written after the start, so the report reads it when the report is made.
        ' Its lines are name=value pairs.
        IO.File.WriteAllLines(IO.Path.Combine(ProgramFolder, "orginfo.dat"), {"orgName=First Church", "orgAddress=9 Elm St", "orgCity=Springfield", "orgState=IL", "orgZip=62701"})
        main.yearEndCombo.SelectedItem = Today.Year.ToString
        ' For this year only Ann gave, and her weekly and Building gifts add to one amount: 20 +
        ' 30.5 = 50.5.
        Dim report = Shown(Sub() Click(main.Button12))
        Assert.IsType(Of church.crsRptUserReport)(report)
        Assert.Equal(New Object() {"Adams"}, Column(report, "LastName"))
        Assert.Equal(50.5, Column(report, "Amount")(0))
        ' The report's parameters, keyed by name, carry the organization's details and the chosen
        ' year.
        Dim values = report.DataDefinition.ParameterFields.ToDictionary(Function(f) f.Name, Function(f) f.Value)
        Assert.Equal("First Church", values("paramOrgName"))
        Assert.Equal("62701", values("paramOrgZip"))
        Assert.Equal(Today.Year.ToString, values("paramYear"))
        main.yearEndCombo.SelectedItem = (Today.Year - 1).ToString
        ' For last year only Bob's 100 shows. mnuWriteFormLetter gives the same data with its last
        ' parameter set to True.
        report = Shown(Sub() Click(main.mnuWriteFormLetter))
        Assert.Equal(New Object() {"Brown"}, Column(report, "LastName"))
        Assert.Equal(100.0, Column(report, "Amount")(0))
        Assert.Equal(True, report.DataDefinition.ParameterFields.Last().Value)
    End Sub

    <Fact>
    Public Sub StatsOfTheYear()
        Dim main As church.Form1 = WithContributions()
        ' Of three contributors, one gave this year (1 / 3, shown as 33.3%), for a total of
        ' $50.50.
        Assert.Equal("3", main.Label16.Text)
        Assert.Equal("1", main.Label17.Text)
        Assert.Equal("33.3%", main.Label18.Text)
        Assert.Equal("$50.50", main.Label19.Text)
        ' Label21 is the year's total divided by the month number, so in June 50.5 / 6 shows as
        ' $8.42.
        Assert.Equal(Format(50.5 / Today.Month, "c"), main.Label21.Text)
        ' Label22 is this month's giving: in January both gifts fall in it, making 50.5; otherwise
        ' it is only today's 30.5.
        Assert.Equal(Format(If(Today.Month = 1, 50.5, 30.5), "c"), main.Label22.Text)
    End Sub

    <Fact>
    Public Sub PhoneListAndThisMonthsBirthdays()
        Dim main As church.Form1 = WithContributions()
        Click(main.Button14)
        Dim phones As church.phoneList = Application.OpenForms.OfType(Of church.phoneList).Single()
        ' The phone list has only Ann, the one contributor with a phone.
        Assert.Equal(1, CType(phones.DataGrid1.DataSource, DataTable).Rows.Count)
        Dim previews As Integer = 0
        Dim preview As Func(Of Form, DialogResult) = Function(dialog)
                                                         ' In a single-line If the statements after the colon
                                                         ' belong to Then, so the count and the OK answer
                                                         ' both happen only for a preview.
                                                         If TypeOf dialog Is PrintPreviewDialog Then previews += 1 : Return DialogResult.OK
                                                         Return DialogResult.None
                                                     End Function
        WithDialogs(Sub() Click(phones.PrintGrid), preview)
        phones.Close()
        Click(main.Button16)
        ' Only Ann's birthday falls this month; Bob's is next month.
        Dim birthdays As church.This_Month_Birthdays = Application.OpenForms.OfType(Of church.This_Month_Birthdays).Single()
        Dim rows As DataTable = CType(birthdays.DataGrid1.DataSource, DataTable)
        Assert.Equal("Adams", Assert.Single(rows.Rows.Cast(Of DataRow)).Item("Last Name"))
        WithDialogs(Sub() Click(birthdays.Button1), preview)
        birthdays.Close()
        ' Each list's print button opened one preview.
        Assert.Equal(2, previews)
    End Sub

    <Fact>
    Public Sub OrganizationInfoIsSavedAndReadBack()
        Dim main As church.Form1 = WithContributions()
        Dim clicked As Boolean = False
        Dim save As Func(Of Form, DialogResult) = Function(dialog)
                                                      Dim info As church.frmUserInput = TryCast(dialog, church.frmUserInput)
                                                      ' Message boxes are answered with OK, and any form
                                                      ' other than frmUserInput is left alone.
                                                      If info Is Nothing Then Return If(dialog.GetType().Name.Contains("MessageBox"), DialogResult.OK, DialogResult.None)
                                                      If Not clicked Then
                                                          clicked = True
                                                          info.txtOrgName.Text = "Grace Church"
                                                          ' The click is queued with BeginInvoke so it runs
                                                          ' after this handler returns, letting the dialog
                                                          ' loop answer whatever the click shows. Later
                                                          ' handings of the same form do nothing.
                                                          info.BeginInvoke(New Action(Sub() Click(info.btnShow)))
                                                      End If
                                                      Return DialogResult.None
                                                  End Function
        WithDialogs(Sub() Click(main.mnuOrgInfo), save)
        ' The organization's name is written as the first line of orginfo.dat.
        Assert.Equal("orgName=Grace Church", IO.File.ReadAllLines(IO.Path.Combine(ProgramFolder, "orginfo.dat"))(0))
    End Sub

    <Fact>
    Public Sub LabelsShowTheChosenContributors()
        Dim main As church.Form1 = WithContributions()
        ' Add asks only for the last name: a contributor without a first name has a label too.
        Click(main.buttonNew)
        main.lastNameTxtBox.Text = "Dee"
        main.addressTxtBox.Text = "4 Elm St"
        Click(main.buttonAdd)
        Click(main.MenuItem6)
        Dim sheet As church.labels = Application.OpenForms.OfType(Of church.labels).Single()
        ' Button1 and then Button2 on the labels form give the first label report, with fontCombo
        ' left at its starting choice.
        Click(sheet.Button1)
        Dim report = Shown(Sub() Click(sheet.Button2))
        ' The 14 and 10 label sheets are laid out in two columns and previewed.
        For Each sheetSize As Integer In {1, 2}
            sheet.fontCombo.SelectedIndex = sheetSize
            Dim labelsShown As DataView = Nothing
            WithDialogs(Sub() Click(sheet.Button2),
                        Function(dialog)
                            If Not TypeOf dialog Is PrintPreviewDialog Then Return DialogResult.None
                            labelsShown = CType(CType(dialog, PrintPreviewDialog).Document, church.TabularReport).DataView
                            Return DialogResult.OK
                        End Function)
            ' Each label row joins its first two columns, and the Adams label must be among them.
            Assert.Contains("Adams", String.Join(" ", labelsShown.Cast(Of DataRowView).Select(Function(r) r(0).ToString & r(1).ToString)))
        Next
        sheet.Close()
        Assert.IsType(Of church.CrystalReport1)(report)
        ' The label report has a row for each of the four contributors, Dee included.
        Assert.Equal(4, report.DataSource.Rows.Count)
        ' The first name column holds "    Dee" with four leading spaces, and the address column
        ' holds "  4 Elm St" with two, as the report receives them.
        Assert.Contains("    Dee", Column(report, "FirstName"))
        Assert.Contains("  4 Elm St", Column(report, "Address"))
    End Sub
End Class
