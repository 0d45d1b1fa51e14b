Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.OleDb.OleDbCommand
Imports System.Drawing.Printing

Public Class phoneList
    Inherits System.Windows.Forms.Form
    Private tabularreport1 As New TabularReport()

    Private Sub phoneList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myrow As DataRow
        Environment.CurrentDirectory = address.X
        FormBorderStyle = FormBorderStyle.Fixed3D
        MaximizeBox = False
        Dim mycon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb")
        Dim mycom As New OleDb.OleDbCommand("Select FirstName, LastName, Phone FROM Contributors where phone is not null", mycon)
        mycon.Open()
        Dim oRd As OleDbDataReader = mycom.ExecuteReader()
        Dim mytable As New DataTable
        mytable.Columns.Add("First Name")
        mytable.Columns.Add("Last Name")
        mytable.Columns.Add("Phone Number")
        While oRd.Read
            myrow = mytable.NewRow()
            myrow(0) = oRd.GetValue(0).ToString
            myrow(1) = oRd.GetValue(1).ToString
            myrow(2) = oRd.GetValue(2).ToString
            mytable.Rows.Add(myrow)
        End While
        DataGrid1.DataSource = mytable
        mycon.Close()
        mycon.Dispose()

    End Sub

    Private Sub PrintGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintGrid.Click
        PrintPreviewDialog1.Document = tabularreport1
        tabularreport1.formlabel = False
        tabularreport1.countOfLabels = 4
        SetupReport()
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub SetupReport()
        ' Put the contributors data in a DataView.
        Dim data As DataView = GetData()

        ' Add columns to the report.
        Dim c1 As New ColumnInformation("FirstName", 2, _
            StringAlignment.Near)
        Dim c2 As New ColumnInformation("LastName", 2, _
            StringAlignment.Near)
        Dim c3 As New ColumnInformation("Phone", 2, _
            StringAlignment.Near)

        With tabularreport1

            ' Prepare the report TabularReport1 to display a
            ' new report.
            .ClearColumns()

            ' Add column information.
            .AddColumn(c1)
            .AddColumn(c2)
            .AddColumn(c3)

            ' Add data.
            .DataView = data

            ' Set the geometry parameters determining
            ' the layout of the page: 0.5" of margin
            ' reserved for the header and 0.3" for the footer.
            .HeaderHeight = 0.5R
            .FooterHeight = 0.3R

            ' Select fonts.
            .DetailFont = New Font("Arial", 12, _
                FontStyle.Regular, GraphicsUnit.Point)

            ' Select colors.
            .DetailBrush = Brushes.Black

            'set the name of the document so it displays well in the print dialog box
            .DocumentName = "Phone List"

        End With
    End Sub 'SetupReport

    ' GetData
    '
    ' Purpose:
    '   Fills a data table with data, and returns
    '   a data view of that table's data.
    Private Function GetData() As DataView

        Dim yourConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb"

        ' Connect to the database.
        Dim myConnection As OleDbConnection = _
            New OleDbConnection(yourConnectionString)
        myConnection.Open()

        ' Create the query string for selecting data from the
        ' Contributors table.
        Dim selectOrders As String = _
            "Select FirstName, LastName, Phone FROM Contributors where phone is not null"

        ' Create commands.
        Dim orderCmd As OleDbCommand
        orderCmd = New OleDbCommand(selectOrders, myConnection)
        orderCmd.CommandType = CommandType.Text

        ' Create object variables to hold data.
        Dim orderAdapter As OleDbDataAdapter
        orderAdapter = New OleDbDataAdapter(orderCmd)

        Dim orderData As New DataTable("Orders")

        ' Fill DataTables.
        orderAdapter.Fill(orderData)
        myConnection.Close()

        Return orderData.DefaultView
    End Function 'GetData 

    Private Sub PrintPreviewDialog1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Disposed
        PrintPreviewDialog1 = New PrintPreviewDialog()
        PrintPreviewDialog1.Focus()

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        Dim c As New PaintEventArgs(g, New Rectangle(New Point(0, 0), Me.Size))
        Me.InvokePaint(Me.DataGrid1, c)
    End Sub
End Class
