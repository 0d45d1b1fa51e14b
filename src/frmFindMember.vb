''' <summary>
''' Finds members whose last name matches the typed text and lets the user pick one to load back
''' into Form1. A search calls Form1.fillCombo and then scans Form1.conList. Each entry is split on
''' commas, and its first part is compared, trimmed and lowercased, with the trimmed and lowercased
''' input. Matches go into lstMembers, and their combo positions go into the parallel lstindexies.
''' Picking a row enables Load, which sets that position as Form1.conList.SelectedIndex and closes
''' the form with OK.
''' </summary>
Public Class frmFindMember

    Public Check_Lastnamebox As System.Windows.Forms.ComboBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub lstMembers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMembers.SelectedIndexChanged

        btnLoadData.Enabled = True

    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        Dim value As String = txtLname.Text

        Dim k As Integer
        Dim Tokens() As String


        Dim bExist As Boolean = False
        Dim DisplayString, comboValue As String


        DisplayString = value
        ' DisplayString keeps the text as typed for the not-found message. Example: "  Smith "
        ' becomes "smith" and matches "Smith, John".
        value = Trim(LCase(value))
        lstMembers.Items.Clear()
        lstindexies.Items.Clear()
        ' Load stays disabled until a fresh result row is selected.
        btnLoadData.Enabled = False

        If value = "" Then
            MsgBox("Please input some last name for search", MsgBoxStyle.Exclamation, "Contribution Keeper")
            Exit Sub
        End If

        Form1.fillCombo()
        Check_Lastnamebox = Form1.conList

        For k = 0 To Check_Lastnamebox.Items.Count - 1
            Tokens = Split(Check_Lastnamebox.Items(k).ToString, ",", , vbBinaryCompare)
            ' An entry with no comma yields one token (UBound 0), so it is skipped and can never
            ' match.
            If UBound(Tokens) > 0 Then
                comboValue = Trim(LCase(Tokens(0)))
                If comboValue = value Then
                    lstMembers.Items.Add(Check_Lastnamebox.Items(k).ToString)
                    ' Row i here pairs with row i of lstMembers. This is why both lists are
                    ' cleared together before each search.
                    lstindexies.Items.Add(k)
                    bExist = True
                End If
            End If
        Next k

        If bExist = False Then
            MsgBox("Member with last name " & DisplayString & " wasn't found!", MsgBoxStyle.Information, "Contribution Keeper")
            Exit Sub
        End If
    End Sub

    Private Sub btnLoadData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadData.Click
        ' The Load button is enabled only after a row is selected, so SelectedIndex is valid here.
        Form1.conList.SelectedIndex = lstindexies.Items(lstMembers.SelectedIndex)
        Me.DialogResult = DialogResult.OK
        Me.Close()      ' Closes current Form.
    End Sub
End Class
