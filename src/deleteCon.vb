Imports System.Data.OleDb

Public Class deleteCon

    'all the variables needed
    Public nameString As String
    Public userString As String
    Public yearString As String
    Public currentDirectory As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub deleteCon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The working directory is set from address.X before it is read, so every connection
        ' string points to talvetra.mdb in that folder.
        Environment.CurrentDirectory = address.X
        currentDirectory = Environment.CurrentDirectory

        ' The values come from a new Form1 instance, so the filters are whatever its getters
        ' return for a freshly built form.
        Dim parentForm As New Form1
        userString = parentForm.getUser
        nameString = parentForm.getName
        yearString = parentForm.getYear

        Label4.Text = userString
        Label6.Text = nameString

        ' This runs after the fields are set because both fillers skip their queries when the year
        ' or member is empty.
        Call filldatagrid1()
        Call filldatagrid2()
    End Sub


    Private Sub filldatagrid1()
        ListBox1.Items.Clear()
        Dim strConnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & currentDirectory & "\talvetra.mdb")
        Dim strSelectMon As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader



        'fill the listbox

        If yearString <> Nothing And userString <> Nothing Then
            ' OleDb binds ? placeholders by position, so the parameters must be added in this
            ' order: member number first, then year.
            strSelectMon = New OleDb.OleDbCommand("Select ContributionDate, SundayID, Amount " & "FROM Contributions where memberNumber = ? And ContributionType = 'weekly' And [Year] = ? Order By SundayID", strConnection)
            strSelectMon.Parameters.AddWithValue("@memberNumber", userString)
            strSelectMon.Parameters.AddWithValue("@Year", yearString)
            strConnection.Open()

            reader = strSelectMon.ExecuteReader
            While reader.Read
                ' Each item reads "date  -  SundayID  -  $amount". Button1_Click splits this text
                ' to find the SundayID, so the separators must not change.
                ListBox1.Items.Add(reader.GetValue(0).ToString & "  -  " & reader.GetValue(1).ToString & "  -  $" & reader.GetValue(2).ToString)
            End While

            strConnection.Close()
            strConnection.Dispose()
        End If

    End Sub

    Private Sub filldatagrid2()
        ListBox2.Items.Clear()

        If yearString <> Nothing And userString <> Nothing Then

            Dim strConnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & currentDirectory & "\talvetra.mdb")
            Dim strSelectOther As New OleDb.OleDbCommand("Select ContributionDate, ContributionType, Amount, ContribID  FROM Contributions where memberNumber = ? And ContributionType <> 'weekly' And [Year] = ?", strConnection)
            strSelectOther.Parameters.AddWithValue("@memberNumber", userString)
            strSelectOther.Parameters.AddWithValue("@Year", yearString)
            Dim adapter As New OleDb.OleDbDataAdapter(strSelectOther)
            Dim dataSet As New DataSet
            ' Fill opens the closed connection itself and closes it again afterwards.
            adapter.Fill(dataSet)
            adapter.Dispose()
            strConnection.Dispose()
            For Each dr As DataRow In dataSet.Tables(0).Rows
                ' Each item reads "ContribID  -  date  -  type  -  $amount". Button2_Click splits
                ' this text in that order.
                ListBox2.Items.Add(dr(3).ToString & "  -  " & dr(0).ToString & "  -  " & dr(1) & "  -  $" & dr(2).ToString)
            Next

            dataSet.Dispose()
            dataSet = Nothing
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' SelectedIndex is -1 when nothing is selected.
        If ListBox1.SelectedIndex < 0 Then
            MsgBox("Please make a selection to delete", MsgBoxStyle.Exclamation, "Error")
        Else
            Dim strConnection As OleDb.OleDbConnection
            Dim strSelectMon As OleDb.OleDbCommand
            Dim dateString As String
            Dim weekString As String
            Dim selected As String = ListBox1.SelectedItem.ToString
            ' InStr is 1-based, and the separator is 5 characters long. For "d  -  3  -  $20",
            ' separatorAt is 2, dateString is "d", and the rest is "3  -  $20".
            Dim separatorAt As Integer = InStr(selected, "  -  ")

            If separatorAt > 0 Then
                dateString = Mid(selected, 1, separatorAt - 1)
                selected = Mid(selected, separatorAt + 5)
            End If

            ' After the first cut, selected holds something like "3  -  $20". The "  -  $"
            ' separator is found at position 2, so weekString becomes "3".
            separatorAt = InStr(selected, "  -  $")

            If separatorAt > 0 Then
                weekString = Mid(selected, 1, separatorAt - 1)
            End If


            strConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & currentDirectory & "\talvetra.mdb")
            ' Only member, year, weekly type and SundayID are matched, so every weekly row for
            ' that Sunday is removed, not just the selected line.
            strSelectMon = New OleDb.OleDbCommand("delete from Contributions where memberNumber = ? And ContributionType = 'weekly' And [Year] = ? And SundayID = ?", strConnection)
            strSelectMon.Parameters.AddWithValue("@memberNumber", userString)
            strSelectMon.Parameters.AddWithValue("@Year", yearString)
            strSelectMon.Parameters.AddWithValue("@SundayID", weekString)

            Dim reader As OleDb.OleDbDataReader

            strConnection.Open()

            reader = strSelectMon.ExecuteReader


            strConnection.Close()
            strConnection.Dispose()

            ' The list is reloaded from the database, so it shows only the rows that remain.
            Call filldatagrid1()

        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox2.SelectedIndex < 0 Then
            MsgBox("Please make a selection to delete", MsgBoxStyle.Exclamation, "Error")
        Else
            Dim dateString, contribIDstring, contributionTypeString As String
            Dim selected As String = ListBox2.SelectedItem.ToString
            Dim separatorAt As Integer

            ' For "7  -  d  -  t  -  $5", the first cut gives contribIDstring "7". The second
            ' gives dateString "d" and leaves "t  -  $5". The last search gives
            ' contributionTypeString "t".
            separatorAt = InStr(selected, "  -  ")

            If separatorAt > 0 Then
                contribIDstring = Mid(selected, 1, separatorAt - 1)
                selected = Mid(selected, separatorAt + 5)
            End If

            separatorAt = InStr(selected, "  -  ")

            If separatorAt > 0 Then
                dateString = Mid(selected, 1, separatorAt - 1)
                selected = Mid(selected, separatorAt + 5)
            End If

            separatorAt = InStr(selected, "  -  $")

            If separatorAt > 0 Then
                contributionTypeString = Mid(selected, 1, separatorAt - 1)
            End If

            'Parameters
            Dim parameters(4) As OleDbParameter
            ' The array has five slots, indexes 0 to 4, filled in the same order as the names
            ' appear in the SQL text.
            parameters(0) = New OleDbParameter("@memberNumber", userString)
            parameters(1) = New OleDbParameter("@Year", yearString)
            parameters(2) = New OleDbParameter("@ContributionType", contributionTypeString)
            parameters(3) = New OleDbParameter("@ContribID", contribIDstring)
            parameters(4) = New OleDbParameter("@ContributionDate", dateString)

            ' A row is matched by its ID, its date and its type together. Only the SQL text and
            ' the parameter array carry values here.
            m_dbConn.updateCommand("delete from Contributions where memberNumber = @memberNumber And ContributionType <> 'weekly' And [Year] = @Year And ContributionType = @ContributionType And ContribID = @ContribID And ContributionDate = @ContributionDate", "", Nothing, parameters, "")

            Call filldatagrid2()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Both lists are refreshed before the form closes.
        Call filldatagrid1()
        Call filldatagrid2()
        Me.Close()
    End Sub
End Class
