Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbCommand
Imports System.IO
Public Class Registeration
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Private form123 As Form1
    ''' <summary>
    ''' Holds the code built by generateKey, which Button1_Click compares with the text the user
    ''' entered.
    ''' </summary>
    Private key As String
    Private Sub Registeration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fff As String
        Dim www As String
        ' Each connection string below takes the database path from the current directory, so it
        ' has to be set before any of them is built.
        Environment.CurrentDirectory = address.X
        FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        MaximizeBox = False

        Dim mycon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb")
        mycon.Open()
        ' COUNT of a column counts only its non-null values, so a result of "1" means the number 1
        ' row already has a stored code, and the form closes without showing.
        Dim mycom1 As New OleDbCommand("Select Count (dorwssap) from ger where number = 1", mycon)
        Dim myreader5 As OleDbDataReader = mycom1.ExecuteReader
        If myreader5.Read() Then
            fff = myreader5.GetValue(0).ToString
        End If

        myreader5.Close()
        mycom1.Dispose()
        mycon.Close()
        mycon.Dispose()
        If fff = "1" Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        Dim mycon1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb")
        mycon1.Open()
        ' A [first] value of exactly "100" makes Label4 visible; any other value, or no row at
        ' all, hides it.
        Dim mycom As New OleDbCommand("Select [first] from ger where number = 1", mycon1)
        Dim myreader As OleDbDataReader = mycom.ExecuteReader
        If myreader.Read() Then
            www = myreader.GetValue(0).ToString
        End If
        myreader.Close()
        mycom.Dispose()
        mycon1.Close()
        mycon1.Dispose()
        If www = "100" Then
            Label4.Visible = True
        Else
            Label4.Visible = False
        End If
        Dim file As IO.StreamReader
        ' The text of linc.txt is shown in TextBox1, with the caret placed at its start.
        file = IO.File.OpenText(Form1.currentDirectory & "\linc.txt")

        Dim fileContent As String
        fileContent = file.ReadToEnd()
        TextBox1.Text = fileContent

        TextBox1.SelectionStart = 0
        Dim mycon2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb")
        mycon2.Open()
        Dim mycom2 As New OleDbCommand("Select id from ger where number = 1", mycon2)
        Dim myreader6 As OleDbDataReader = mycom2.ExecuteReader
        If myreader6.Read() Then
            www = myreader6.GetValue(0).ToString
        End If
        ' InStr returns the position of "-", and any nonzero position counts as true. Mid then
        ' drops only the last character, so a stored "ABC-" fills TextBox4 with "ABC".
        If InStr(www, "-") Then
            www = Mid(www, 1, Len(www) - 1)
            TextBox4.Text = www
        End If

        myreader6.Close()
        mycom2.Dispose()
        mycon2.Close()
        mycon2.Dispose()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim checkKey As String
        checkKey = TextBox2.Text
        ' These lengths must be checked before generateKey runs, because it reads exactly 3
        ' characters of TextBox4 and 6 of TextBox3. The 7-character key is one check letter plus
        ' six derived letters.
        If Not Len(checkKey) = 7 Or Not Len(TextBox4.Text) = 3 Or Not Len(TextBox3.Text) = 6 Then
            MsgBox("Some of the Entered Values are incorrect in length", MsgBoxStyle.OkOnly, "Registration Error")
            Exit Sub
        End If
        generateKey()
        If key = TextBox2.Text Then

        Else
            MsgBox("Your Registeration Code is Incorrect", MsgBoxStyle.Exclamation, "Registration Error")
            Me.Close()
            Exit Sub
        End If
        Dim mycon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Form1.currentDirectory & "\talvetra.mdb")
        ' OleDb matches ? placeholders by position, not by name, so the AddWithValue calls must
        ' stay in this order. The id is stored as the TextBox4 text, a dash, then the TextBox3
        ' text.
        Dim mycom As New OleDb.OleDbCommand("Update ger set dorwssap = ? , id = ?", mycon)
        mycom.Parameters.AddWithValue("@dorwssap", checkKey)
        mycom.Parameters.AddWithValue("@id", TextBox4.Text & "-" & TextBox3.Text)
        mycon.Open()
        Dim myreader As OleDbDataReader = mycom.ExecuteReader
        mycon.Close()
        mycon.Dispose()
        Me.Close()
        Me.Dispose()
    End Sub

    Friend Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        openLink("http://www.melranix.com/contribution.htm")
    End Sub
    ''' <summary>
    ''' The ASCII codes of the three TextBox4 characters are summed, and the digits are added
    ''' repeatedly until one digit remains, which gives a letter from A to J. For "ABC":
    ''' 65+66+67=198, then 18, then 9, giving "J".
    ''' </summary>
    Private Sub generateKey()
        key = ""
        Dim i, j As Integer
        j = 0
        For i = 0 To 2
            j = j + Asc(TextBox4.Text.Chars(i))
        Next
        Do Until Len(Trim(Str(j))) = 1
            Dim Num As Integer
            Num = 0
            For i = 0 To Len(Trim(Str(j))) - 1
                Num = Num + Val(Trim(Str(j)).Chars(i))
            Next
            j = Num
        Loop
        key = key + Chr(j + 65)
        For i = 0 To 5
            ' Val of a digit character gives its value, and any other character gives 0. The net
            ' step is 69+digit+i, so a "0" at position 0 gives "E".
            j = (65 + Val((TextBox3.Text).Chars(i))) 'Convert to ASCII
            j = j + (3 * (i + 4)) 'ASCII + Increment
            j = j - (2 * (i + 4)) 'ASCII - Increment
            key = key + Chr(j) 'Convert back to character
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
