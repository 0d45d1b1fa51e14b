' Handles Form1's contribution entry: choosing a date from a pop-up calendar, copying a selected
' grid row into the edit fields, and saving an "other" contribution. The date combos act as
' single-value holders: each new date replaces item 0 and is then selected. Picking a row in
' DataGrid2 fills the edit fields and selects the matching contribIDList item. Saving then checks
' the inputs and may add a new contribution type to Lists. If a contribIDList item is selected, it
' deletes that record first. It then inserts the new row and reloads the grids and reports.
Imports System.Data.OleDb
Imports System.Drawing.Printing




Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub dateCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)

    End Sub

    Private Sub MonthCalendar3_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)

    End Sub

    ''' <summary>
    ''' Removing item 0 before adding keeps datecombo2 at one entry, so index 0 is always the date
    ''' just picked from the calendar.
    ''' </summary>
    Private Sub MonthCalendar3_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar3.DateSelected
        MonthCalendar3.Visible = False
        If datecombo2.Items.Count > 0 Then

            datecombo2.Items.RemoveAt(0)

        End If

        Dim memberdate As Date = MonthCalendar3.SelectionStart
        datecombo2.Items.Add(memberdate.Date.ToShortDateString)
        datecombo2.SelectedIndex = 0


    End Sub
    ''' <summary>
    ''' Opening the drop-down shows the calendar in front of the list instead. A single-day
    ''' selection limit makes SelectionStart the only chosen date.
    ''' </summary>
    Private Sub datecombo2_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles datecombo2.DropDown
        MonthCalendar3.Visible = True
        MonthCalendar3.Focus()
        MonthCalendar3.BringToFront()
        MonthCalendar3.MaxSelectionCount = 1
    End Sub

    Private Sub datecombo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Shows the member search dialog modally; its result is not read here.
    ''' </summary>
    Private Sub buttonFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonFind.Click
        Dim dlgFind As New frmFindMember()

        dlgFind.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies row n of DataGrid1 into the edit fields by column position: 3 is the amount, 2 goes
    ''' to TextBox2, 1 to sundayCombo, and 0 is reduced to its year.
    ''' </summary>
    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        Dim n As Integer

        n = DataGrid1.CurrentCell.RowNumber

        ' The amount round-trips through Double, so a stored "12.50" shows as "12.5".
        TextBox1.Text = CStr(CDbl(DataGrid1.Item(n, 3).ToString))
        TextBox2.Text = DataGrid1.Item(n, 2).ToString
        sundayCombo.Text = DataGrid1.Item(n, 1).ToString
        yearCombo.Text = Format(DataGrid1.Item(n, 0), "yyyy")

    End Sub

    ''' <summary>
    ''' Same row-to-fields copy for DataGrid2. The date in column 0 replaces conDateCombo's single
    ''' item, so the save handler finds a selected date.
    ''' </summary>
    Private Sub DataGrid2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid2.CurrentCellChanged
        Dim n As Integer


        n = DataGrid2.CurrentCell.RowNumber

        TextBox3.Text = CStr(CDbl(DataGrid2.Item(n, 3).ToString))
        txtchkother.Text = DataGrid2.Item(n, 2).ToString
        otherCombo.Text = DataGrid2.Item(n, 1).ToString
        If conDateCombo.Items.Count > 0 Then

            conDateCombo.Items.RemoveAt(0)

        End If
        conDateCombo.Items.Add(DataGrid2.Item(n, 0).ToString)
        conDateCombo.SelectedIndex = 0

        ' Row n of the grid lines up with item n of contribIDList, which holds the ContribID.
        ' Selecting it marks the next save as an edit of this record.
        contribIDList.SelectedIndex = n

    End Sub


    ''' <summary>
    ''' Wired to both btnUpdateOtherContributions and Button6. Each check exits early, so nothing is
    ''' written unless every check passes.
    ''' </summary>
    Private Sub btnUpdateOtherContributions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateOtherContributions.Click, Button6.Click

        If Not IsNumeric(TextBox3.Text) Then
            MsgBox("Please enter amount as numeric", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        'Do not allow the $ sign in the amount field on the database
        If InStr(TextBox3.Text, "$") <> 0 Then
            MsgBox("Please do not use the $ sign when entering Amounts!", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        'Do not allow comma in the amount field on the database
        If InStr(TextBox3.Text, ",") <> 0 Then
            MsgBox("Please do not use a comma when entering Amounts!", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        ' A type counts as given if it is either picked from the list or typed in.
        If otherCombo.SelectedIndex < 0 And otherCombo.Text = "" Then
            MsgBox("Please Enter or Select a Contribution Type", MsgBoxStyle.OkOnly, "Warning")
            Exit Sub
        End If

        If TextBox3.Text = "" Then
            MsgBox("Please Enter An Amount", MsgBoxStyle.OkOnly, "Warning")
            Exit Sub
        End If

        If Not IsNumeric(TextBox3.Text) Then
            MsgBox("The amount has to be a numeric value", MsgBoxStyle.OkOnly, "Warning")
            Exit Sub
        End If

        ' Val("0.00") gives 0, which asks for confirmation rather than rejecting.
        If Val(TextBox3.Text) = 0 Then
            Dim result As MsgBoxResult
            result = MsgBox("You have Entered an Amount: $ 0" + vbCrLf + "Do you wish to continue?", MsgBoxStyle.YesNo, "Warning")
            If result = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If conDateCombo.SelectedIndex < 0 Then
            MsgBox("Please select a date", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If
        ' The amount is stored as currency text, e.g. "12.5" becomes "$12.50" under a US culture.
        ' The earlier "$" ban means the only symbol comes from this format.
        TextBox3.Text = Format(Val(TextBox3.Text), "c")

        Dim lbchoice As Integer
        Dim contype As String

        lbchoice = otherCombo.SelectedIndex

        ' A typed name that matches no list entry is treated as a new type.
        If lbchoice = -1 And otherCombo.Items.IndexOf(otherCombo.Text) < 0 Then
            'insert into database and add to listbox
            contype = otherCombo.Text
            Dim response As MsgBoxResult
            ' With OkOnly the box returns Ok, so the insert branch runs.
            response = MsgBox("'" & contype & "' will be added to your list of Type's of Contributions." & vbCrLf & " ", MsgBoxStyle.OkOnly, "Notice")
            If response = MsgBoxResult.Cancel Then
                Exit Sub
            Else
                Dim typeParams(0) As OleDbParameter
                typeParams(0) = New OleDbParameter("@ContributionType", contype)
                m_dbConn.updateCommand("insert into Lists (ContributionType) values (@ContributionType)", "", Nothing, typeParams, "")
                ' Reloads the type list so it includes the new entry.
                fillContributionTypeCombo()

            End If
        Else
            ' Text that matches an existing entry selects it, so contype uses the list's own
            ' spelling.
            otherCombo.SelectedIndex = otherCombo.Items.IndexOf(otherCombo.Text)
            contype = otherCombo.SelectedItem.ToString
        End If

        If contribIDList.SelectedIndex <> -1 Then 'we are doing an update, first we delete, then add the new record
            Dim Params(0) As OleDbParameter
            Params(0) = New OleDbParameter("@ContribID", CInt(contribIDList.SelectedItem.ToString)) 'this is the ID of the record we are updating
            m_dbConn.updateCommand("delete from Contributions where ContribID = @ContribID", "", Nothing, Params, "")
        End If
        'insert into the contributions database
        Dim insertParams(4) As OleDbParameter
        ' OleDb binds parameters by position, so these five must stay in the same order as the
        ' placeholders in the insert statement. @Year is the year part of the selected date, as
        ' text.
        insertParams(0) = New OleDbParameter("@Year", Year(CDate(conDateCombo.SelectedItem)).ToString)
        insertParams(1) = New OleDbParameter("@ContributionDate", conDateCombo.SelectedItem.ToString)
        insertParams(2) = New OleDbParameter("@Amount", TextBox3.Text)
        insertParams(3) = New OleDbParameter("@ContributionType", contype)
        insertParams(4) = New OleDbParameter("@CheckNumOther", txtchkother.Text)
        ' The member number comes from memberNumberList's selected item, so a member must be
        ' selected there before saving.
        m_dbConn.updateCommand("insert into Contributions (MemberNumber, [Year], ContributionDate, Amount, ContributionType, CheckNumOther) Values (" _
        & memberNumberList.SelectedItem.ToString & ", @Year, @ContributionDate, @Amount, @ContributionType, @CheckNumOther)", "", Nothing, insertParams, "")

        ' Reloads both grids, the quarter report and tab 3 so they show the delete and insert just
        ' made. The amount and check number are then cleared for the next entry.
        filldatagrid2()
        filldatagrid1()
        fillquarterreport()
        tab3atLoad()
        TextBox3.Text = ""
        txtchkother.Text = ""

    End Sub

    Private Sub DataGrid2_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DataGrid2.Navigate

    End Sub
End Class
