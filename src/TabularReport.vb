''' <summary>
''' One column of a TabularReport: the DataView field it prints, its width in inches and the
''' alignment of the text within that width.
''' </summary>
Public Class ColumnInformation
    Public Field As String
    Public Width As Single
    Public Alignment As StringAlignment

    Public Sub New(ByVal field As String, ByVal width As Single, ByVal alignment As StringAlignment)
        Me.Field = field
        Me.Width = width
        Me.Alignment = alignment
    End Sub
End Class

''' <summary>
''' A print document that lays the rows of its DataView out in the columns given, page after page,
''' each page going on from the row where the last one ended. Heights and widths are in inches.
''' Unless formlabel is set (label sheets, which print the rows alone), the header shows
''' countOfLabels labels: the DocumentName, then the field names of the first columns; the footer
''' shows the page number.
''' </summary>
Public Class TabularReport
    Inherits System.Drawing.Printing.PrintDocument

    Private columns As New ArrayList
    Private currentRow As Integer
    Private pageNumber As Integer

    Public DataView As DataView
    Public HeaderHeight As Single = 0.5
    Public FooterHeight As Single = 0.5
    Public MinDetailRowHeight As Single
    Public MaxDetailRowHeight As Single
    Public DefaultReportFont As New Font("Arial", 10)
    Public HeaderFont As New Font("Arial", 12, FontStyle.Bold)
    Public DetailFont As New Font("Arial", 10)
    Public FooterFont As New Font("Arial", 8)
    Public DetailBrush As Brush = Brushes.Black
    Public formlabel As Boolean
    Public countOfLabels As Integer = 1

    Public Sub ClearColumns()
        columns.Clear()
    End Sub

    Public Sub AddColumn(ByVal column As ColumnInformation)
        columns.Add(column)
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As System.Drawing.Printing.PrintEventArgs)
        MyBase.OnBeginPrint(e)
        currentRow = 0
        pageNumber = 0
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim g As Graphics = e.Graphics
        Dim bounds As Rectangle = e.MarginBounds
        Dim column As ColumnInformation
        Dim x As Single
        Dim i As Integer
        pageNumber = pageNumber + 1

        If Not formlabel Then
            Dim headerLine As Single = bounds.Top
            Dim headerFontHeight As Single = HeaderFont.GetHeight(g)
            If countOfLabels > 0 Then g.DrawString(DocumentName, HeaderFont, DetailBrush, bounds.Left, headerLine)
            x = bounds.Left
            For i = 0 To Math.Min(countOfLabels - 1, columns.Count) - 1
                column = columns(i)
                g.DrawString(column.Field, DetailFont, DetailBrush, New RectangleF(x, headerLine + headerFontHeight, column.Width * 100, DetailFont.GetHeight(g)), Format(column))
                x = x + column.Width * 100
            Next
            g.DrawString("Page " & pageNumber, FooterFont, DetailBrush, bounds.Left, bounds.Bottom - FooterHeight * 100)
        End If

        Dim rowHeight As Single = DetailFont.GetHeight(g)
        If MinDetailRowHeight > 0 And rowHeight < MinDetailRowHeight * 100 Then rowHeight = MinDetailRowHeight * 100
        If MaxDetailRowHeight > 0 And rowHeight > MaxDetailRowHeight * 100 Then rowHeight = MaxDetailRowHeight * 100
        Dim y As Single = bounds.Top + HeaderHeight * 100
        Dim bottom As Single = bounds.Bottom - FooterHeight * 100
        Dim rowCount As Integer = 0
        If Not DataView Is Nothing Then rowCount = DataView.Count

        ' At least one row goes on every page, so a page too small for a row can't print forever.
        Do While currentRow < rowCount And (y + rowHeight <= bottom Or y = bounds.Top + HeaderHeight * 100)
            x = bounds.Left
            For Each column In columns
                g.DrawString(DataView(currentRow)(column.Field).ToString, DetailFont, DetailBrush, New RectangleF(x, y, column.Width * 100, rowHeight), Format(column))
                x = x + column.Width * 100
            Next
            y = y + rowHeight
            currentRow = currentRow + 1
        Loop
        e.HasMorePages = currentRow < rowCount
    End Sub

    Private Function Format(ByVal column As ColumnInformation) As StringFormat
        Format = New StringFormat(StringFormatFlags.NoWrap)
        Format.Alignment = column.Alignment
    End Function
End Class
