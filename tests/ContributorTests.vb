''' <summary>
''' The Contributor Info tab: keeping the contributor records.
''' </summary>
Public Class ContributorTests
    ''' <summary>
    ''' Fills a new record with the given names and a fixed phone, saves it with buttonAdd, and
    ''' returns the member number the form then shows. None of its callers answer a dialog, so the
    ''' record must be accepted as given.
    ''' </summary>
    Private Function AddContributor(ByVal main As church.Form1, ByVal first As String, ByVal last As String) As String
        Click(main.buttonNew)
        main.firstNameTxtBox.Text = first
        main.lastNameTxtBox.Text = last
        main.phoneTxtBox.Text = "555-0100"
        Click(main.buttonAdd)
        Return main.memberNoTxtBox.Text
    End Function

    <Fact>
    Public Sub AddGivesTheNextNumberAndSurvivesARestart()
        Dim main As church.Form1 = StartProgram()
        ' Numbers are handed out in order of adding, 1 then 2.
        Assert.Equal("1", AddContributor(main, "Ann", "Zeller"))
        Assert.Equal("2", AddContributor(main, "Bob", "Adams"))
        main = Restart()
        ' After the restart, conList is sorted by last name, so "Adams, Bob" comes before "Zeller,
        ' Ann" although Bob was added second.
        Assert.Equal(New Object() {"Adams, Bob", "Zeller, Ann"}, main.conList.Items.Cast(Of Object).ToArray())
        Assert.Equal("555-0100", Sql("Select Phone from Contributors where MemberNumber = 1").Rows(0)(0))
        ' A field left blank is stored as an empty string, not as a null.
        Assert.Equal("", Sql("Select City from Contributors where MemberNumber = 1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AContributorWithoutALastNameIsRefused()
        Dim main As church.Form1 = StartProgram()
        Click(main.buttonNew)
        main.firstNameTxtBox.Text = "Ann"
        ' Only the last name is missing here. Exactly one message is shown and no record is
        ' written.
        Dim messages As List(Of String) = Answering(DialogResult.OK, Sub() Click(main.buttonAdd))
        Assert.Equal("Please enter a Last Name", Assert.Single(messages))
        Assert.Equal(0, Sql("Select Count(*) from Contributors").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UpdateCancelAndDelete()
        Dim main As church.Form1 = StartProgram()
        AddContributor(main, "Ann", "Zeller")
        AddContributor(main, "Bob", "Adams")
        ' After two adds the form shows Bob Adams, the last one added, so the city change goes to
        ' him.
        main.cityTxtBox.Text = "Springfield"
        Click(main.buttonUpdate)
        main.cityTxtBox.Text = "Elsewhere"
        ' buttonCancel reloads the saved record, dropping the unsaved "Elsewhere".
        Click(main.buttonCancel)
        Assert.Equal("Springfield", main.cityTxtBox.Text)
        Assert.Equal("Springfield", Sql("Select City from Contributors where LastName = 'Adams'").Rows(0)(0))
        ' The delete is confirmed with Yes. It removes the record on screen, Adams, from both the
        ' list and the table.
        Answering(DialogResult.Yes, Sub() Click(main.buttonDelete))
        Assert.Equal(New Object() {"Zeller, Ann"}, main.conList.Items.Cast(Of Object).ToArray())
        Assert.Equal(1, Sql("Select Count(*) from Contributors").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub NavigationStopsAtBothEnds()
        Dim main As church.Form1 = StartProgram()
        AddContributor(main, "Ann", "Adams")
        AddContributor(main, "Bob", "Brown")
        AddContributor(main, "Cy", "Cole")
        ' From Cole, the last one added, Button3 and then Button4 end on Adams, the first by last
        ' name. A step back past the first record therefore stays there.
        Click(main.Button3)
        Click(main.Button4)
        Assert.Equal("Adams", main.lastNameTxtBox.Text)
        ' Button2 steps forward one record.
        Click(main.Button2)
        Assert.Equal("Brown", main.lastNameTxtBox.Text)
        ' Button1 and then Button2 end on Cole, the last record, so a step forward past it stays
        ' there too.
        Click(main.Button1)
        Click(main.Button2)
        Assert.Equal("Cole", main.lastNameTxtBox.Text)
    End Sub

    <Fact>
    Public Sub FindMemberLoadsTheOneChosen()
        Dim main As church.Form1 = StartProgram()
        AddContributor(main, "Ann", "Adams")
        AddContributor(main, "Bob", "Brown")
        WithDialogs(Sub() Click(main.buttonFind),
                    Function(dialog)
                        Dim find As church.frmFindMember = TryCast(dialog, church.frmFindMember)
                        If find Is Nothing Then Return DialogResult.None
                        ' The name is typed in lower case and still finds Brown, so the search
                        ' does not depend on case. btnLoadData loads the first result into the
                        ' main form.
                        find.txtLname.Text = "brown"
                        Click(find.btnFind)
                        find.lstMembers.SelectedIndex = 0
                        Click(find.btnLoadData)
                        Return DialogResult.OK
                    End Function)
        Assert.Equal("Bob", main.firstNameTxtBox.Text)
    End Sub

    <Fact>
    Public Sub BirthdaysArePickedAndRemoved()
        Dim main As church.Form1 = StartProgram()
        AddContributor(main, "Ann", "Adams")
        Click(main.birthdateButton)
        ' birthdateButton makes MonthCalendar1 visible. OnDateSelected is raised by hand because
        ' SetDate alone does not raise DateSelected.
        Assert.True(main.MonthCalendar1.Visible)
        main.MonthCalendar1.SetDate(New Date(1960, 3, 21))
        Raise(main.MonthCalendar1, "OnDateSelected", New DateRangeEventArgs(New Date(1960, 3, 21), New Date(1960, 3, 21)))
        Click(main.btnSpousesbirthday)
        main.MonthCalendar3.SetDate(New Date(1962, 7, 4))
        Raise(main.MonthCalendar3, "OnDateSelected", New DateRangeEventArgs(New Date(1962, 7, 4), New Date(1962, 7, 4)))
        Click(main.buttonUpdate)
        ' Birthdays are stored as month/day/year text without leading zeros, so 21 March 1960
        ' becomes "3/21/1960".
        Assert.Equal("3/21/1960", Sql("Select Birthday from Contributors").Rows(0)(0))
        Assert.Equal("7/4/1962", Sql("Select SpouseBirthday from Contributors").Rows(0)(0))
        ' MenuItem16 clears the contributor's birthday, which is stored again as an empty string.
        Click(main.MenuItem16)
        Assert.Equal("", Sql("Select Birthday from Contributors").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub APictureIsChosenShownSavedAndRemoved()
        Dim main As church.Form1 = StartProgram()
        AddContributor(main, "Ann", "Adams")
        ' A 20 by 10 PNG written to the temp folder gives the dialog a real picture to open.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "contributor.png")
        Using picture As New Bitmap(20, 10)
            picture.Save(file, Imaging.ImageFormat.Png)
        End Using
        WithDialogs(Sub() Click(main.buttonPic),
                    Function(dialog)
                        ' The file dialog is found by its title "Open". The path is typed into its
                        ' one editable combo box and confirmed with its "Open" button, both found
                        ' by walking all of the dialog's controls.
                        If dialog.Text <> "Open" Then Return DialogResult.None
                        Dim fields As List(Of Control) = AllControls(dialog)
                        fields.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        Click(fields.OfType(Of Button).First(Function(b) b.Text = "Open"))
                        Return DialogResult.OK
                    End Function)
        Assert.NotNull(main.Viewer1.Image)
        Click(main.buttonUpdate)
        ' What is stored is the file's path, not the picture.
        Assert.Equal(file, Sql("Select Picture from Contributors").Rows(0)(0))
        ' MenuItem17 removes the picture from the viewer and empties the stored path.
        Click(main.MenuItem17)
        Assert.Null(main.Viewer1.Image)
        Assert.Equal("", Sql("Select Picture from Contributors").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SendEmailHandsTheAddressToTheLinkHandlerOrSaysThereIsNone()
        Dim main As church.Form1 = StartProgram()
        AddContributor(main, "Ann", "Adams")
        ' The click is raised through OnLinkClicked with the label's first link, as a person's
        ' click would raise it.
        Dim sendEmail As Action = Sub() Raise(main.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.LinkLabel1.Links(0)))
        Assert.Equal("This contributor has no email address", Assert.Single(Answering(DialogResult.OK, sendEmail)))
        ' A script first on PATH stands in for the system's handler and records the link it is given.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "linkhandler")
        Dim record As String = IO.Path.Combine(folder, "link")
        IO.Directory.CreateDirectory(folder)
        IO.File.Delete(record)
        ' The script writes its argument to a ".new" file and then renames it, so the file the
        ' test waits for appears only once it is complete.
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & record & ".new && mv " & record & ".new " & record & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(folder, "xdg-open")).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' PATH entries are joined with ":" as on Unix. The old value is put back as soon as the
        ' click has been made.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & path)
        main.emailTxtBox.Text = "ann@example.org"
        sendEmail()
        Environment.SetEnvironmentVariable("PATH", path)
        ' The handler runs in its own process, so the test polls for the record up to 100 times at
        ' 100 ms, ten seconds in all.
        For i As Integer = 1 To 100
            If IO.File.Exists(record) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The handler is given the address as a "mailto:" link.
        Assert.Equal("mailto:ann@example.org", IO.File.ReadAllText(record).Trim())
    End Sub
End Class
