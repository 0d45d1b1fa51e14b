''' <summary>
''' Registration, evaluation and the File, Preferences and Help menus.
''' </summary>
Public Class MenuTests
    ''' <summary>
    ''' Opens Registeration through click and enters the product id, number and key; returns the
    ''' messages shown and whether the expired label was shown.
    ''' </summary>
    Private Function Register(ByVal click As Action, ByVal number As String, ByVal key As String, ByRef expired As Boolean) As List(Of String)
        ' A lambda cannot use a ByRef parameter, so the label's state is kept in this local and
        ' copied to expired once the dialogs are done.
        Dim shownExpired As Boolean
        Dim messages As List(Of String) = WithDialogs(click,
            Function(dialog)
                ' Message boxes are answered with OK so their texts are collected. Forms other
                ' than Registeration are left alone.
                If dialog.GetType().Name.Contains("MessageBox") Then Return DialogResult.OK
                Dim reg As church.Registeration = TryCast(dialog, church.Registeration)
                If reg Is Nothing Then Return DialogResult.None
                shownExpired = reg.Label4.Visible
                ' An empty key only records whether Label4 was shown, then closes the form without
                ' entering anything.
                If key <> "" Then
                    reg.TextBox3.Text = number
                    reg.TextBox2.Text = key
                    Helpers.Click(reg.Button1)
                End If
                ' If the form is still visible after Button1, it did not accept the entry and is
                ' closed with Cancel. If it hid itself, None leaves it, and hidden forms are not
                ' handed again.
                Return If(reg.Visible, DialogResult.Cancel, DialogResult.None)
            End Function)
        expired = shownExpired
        Return messages
    End Function

    <Fact>
    Public Sub AWrongKeyIsRefused()
        Dim main As church.Form1 = StartProgram()
        Dim expired As Boolean
        ' "ABC" is turned down for its length before it is checked. "ABCDEFG" passes that test and
        ' is refused as wrong. regButton and MenuItem22 both open the same form.
        Assert.Equal("Some of the Entered Values are incorrect in length", Assert.Single(Register(Sub() Click(main.regButton), "123456", "ABC", expired)))
        Assert.Equal("Your Registeration Code is Incorrect", Assert.Single(Register(Sub() Click(main.MenuItem22), "123456", "ABCDEFG", expired)))
        Assert.False(expired)
        ' After both refusals, the ger table holds no rows, RegLabel is still shown and the main
        ' form stays enabled.
        Assert.Equal(0, Sql("Select Count (dorwssap) from ger").Rows(0)(0))
        Assert.True(main.RegLabel.Visible)
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub AnExpiredEvaluationStopsAtStart()
        Dim expired As Boolean
        Dim main As church.Form1 = Nothing
        ' The value is put into ger before the form starts. The start itself is passed as the
        ' click, so the Registeration form that the start opens is the one handled.
        Register(Sub() main = StartProgram(Sub() Execute("update ger set [first] = '100'")), "", "", expired)
        Assert.True(expired)
        ' Once that form is closed, closerit is left set and the main form is disposed or hidden.
        Assert.True(main.closerit)
        Assert.True(main.IsDisposed Or Not main.Visible)
    End Sub

    <Fact>
    Public Sub ProgramOptionsAreSavedAndReadBack()
        Dim main As church.Form1 = StartProgram()
        WithDialogs(Sub() Click(main.MenuItem24),
                    Function(dialog)
                        ' The options form is found by its title. The edits go straight into the
                        ' DataTable behind its single DataGrid and are written when the form
                        ' closes with OK.
                        If dialog.Text <> "Program Options" Then Return DialogResult.None
                        Dim options As DataTable = AllControls(dialog).OfType(Of DataGrid).Single().DataSource
                        options.Rows(0)("days") = "30"
                        options.Rows(0)("sort") = "LastName"
                        Return DialogResult.OK
                    End Function)
        Dim saved As DataRow = Sql("Select days, ifGivers, sort from options").Rows(0)
        Assert.Equal("30", saved("days"))
        ' ifGivers is not edited, so it stays null in the table.
        Assert.True(IsDBNull(saved("ifGivers")))
        Assert.Equal("LastName", saved("sort"))
    End Sub

    <Fact>
    Public Sub HelpAndAbout()
        Dim main As church.Form1 = StartProgram()
        ' MenuItem27 and MenuItem26 each show one message box, checked by a phrase in its text.
        Assert.Contains("Contributor Info", Assert.Single(Answering(DialogResult.OK, Sub() Click(main.MenuItem27))))
        Assert.Contains("Contribution Keeper", Assert.Single(Answering(DialogResult.OK, Sub() Click(main.MenuItem26))))
    End Sub

    ''' <summary>
    ''' Counts the files in the PDF folder under HOME before running action, then polls up to 600
    ''' times at 100 ms, a minute in all. It returns true as soon as there are more files than
    ''' before.
    ''' </summary>
    Private Function Printed(ByVal action As Action) As Boolean
        Dim output As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim before As Integer = If(IO.Directory.Exists(output), IO.Directory.GetFiles(output).Length, 0)
        action()
        For i As Integer = 1 To 600
            If IO.Directory.Exists(output) AndAlso IO.Directory.GetFiles(output).Length > before Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub PrintScreenAndTheOrderFormPrint()
        Dim main As church.Form1 = StartProgram()
        ' The tests' many windows cascade the main form off the screen, which Mono's CopyFromScreen refuses.
        main.Location = Point.Empty
        Assert.True(Printed(Sub() Click(main.MenuItem2)))
        ' The captured bitmap is read from the private m_PrintBitmap field. Sampling every 8th
        ' pixel both ways and finding more than one colour shows the capture is not blank.
        Dim picture As Bitmap = GetType(church.Form1).GetField("m_PrintBitmap", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)
        Dim colours As New HashSet(Of Integer)
        For x As Integer = 0 To picture.Width - 1 Step 8
            For y As Integer = 0 To picture.Height - 1 Step 8
                colours.Add(picture.GetPixel(x, y).ToArgb())
            Next
        Next
        Assert.True(colours.Count > 1)
        Dim previewed As PrintDocument = Nothing
        Dim looks As Integer = 0
        WithDialogs(Sub() Click(main.MenuItem28),
                    Function(dialog)
                        If Not TypeOf dialog Is PrintPreviewDialog Then Return DialogResult.None
                        ' A person closes the preview once its page is drawn.
                        looks += 1
                        ' Each None hands the preview back on the next 50 ms tick, so it stays
                        ' open for about nine ticks before it is closed with OK.
                        If looks < 10 Then Return DialogResult.None
                        previewed = CType(dialog, PrintPreviewDialog).Document
                        Return DialogResult.OK
                    End Function)
        ' The preview shows PrintDocument11, and printing it again into a PreviewPrintController
        ' yields exactly one page.
        Assert.Same(main.PrintDocument11, previewed)
        Dim controller As New PreviewPrintController
        previewed.PrintController = controller
        previewed.Print()
        Assert.Single(controller.GetPreviewPageInfo())
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Dim main As church.Form1 = StartProgram()
        ' MenuItem4 disposes the main form rather than only hiding it.
        Click(main.MenuItem4)
        Assert.True(main.IsDisposed)
    End Sub
End Class
