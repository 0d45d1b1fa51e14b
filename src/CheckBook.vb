Imports church.Transaction

Public Class CheckBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This filter decides which transactions LoadDisplayData lists. It does not affect the balance
    ''' shown.
    ''' </summary>
    Private Enum DisplayTransactions
        ShowAll
        ShowUnreconciled
    End Enum

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''' --- Declarations --- '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


    Public Acct As BankAccount
    Private _editMode As Boolean
    Private _changedTabControl As Boolean
    Private _tempTransaction As Transaction

    Private StatusCheckRegisterView As DisplayTransactions
    ''' <summary>
    ''' "&lt; blank &gt;" and "Next Check Number" are matched literally in cmbNumber_TextChanged.
    ''' </summary>
    Private _withdrawalNumberList() As String = {"< blank >", "ATM", "Debit", "Next Check Number"}
    Private _depositNumberList() As String = {"< blank >"}

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''' --- Event Routines --- '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDepositAmount.KeyPress, txtWithdrawalAmount.KeyPress
        'Important - This utility routine we be forced to executed whenever
        '-and control that contains money amounts is selected by the user.

        Dim txtTemp As TextBox = CType(sender, TextBox)
        ' Digits, Backspace and a single decimal point pass. A second point and every other key
        ' are swallowed.
        If HasDecimalPoint(txtTemp) AndAlso e.KeyChar = "."c Then
            'Ignore a keypress (Return) otherwise Windows Beep occurs
            e.Handled = True
        ElseIf HasDecimalPoint(txtTemp) = False AndAlso e.KeyChar = "."c Then
            'This code works because at this point we know keychar = "." so we
            'don't ignore the press
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) = False AndAlso e.KeyChar <> ControlChars.Back Then
            'If not digit and not backspace then set flag to cancel keypress
            e.Handled = True
        End If
    End Sub
    Private Function HasDecimalPoint(ByVal txtBox As Windows.Forms.TextBox) As Boolean
        ' InStr returns a 1-based position, or 0 when the text has no point.
        If InStr(txtBox.Text, ".") > 0 Then Return True
        Return False
    End Function
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        CancelInput()
        Me.Close()

    End Sub

    Private Sub cmbNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWithdrawalNumber.TextChanged, cmbDepositNumber.TextChanged
        'This sub is "Hijacked" from cmbNumber
        'It must set the default action of ComboBox
        Dim ctlCBox As ComboBox = CType(sender, ComboBox)
        Dim strTemp As String

        If ctlCBox.Text = "< blank >" Then
            ctlCBox.SelectedIndex = -1
        End If

        If ctlCBox.Text = "Next Check Number" Then
            strTemp = GetNextCheckNumber()

            ' The selection is cleared before Text is set so the "Next Check Number" item is no
            ' longer selected. Setting Text raises TextChanged again, and the new number matches
            ' neither literal, so the second pass does nothing.
            ctlCBox.SelectedIndex = -1
            ctlCBox.Text = strTemp

            If Not ctlCBox.Items.Contains(strTemp) Then
                ctlCBox.Items.Add(strTemp)
            End If

        End If
    End Sub
    Private Function GetNextCheckNumber() As String
        'This loops thru all checks in the checking account.
        'It tries to retrieve a check number if possible.
        'If sucessful, it compares the number to an existing biggest number
        'If its larger, it stores that number.
        'The next number is one more than the biggest number found.

        Dim biggestNumber As Double
        ' Only numeric numbers count, so "ATM", "Debit" and blank entries are skipped. With no
        ' numeric number, or only values of zero or below, the result is "00001".
        For Each t As Transaction In Acct.Transactions
            If IsNumeric(t.Number) = True Then
                Dim currentCheckNum As Double = CDbl(t.Number)

                If currentCheckNum > biggestNumber Then
                    biggestNumber = currentCheckNum
                End If
            End If
        Next
        biggestNumber += 1

        ' "0000#" pads to at least five digits and rounds any fraction, e.g. a highest number of
        ' 1042 gives "01043".
        Return Format(biggestNumber, "0000#")

    End Function
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWithdrawalEnter.Click, btnDepositEnter.Click

        ' Summits the user's complete entered data (after that have clickedEnter button)
        ' as a complete transaction. First it validates the entered data if validate
        ' successfully, then official enter data in data base and show in user interface

        Dim btnTemp As Button = CType(sender, Button)
        ' The button is identified by its Name, so these strings must match the designer names.
        Select Case btnTemp.Name
            Case "btnWithdrawalEnter"
                If ValidInput(cmbWithdrawalPayee.Text, dtpWithdrawalDate.Text, txtWithdrawalAmount.Text) = True Then
                    AddPayeeToComboBox(cmbWithdrawalPayee)
                    ' The payee is stored and the transaction built before ClearInput, which
                    ' empties the controls they read from.
                    SummitTransaction("Withdrawal")
                    ClearInput()
                End If
            Case "btnDepositEnter"
                If ValidInput(cmbDepositFrom.Text, dtpDepositDate.Text, txtDepositAmount.Text) = True Then
                    AddPayeeToComboBox(cmbDepositFrom)
                    SummitTransaction("Deposit")
                    ClearInput()
                End If
        End Select
        ' The register is reloaded even when validation fails.
        LoadDisplayData()
    End Sub

    Private Sub CancelInput()
        ClearInput()
        If _editMode Then CancelEdit()
        Me.lblEdit.Visible = False
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, so only one message is shown.
    ''' </summary>
    Private Function ValidInput(ByVal payee As String, ByVal transDate As String, ByVal amount As String) As Boolean
        ValidInput = True

        If Len(payee) = 0 Then
            ValidInput = False
            MessageBox.Show("You must enter a payee", "Input Error")
        ElseIf IsDate(transDate) = False Then
            ValidInput = False
            MessageBox.Show("Please enter the transaction date", "Input Error")
        ElseIf Val(amount) <= 0 Then
            ValidInput = False
            MessageBox.Show("You must enter an amount", "Input Error")
        End If

    End Function
    Private Sub AddPayeeToComboBox(ByVal cmbBox As ComboBox)
        ' For Payee combobox add the current payee name to the combobox
        ' making sure no duplicate values are added to the list. In Addition
        ' that the list remains sorted.

        Dim strTemp As String
        strTemp = Trim(cmbBox.Text)

        ' Comparing with Nothing treats it as an empty string, so blank or whitespace-only text
        ' clears the box.
        If strTemp <> Nothing Then


            ' If new entry is NOT in list add it.
            If cmbBox.Items.IndexOf(strTemp) = -1 Then
                cmbBox.Items.Add(strTemp)

                ' Make sure the list is resorted immediately
                ' so each entry will appear in the correct order.
                cmbBox.Sorted = True
            End If
        Else
            cmbBox.Text = Nothing
        End If
    End Sub

    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWithdrawalAmount.LostFocus, txtDepositAmount.LostFocus
        Dim TxtTemp As TextBox = CType(sender, TextBox)
        If IsNumeric(TxtTemp.Text) = True Then
            ' Example: 12.5 becomes "12.50" and 0.5 becomes ".50". Non-numeric text is left as
            ' typed.
            TxtTemp.Text = Format(CDbl(TxtTemp.Text), "#######.00")
        End If
    End Sub

    Private Sub ComboBoxCopy(ByVal source As ComboBox, ByVal destination As ComboBox)
        ' Copy the contents of the 'source' combobox to the
        ' 'destination' combobox.


        ' Remove any contents of the destination combobox
        destination.Items.Clear()

        ' Loop through each entry in the source listbox and
        ' add it to the destination listbox.
        Dim index As Integer
        For index = 0 To source.Items.Count - 1
            destination.Items.Add(source.Items(index))
        Next

    End Sub
    Private Sub ClearInput()
        ' Reset all the user input and display components back to
        ' their original state

        'Reset the Combo Box to default.
        cmbWithdrawalPayee.SelectedIndex = -1
        cmbWithdrawalPayee.Text = ""

        cmbDepositFrom.SelectedIndex = -1
        cmbDepositFrom.Text = ""

        ' Clear the memo, date and amount inputs.
        txtWithdrawalMemo.Text = Nothing
        txtDepositMemo.Text = Nothing
        dtpWithdrawalDate.Text = Date.Today.ToShortDateString
        dtpDepositDate.Text = Date.Today.ToShortDateString

        txtWithdrawalAmount.Text = vbNullString
        txtDepositAmount.Text = vbNullString


        ' Clear any values in a combobox
        cmbDepositNumber.Items.Clear()
        cmbWithdrawalNumber.Items.Clear()
        cmbDepositNumber.Text = ""
        cmbWithdrawalNumber.Text = ""

        lblEdit.Visible = False

        ' Load the default values into the combobox.

        Dim index As Integer
        For index = 0 To _withdrawalNumberList.Length - 1
            cmbWithdrawalNumber.Items.Add(_withdrawalNumberList(index))

        Next

        For index = 0 To _depositNumberList.Length - 1
            cmbDepositNumber.Items.Add(_depositNumberList(index))
        Next

        ' This merges the stored payee and income lists with the boxes in both directions.
        If Not Acct Is Nothing Then
            'Load payees from Account into ComboBoxes
            LoadPayeesInComboBox(cmbWithdrawalPayee, Acct.PayeeList)
            LoadPayeesInComboBox(cmbDepositFrom, Acct.IncomeList)
        End If
    End Sub

    Private Sub SummitTransaction(ByVal type As String)

        Dim amount As Double
        Dim payee As String
        Dim memo As String
        Dim number As String
        Dim transactionDate As Date
        Dim temp As Transaction

        ' Any type other than "Withdrawal" or "Deposit" adds nothing but still ends edit mode.
        If type = "Withdrawal" Then
            ' Get the user input values from the withdraw form
            payee = cmbWithdrawalPayee.Text
            number = cmbWithdrawalNumber.Text
            ' ValidInput already checked the date and a positive amount before these conversions
            ' run.
            transactionDate = CDate(dtpWithdrawalDate.Text)
            amount = CDbl(txtWithdrawalAmount.Text)
            memo = txtWithdrawalMemo.Text

            temp = New Withdrawal(payee, transactionDate, amount, memo, number, Transaction.EnumStatus.UnReconciled)
            Acct.Add(temp)

        ElseIf type = "Deposit" Then
            ' Get the user input values from the deposit form
            payee = cmbDepositFrom.Text
            number = cmbDepositNumber.Text
            transactionDate = CDate(dtpDepositDate.Text)
            amount = CDbl(txtDepositAmount.Text)
            memo = txtDepositMemo.Text

            temp = New Deposit(payee, transactionDate, amount, memo, number, Transaction.EnumStatus.UnReconciled)
            Acct.Add(temp)

        End If

        ' Exit the edit mode that may have been set to True,
        ' regardless if it was a deposit or withdraw being edited
        _editMode = False

    End Sub

    ''' <summary>
    ''' Acct must be set before this runs. The balance label comes from Acct.EndingBalance whichever
    ''' filter is active.
    ''' </summary>
    Public Sub LoadDisplayData()
        ' Loads the ListBox with the currently selected Transaction items.

        lstRegister.Items.Clear()

        ' The pointer is reset so NextTransaction walks the account from its first entry.
        Acct.ResetPointer()

        While Acct.NextTransaction()
            If Me.StatusCheckRegisterView = DisplayTransactions.ShowAll Then
                lstRegister.Items.Add(Acct.CurrentTransaction)
            ElseIf Me.StatusCheckRegisterView = DisplayTransactions.ShowUnreconciled AndAlso Acct.CurrentTransaction.Status = EnumStatus.UnReconciled Then
                lstRegister.Items.Add(Acct.CurrentTransaction)
            End If

        End While

        ' Display the bank account balance at the bottom of the form
        lblEndingBalance.Text = "Current Balance  " & Format(Acct.EndingBalance, "Currency")

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWithdrawalCancel.Click, btnDepositCancel.Click
        CancelInput()
        Me.lstRegister.SelectedIndex = -1
        Me.btnEdit.Enabled = False
        Me.btnDelete.Enabled = False
    End Sub

    Private Sub TabCheckBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabCheckBook.Click
        CancelInput()
    End Sub
    Private Sub TabCheckBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabCheckBook.SelectedIndexChanged
        'Tests to see if event occurred because of a retrieval for EDIT.

        If _changedTabControl = False Then
            CancelInput()
            Exit Sub
        Else
            _changedTabControl = False
        End If
    End Sub

    Private Sub EditSelectedTransaction()
        ' Edit the selected transaction. Display the transaction in the
        ' appropriate tab depending on what kind of transaction it is.

        If lstRegister.SelectedIndex <> -1 Then
            Dim temp As Transaction

            temp = CType(lstRegister.SelectedItem, Transaction)
            ' A transaction already taken out for editing goes back once this one is taken out.
            Dim previous As Transaction = Nothing
            If _editMode Then previous = _tempTransaction

            ' Set the edit mode flag value. This results in 'EditMode' = True
            _editMode = True
            ' This flag must be set before SelectedTab changes. Otherwise
            ' TabCheckBook_SelectedIndexChanged would call CancelInput and undo the edit that is
            ' just starting.
            _changedTabControl = True

            ' Retrieve the Transaction object, if it's a withdraw then switch
            ' to that tab and fill in the necessary input information. The 
            ' same goes for the Deposit tab.
            If TypeOf temp Is Withdrawal Then
                tabCheckBook.SelectedTab = tabWithdrawal
                ' Withdrawal amounts are negated for display, so the amount box holds a positive
                ' value, as the KeyPress filter allows no minus sign.
                txtWithdrawalAmount.Text = FormatNumber(-temp.Amount, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                txtWithdrawalMemo.Text = temp.Memo
                cmbWithdrawalPayee.Text = temp.Payee
                cmbWithdrawalNumber.Text = temp.Number.ToString()
                dtpWithdrawalDate.Text = temp.TransactionDate.ToShortDateString()

            ElseIf TypeOf temp Is Deposit Then
                tabCheckBook.SelectedTab = tabDeposit
                txtDepositAmount.Text = FormatNumber(temp.Amount, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                txtDepositMemo.Text = temp.Memo
                cmbDepositFrom.Text = temp.Payee
                cmbDepositNumber.Text = temp.Number
                dtpDepositDate.Text = temp.TransactionDate.ToShortDateString()
            End If

            ' Keep the transaction being edited; if the user decides to
            ' cancel the edit, then we can add the transaction back into the
            ' account object.
            _tempTransaction = temp

            ' Remove the transaction from the account and from the listbox.
            ' If the user cancels instead of pressing "Enter", 'CancelEdit'
            ' adds it back and the list gets refreshed.
            Acct.Remove(temp)
            If Not previous Is Nothing Then Acct.Add(previous)
            lstRegister.Items.Remove(temp)

            LoadDisplayData()

        Else

            _editMode = False

        End If

    End Sub

    Private Sub CheckBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Acct = New CheckingAccount(0)
        ClearInput()
        LoadDisplayData()
        ' ShowAll is the enum's default value, so the first load already shows everything.
        StatusCheckRegisterView = DisplayTransactions.ShowAll
    End Sub

    Private Sub lstRegister_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRegister.DoubleClick
        If lstRegister.SelectedIndex <> -1 Then
            EditSelectedTransaction()
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            lblEdit.Visible = True
        End If

    End Sub
    Private Sub DeleteSelectedTransaction()

        'Validation check
        Dim strMsg As String = "Are you sure you want to delete the" & vbCrLf & "currently selected item?"
        If lstRegister.SelectedIndex <> -1 Then

            'Present a message to the user
            Dim msgRsult As System.Windows.Forms.DialogResult
            msgRsult = MessageBox.Show(strMsg, "Delete Transaction", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            'Only delete when the user confirms
            If msgRsult = Windows.Forms.DialogResult.Yes Then
                Acct.Remove(CType(lstRegister.SelectedItem, Transaction))
                LoadDisplayData()
            End If
        End If
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Printing the displayed dataset

        Dim DlgPrint As New PrintDialog

        ' CancelInput runs first so a transaction removed for editing is back in Acct.Transactions
        ' before it is handed to the dialog.
        CancelInput()


        ' Hand the account's register to the print dialog.

        DlgPrint.Transactions = Acct.Transactions

        ' Note - Showing the dialog will start
        ' the print processing and not return until done
        DlgPrint.ShowDialog()


    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        EditSelectedTransaction()
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        lblEdit.Visible = True
    End Sub


    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteSelectedTransaction()
    End Sub

    Public Sub CancelEdit()
        ' Cancel the edit that is in progress, the transaction stored
        ' in the '_tempTransaction' object variable is re-added into
        ' the account object.

        If _editMode Then
            Acct.Add(_tempTransaction)
            LoadDisplayData()
            _editMode = False
        End If
    End Sub

    Private Sub CheckBook_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A pending edit is put back into the account before the form closes.
        CancelInput()
    End Sub
    Private Sub lstRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRegister.Click
        If lstRegister.SelectedIndex = -1 Then
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        Else
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        End If
    End Sub
    Private Sub cboBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbWithdrawalNumber.Leave, cmbDepositFrom.Leave
        'In-efficient but works 

        Dim cmbTemp As ComboBox = CType(sender, ComboBox)
        ' This handles the withdrawal number box and the deposit source box.
        AutoCompleteCombo_Leave(cmbTemp)

    End Sub
    Private Sub cboName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbWithdrawalPayee.KeyUp, cmbDepositFrom.KeyUp
        Dim cmbTemp As ComboBox = CType(sender, ComboBox)
        AutoCompleteCombo_KeyUp(cmbTemp, e)

    End Sub
    Public Sub AutoCompleteCombo_KeyUp(ByVal cbo As ComboBox, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' For the given combo box, we hook
        ' the 'KeyUp' event and select the remaining text.

        'The auto-complete function 'KeyUp' intercepts all keystrokes
        'you should ignore the following keycodes
        'Back - user presses the backspace key
        'Left - user moves cursor (which has selected textt) to the left
        'Right
        'Up
        'Down
        'Delete

        Dim strDisplayValue, strAutoCompleteValue As String
        Dim intSearchResultIndex As Integer
        Dim objListObject As Object

        ' These keys must not trigger completion, or Backspace and Delete could never remove the
        ' auto-selected tail.
        Select Case e.KeyCode
            Case Keys.Back
                Exit Sub
            Case Keys.Left
                Exit Sub
            Case Keys.Right
                Exit Sub
            Case Keys.Up
                Exit Sub
            Case Keys.Delete
                Exit Sub
            Case Keys.Down
                Exit Sub

        End Select

        'Allow user to type in new, unique "payee" with user entered change.

        strDisplayValue = cbo.Text

        ' Get the index of the matching items
        intSearchResultIndex = cbo.FindString(strDisplayValue)

        ' If no match, is found, then intIndex variable will equal -1
        If intSearchResultIndex >= 0 Then


            ' Retrieve the first matching string
            ' Displays best match in drop down box
            objListObject = cbo.Items(intSearchResultIndex)

            ' Extract the string only portion of
            ' the object by calling the 'GetItemText' method.
            strAutoCompleteValue = cbo.GetItemText(objListObject)

            ' The completed text keeps the user's typed characters and appends the rest of the
            ' match, e.g. typing "ac" against "Acme" gives "acme".
            Dim strMatch As String = strAutoCompleteValue.Substring(strDisplayValue.Length)

            cbo.Text = strDisplayValue + strMatch
            ' The appended tail is left selected so the next keystroke replaces it.
            cbo.SelectionStart = strDisplayValue.Length
            cbo.SelectionLength = strMatch.Length

        End If

    End Sub

    Public Sub AutoCompleteCombo_Leave(ByVal cbo As ComboBox)

        ' This code structure either finds a VALID list item or UserEntered item, and locks
        ' it into the "SelectedIndex" (selects on screen and sets within data structure).

        Dim intTemp As Integer
        ' FindStringExact ignores case. A match selects the list item and its spelling, and no
        ' match sets the selection to -1.
        intTemp = cbo.FindStringExact(cbo.Text)
        cbo.SelectedIndex = intTemp 'Code locks user in to search parameters.
    End Sub

    Private Sub mnuRegister_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRegister.Popup

        ' Only offer "Mark As..." when a transaction is selected
        If lstRegister.SelectedIndex <> -1 Then
            Me.miMarkAs.Visible = True
        Else
            Me.miMarkAs.Visible = False
        End If

    End Sub

    Private Sub miMarkAsCleared_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miMarkAsUnReconciled.Click, miMarkAsCleared.Click, miMaskAsReconciled.Click, miMarkAsVoid.Click

        Dim trans As Transaction
        Dim mnuSender As MenuItem

        mnuSender = CType(sender, MenuItem)

        ' Mark As is only visible while an item is selected, so SelectedIndex is not -1 here.
        trans = CType(lstRegister.Items(lstRegister.SelectedIndex), Transaction)


        ' The menu Text must match these literals exactly, as set in the designer.
        Select Case mnuSender.Text
            Case "UnReconciled"
                trans.Status = Transaction.EnumStatus.UnReconciled
            Case "Cleared"
                trans.Status = Transaction.EnumStatus.Cleared
            Case "Reconciled"
                trans.Status = Transaction.EnumStatus.Reconciled
            Case "VOID"
                trans.Status = Transaction.EnumStatus.Void
        End Select

        ' This following code is FROM EDIT code catching
        ' a condition when a "Date" or status is changes.
        Acct.UpdateTransactions()
        Acct.Transactions.Sort()
        LoadDisplayData()
        lblEdit.Visible = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        Exit Sub

    End Sub
    Private Sub miShowAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShowAll.Click
        StatusCheckRegisterView = DisplayTransactions.ShowAll
        LoadDisplayData()
    End Sub

    Private Sub miShowUnreconciled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShowUnreconciled.Click
        StatusCheckRegisterView = DisplayTransactions.ShowUnreconciled
        LoadDisplayData()
    End Sub

    Public Sub LoadPayeesInComboBox(ByVal cmb As ComboBox, ByVal payees As ArrayList)
        ' Copy the contents of the list to the combobox,
        ' as well as the combobox to the list.

        Dim tempString As String
        Dim blnChanged As Boolean
        blnChanged = False

        'Enumerate through the list and add new items to the combobox
        For Each tempString In payees
            ' If the item is NOT alredy in the combobox add it.
            If cmb.Items.IndexOf(tempString) = -1 Then
                cmb.Items.Add(tempString)
            End If
        Next

        ' Names typed this session and present only in the box are copied back into the list. The
        ' list is kept sorted, and changed marks it for saving.
        For Each tempString In cmb.Items

            ' If the entry is NOT in the list, add it.
            If payees.IndexOf(tempString) = -1 Then
                payees.Add(tempString)

                payees.TrimToSize()

                ' Ensure the list is in the alphabet order...
                payees.Sort()

                blnChanged = True

            End If

        Next

        cmb.Sorted = True
        ' Make sure combobox is set to SORTED each time MRU list refreshed.

        ' Store the list in the account when it changed.
        If blnChanged Then
            ' Any box other than the withdrawal payee box is saved as the income list.
            If cmb.Name = "cmbWithdrawalPayee" Then
                Acct.UpdatePayees(payees)
            Else
                Acct.UpdateIncomes(payees)
            End If
        End If

    End Sub

End Class
