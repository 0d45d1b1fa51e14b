' Upgrades the Contributions table so its ContributionDate and Amount columns hold DATETIME and
' DOUBLE instead of text, and opens links with the platform's handler. The upgrade runs only while
' both columns still read back as String, so it happens once. It backs up the database file, then
' moves the data through two temporary columns: add them, convert each row into them, drop and
' re-add the originals with the new types, copy the values back, then drop the temporaries. Any
' exception shows a message box and exits the application.
Imports System.Data.OleDb
Imports System.IO
Module modGeneral
    Public m_dbConn As DBConnection
    Public Sub fixDatatypes()
        Dim DBConnection As DBConnection
        Dim connectionStr As String
        Dim rsCont As DataSet
        Dim row As DataRow
        Dim Params() As OleDbParameter
        Try
            ' Opens the database file beside the executable through the Jet OLE DB provider.
            connectionStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\talvetra.mdb"
            DBConnection = New DBConnection(dbType.OLEClient, connectionStr)
            ' DBConnection reports failures through its event and returns Nothing here. The next
            ' line's Tables access then throws into the handler below.
            rsCont = DBConnection.SelectCommand("SELECT * FROM Contributions")

            ' DataType.ToString yields "System.String", which UCase makes a case-insensitive
            ' comparison. After a completed upgrade the types are DateTime and Double, so this
            ' test is false and the block does not run again.
            If (UCase(rsCont.Tables(0).Columns("ContributionDate").DataType.ToString) = UCase("system.string") And UCase(rsCont.Tables(0).Columns("Amount").DataType.ToString) = UCase("system.string")) Then
                If Not Directory.Exists(Application.StartupPath & "\backup") Then
                    Directory.CreateDirectory(Application.StartupPath & "\backup")
                End If
                ' The copy is taken before any ALTER and overwrites an earlier backup.
                File.Copy(Application.StartupPath & "\talvetra.mdb", Application.StartupPath & "\backup\talvetra.mdb", True)

                ' An empty insert statement turns updateCommand into a plain execute for DDL.
                DBConnection.updateCommand("ALTER TABLE Contributions ADD COLUMN tmpContributionDate DATETIME", "")
                DBConnection.updateCommand("ALTER TABLE Contributions ADD COLUMN tmpAmount DOUBLE", "")
                rsCont = New DataSet
                rsCont = DBConnection.SelectCommand("SELECT * FROM Contributions")
                For Each row In rsCont.Tables(0).Rows
                    ' ReDim Params(2) makes three slots, indexes 0 to 2.
                    ReDim Params(2)
                    ' Empty or Null text stays Null. Unparseable text makes CDbl or CDate throw,
                    ' which ends the upgrade in the handler below.
                    Params(0) = New OleDbParameter("@tmpAmount", If(row.Item("Amount") & "" = "", DBNull.Value, CObj(CDbl(row.Item("Amount")))))
                    Params(1) = New OleDbParameter("@tmpContributionDate", If(row.Item("ContributionDate") & "" = "", DBNull.Value, CObj(CDate(row.Item("ContributionDate")))))
                    Params(2) = New OleDbParameter("@ContribID", CInt(row.Item("ContribID")))
                    ' OleDb binds parameters by position, not by name, so the array order
                    ' tmpAmount, tmpContributionDate, ContribID must match the placeholder order
                    ' in the statement. The same update blanks the text columns.
                    DBConnection.updateCommand("UPDATE    Contributions SET  tmpAmount = @tmpAmount, tmpContributionDate=@tmpContributionDate ,ContributionDate='',Amount = '' WHERE     (ContribID = @ContribID) ", "", , Params)
                Next

                ' From here the values exist only in the tmp columns, which is why the file was
                ' copied first.
                DBConnection.updateCommand("ALTER TABLE Contributions DROP COLUMN  Amount", "")
                DBConnection.updateCommand("ALTER TABLE Contributions DROP COLUMN  ContributionDate", "")

                DBConnection.updateCommand("ALTER TABLE Contributions ADD COLUMN ContributionDate DATETIME", "")
                DBConnection.updateCommand("ALTER TABLE Contributions ADD COLUMN Amount DOUBLE", "")
                rsCont = New DataSet
                ' A fresh select is needed so the rows include the re-added columns and the filled
                ' tmp values.
                rsCont = DBConnection.SelectCommand("SELECT * FROM Contributions")
                For Each row In rsCont.Tables(0).Rows
                    ReDim Params(2)
                    ' The tmp values are already typed, so a DBNull passes straight through and
                    ' anything else is only re-cast.
                    Params(0) = New OleDbParameter("@Amount", If(IsDBNull(row.Item("tmpAmount")), DBNull.Value, CObj(CDbl(row.Item("tmpAmount")))))
                    Params(1) = New OleDbParameter("@ContributionDate", If(IsDBNull(row.Item("tmpContributionDate")), DBNull.Value, CObj(CDate(row.Item("tmpContributionDate")))))
                    Params(2) = New OleDbParameter("@ContribID", CInt(row.Item("ContribID")))
                    ' The same positional rule applies: Amount, ContributionDate, ContribID must
                    ' follow the placeholder order.
                    DBConnection.updateCommand("UPDATE    Contributions SET  Amount = @Amount, ContributionDate=@ContributionDate ,tmpAmount = 0 WHERE (ContribID = @ContribID)", "", , Params)
                Next

                DBConnection.updateCommand("ALTER TABLE Contributions DROP COLUMN  tmpAmount", "")
                DBConnection.updateCommand("ALTER TABLE Contributions DROP COLUMN  tmpContributionDate", "")
            End If

        Catch ex As Exception
            MsgBox("Error in fixDatatypes,please try to run program as Administrator,if it not helps report this issue: " & vbNewLine & ex.Message)
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' Opens a link (a web address or mailto:) with the system's handler; Mono's Process.Start
    ''' can't open links, so there it is handed to xdg-open.
    ''' </summary>
    Public Sub openLink(ByVal link As String)
        ' Mono.Runtime resolves only when the program runs on Mono, and that selects the xdg-open
        ' path.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Process.Start("xdg-open", link)
        Else
            Process.Start(link)
        End If
    End Sub
End Module
