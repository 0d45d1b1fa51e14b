<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh database beside the program, the main form started as the program
''' starts it, clicks, and answers to the dialogs a click opens.
''' </summary>
Public Module Helpers
    Public ReadOnly Property ProgramFolder() As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    Public ReadOnly Property ConnectionString() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ProgramFolder & "\talvetra.mdb"
        End Get
    End Property

    ''' <summary>
    ''' Puts the schema and data files beside the program and removes the database, so the next
    ''' connection creates it anew.
    ''' </summary>
    Public Sub FreshDatabase()
        ' SQLite must not see an open database deleted: the connections left behind are closed first.
        If church.My.MyProject.Forms.Form1 IsNot Nothing Then church.My.MyProject.Forms.Form1.Dispose()
        church.DeclarationModule.DBConn.Close()
        church.modGeneral.m_dbConn = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        For Each name As String In New String() {"talvetra.sql", "linc.txt", "help.txt", "orderform.txt"}
            IO.File.Copy(IO.Path.Combine(here, name), IO.Path.Combine(ProgramFolder, name), True)
        Next
        For Each name As String In New String() {"talvetra.mdb", "talvetra.mdb-journal", "orginfo.dat", "My Checkbook.dat", "Payee List.dat", "Income List.dat"}
            IO.File.Delete(IO.Path.Combine(ProgramFolder, name))
        Next
    End Sub

    ''' <summary>
    ''' The program's own OLE DB parameters (the tests can't name them: System.Data has the same
    ''' names), one for each value, in order.
    ''' </summary>
    Public Function Parameters(ByVal ParamArray values() As Object) As Object
        Dim type As Type = GetType(church.Form1).Assembly.GetType("System.Data.OleDb.OleDbParameter")
        Dim result As Array = Array.CreateInstance(type, values.Length)
        For i As Integer = 0 To values.Length - 1
            result.SetValue(Activator.CreateInstance(type, "@p" & i, values(i)), i)
        Next
        Return result
    End Function

    ''' <summary>
    ''' A connection to the program's database that fails a test on any error it reports.
    ''' </summary>
    Public Function Database() As church.DBConnection
        Dim db As New church.DBConnection(church.dbType.OLEClient, ConnectionString)
        AddHandler db.errorRaise, Sub(message) Throw New Exception(message)
        Return db
    End Function

    Public Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As DataTable
        Return Database().SelectCommand(text, Nothing, Parameters(values)).Tables(0)
    End Function

    Public Sub Execute(ByVal text As String, ByVal ParamArray values() As Object)
        Database().updateCommand(text, "", Nothing, Parameters(values))
    End Sub

    ''' <summary>
    ''' Starts Form1 over a fresh database holding what setup puts in it, as the program starts it.
    ''' </summary>
    Public Function StartProgram(Optional ByVal setup As Action = Nothing) As church.Form1
        FreshDatabase()
        If setup IsNot Nothing Then setup()
        Return Restart()
    End Function

    ''' <summary>
    ''' Closes the running Form1, if any, and starts it again over the same database.
    ''' </summary>
    Public Function Restart() As church.Form1
        If church.My.MyProject.Forms.Form1 IsNot Nothing Then church.My.MyProject.Forms.Form1.Dispose()
        church.DeclarationModule.DBConn.Close()
        Dim main As church.Form1 = church.My.MyProject.Forms.Form1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Public Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal item As MenuItem)
        item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs action; each form that opens over the main form meanwhile is handed to handle, whose
    ''' answer is the dialog result it closes with (None leaves it open). Returns the texts of the
    ''' message boxes that were answered.
    ''' </summary>
    Public Function WithDialogs(ByVal action As Action, ByVal handle As Func(Of Form, DialogResult)) As List(Of String)
        Dim messages As New List(Of String)
        Dim failure As Exception = Nothing
        Dim busy As New List(Of Form)
        Dim timer As New Timer
        timer.Interval = 50
        ' Each form is handled from the message loop, so a handler may open dialogs of its own.
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If open Is church.My.MyProject.Forms.Form1 OrElse busy.Contains(open) OrElse Not open.Visible OrElse Not open.IsHandleCreated Then Continue For
                                       busy.Add(open)
                                       open.BeginInvoke(New Action(Sub()
                                                                       Dim answer As DialogResult
                                                                       Try
                                                                           answer = handle(open)
                                                                       Catch ex As Exception
                                                                           failure = ex
                                                                           answer = DialogResult.Abort
                                                                       End Try
                                                                       If answer = DialogResult.None Then
                                                                           busy.Remove(open)
                                                                           Return
                                                                       End If
                                                                       If open.GetType().Name.Contains("MessageBox") Then messages.Add(MessageText(open))
                                                                       open.DialogResult = answer
                                                                       If Not open.Modal Then open.Close()
                                                                   End Sub))
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception("A dialog's handler failed", failure)
        Return messages
    End Function

    ''' <summary>
    ''' Answers every message box with answer and returns their texts.
    ''' </summary>
    Public Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Return WithDialogs(action, Function(f) If(f.GetType().Name.Contains("MessageBox"), answer, DialogResult.None))
    End Function

    Private Function MessageText(ByVal box As Form) As String
        Dim field As Reflection.FieldInfo = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field Is Nothing Then Return box.Text
        Return CStr(field.GetValue(box))
    End Function
End Module

Public Module Events
    ''' <summary>
    ''' Raises a control's event as a person's action raises it, through its protected On method.
    ''' </summary>
    Public Sub Raise(ByVal control As Object, ByVal method As String, ByVal args As EventArgs)
        control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(control, New Object() {args})
        Application.DoEvents()
    End Sub
End Module

Public Module Controls
    Public Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim result As New List(Of Control)
        For Each child As Control In parent.Controls
            result.Add(child)
            result.AddRange(AllControls(child))
        Next
        Return result
    End Function
End Module
