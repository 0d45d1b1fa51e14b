Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A hidden ListBox that is never added to the form. It is built in the constructor and filled
    ''' only by filldatagrid2, one ContribID string per row of DataGrid2, in the grid's row order.
    ''' </summary>
    Private contribIDList As ListBox

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The two hidden lists are created after InitializeComponent and before Load runs. fillCombo
    ''' and filldatagrid2 clear them, so both must already exist by the first Load.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'The hidden lists: member numbers beside membersList, ContribIDs beside DataGrid2.
        memberNumberList = New ListBox
        contribIDList = New ListBox
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer's component container is released only when disposing is True, which means
        ' Dispose was called from code and not from a finalizer. The base form is disposed in both
        ' cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' Shared fields belong to the class, not to a form instance. Every Form1 and any other class
    ''' reading Form1.userString see one value, and the value stays set after a form is closed and
    ''' reopened.
    ''' </summary>
    Public Shared userString As String
    ''' <summary>
    ''' These are set together with userString by membersList_SelectedIndexChanged: yearString from
    ''' yearCombo and nameString from membersList. getYear and getName return them.
    ''' </summary>
    Public Shared yearString As String
    Public Shared nameString As String
    Public Shared firstTime As String
    Dim tabularreport1 As TabularReport
    ''' <summary>
    ''' Shared TextBox reference, so one control is reachable from every Form1 and from other
    ''' classes at once.
    ''' </summary>
    Public Shared endYearRecord As TextBox

    Dim tempDate As Date
    ''' <summary>
    ''' Set at the end of Form1_Load when the registration dialog leaves the copy unregistered. It
    ''' is read in Form1_Shown, so the close happens after Load has finished.
    ''' </summary>
    Public closerit As Boolean
    ''' <summary>
    ''' Recomputed by showRegistration from the ger table each time it runs. It also decides whether
    ''' the registration label and button are visible.
    ''' </summary>
    Public registered As Boolean

    ''' <summary>
    ''' Virtual-key code for the Print Screen key, in the form keybd_event expects for bVk. The S
    ''' suffix makes the literal a Short, so the constant fits the declared type under any Option
    ''' Strict setting.
    ''' </summary>
    Private Const cPrntScrn As Short = &H2CS
    Private Const KF_ALTDOWN As Short = &H2000S
    ''' <summary>
    ''' Parallel to conList and membersList index by index. fillCombo adds to all three in one loop,
    ''' so item i of each list describes the same contributor. Selection code maps a combo index to
    ''' a member number through this list.
    ''' </summary>
    Dim memberNumberList As System.Windows.Forms.ListBox
    'Accessing windows api commands
    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal iFlags As Integer, ByVal iExtraInfo As Integer)
    ''' <summary>
    ''' The "A" alias binds the ANSI entry point, and a plain Declare marshals strings as ANSI, so
    ''' class and window titles outside the current code page will not match. Passing Nothing for a
    ''' name leaves that criterion unused.
    ''' </summary>
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    ''' <summary>
    ''' Every device context obtained here must be handed back through ReleaseDC with the same
    ''' window handle, or the shared display context is never returned to the system.
    ''' </summary>
    Private Declare Function GetDC Lib "user32" (ByVal hwnd As IntPtr) As Integer
    Private Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
    ''' <summary>
    ''' Release must use the same window handle that was passed to GetDC for that context.
    ''' </summary>
    Private Declare Function ReleaseDC Lib "user32" (ByVal hwnd As IntPtr, ByVal hdc As Integer) As Integer
    ''' <summary>
    ''' ANSI variant like FindWindow above. It is Public, so other classes can raise the system
    ''' About box through Form1 without creating an instance.
    ''' </summary>
    Public Declare Function ShellAbout Lib "shell32.dll" Alias "ShellAboutA" (ByVal hwnd As IntPtr, ByVal szApp As String, ByVal szOtherStuff As String, ByVal hIcon As IntPtr) As Integer
    ''' <summary>
    ''' Set in Form1_Load to the startup folder. It locates talvetra.mdb, orginfo.dat, help.txt and
    ''' orderform.txt, so none of these files is found until Load has run.
    ''' </summary>
    Public Shared currentDirectory As String
    ''' <summary>
    ''' Second BitBlt overload taking IntPtr handles. Visual Basic picks between this and the
    ''' Integer version by the argument types, so passing IntPtr device contexts selects this one.
    ''' Renaming or deleting either changes which call sites still compile.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Int32, ByVal nYDest As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hdcSrc As IntPtr, ByVal nXSrc As Int32, ByVal nYSrc As Int32, ByVal dwRop As Int32) As Boolean

    ''' <summary>
    ''' Shared like the strings above, so it holds one member number for the whole program. Code
    ''' that sets it on one form changes what every other reader gets.
    ''' </summary>
    Public Shared memberNumberShared As Integer


    ''' <summary>
    ''' Short date string of the Sunday worked out in Button5_Click. It is stored as the
    ''' ContributionDate of the weekly row inserted there.
    ''' </summary>
    Private sundayDate As String

    ''' <summary>
    ''' These shared fields store references to grid controls. Anything reading them after the form
    ''' that owns the controls is disposed still holds the old, disposed grids.
    ''' </summary>
    Public Shared sharedDataGrid1 As DataGrid
    Public Shared sharedDataGrid2 As DataGrid
    Friend WithEvents spousesbirthday As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtchkother As System.Windows.Forms.TextBox
    Friend WithEvents btnSpousesbirthday As System.Windows.Forms.Button
    Friend WithEvents datecombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents MonthCalendar3 As System.Windows.Forms.MonthCalendar
    Friend WithEvents buttonFind As System.Windows.Forms.Button
    Friend WithEvents btnUpdateOtherContributions As System.Windows.Forms.Button

    ''' <summary>
    ''' The designer's container for non-control components. Dispose releases it when it is not
    ''' Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' Each WithEvents field is rewired whenever it is assigned, so handlers declared with Handles
    ''' on these names follow whatever control is stored in the field.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents groupBoxNavigate As System.Windows.Forms.GroupBox
    Friend WithEvents groupBoxContributor As System.Windows.Forms.GroupBox
    Friend WithEvents groupBoxAdd As System.Windows.Forms.GroupBox
    Friend WithEvents buttonAdd As System.Windows.Forms.Button
    Friend WithEvents buttonNew As System.Windows.Forms.Button
    Friend WithEvents buttonUpdate As System.Windows.Forms.Button
    Friend WithEvents buttonDelete As System.Windows.Forms.Button
    Friend WithEvents buttonCancel As System.Windows.Forms.Button
    Friend WithEvents buttonExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents firstName As System.Windows.Forms.Label
    Friend WithEvents lastName As System.Windows.Forms.Label
    Friend WithEvents family As System.Windows.Forms.Label
    Friend WithEvents address As System.Windows.Forms.Label
    Friend WithEvents city As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.Label
    Friend WithEvents comments As System.Windows.Forms.Label
    Friend WithEvents ssNumber As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents dateCombo As System.Windows.Forms.ComboBox
    Friend WithEvents zipTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents stateTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents commentsTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents ssNumberTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents emailTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents cityTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents addressTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents lastNameTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents firstNameTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents memberNoTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents phoneTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mrtxtbox As System.Windows.Forms.TextBox
    Friend WithEvents midItxtbox As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents buttonPic As System.Windows.Forms.Button
    Friend WithEvents conList As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents sundayCombo As System.Windows.Forms.ComboBox
    Friend WithEvents yearCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents membersList As System.Windows.Forms.ComboBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents yearEndCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents endYearText As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents RegLabel As System.Windows.Forms.Label
    Friend WithEvents regButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents otherCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents fqlabel As System.Windows.Forms.Label
    Friend WithEvents sqlabel As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents tqlabel As System.Windows.Forms.Label
    Friend WithEvents frqlabel As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents otherlabel As System.Windows.Forms.Label
    Friend WithEvents totallabel As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents conDateCombo As System.Windows.Forms.ComboBox
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents birthdateButton As System.Windows.Forms.Button
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents PrintPreviewDialog11 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument11 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents cmdCheckbook As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCheckbookBalance As System.Windows.Forms.Label
    Friend WithEvents lblDepositsthismonth As System.Windows.Forms.Label
    Friend WithEvents lblWithdrawlsthismonth As System.Windows.Forms.Label
    Friend WithEvents lblDepositsthisyear As System.Windows.Forms.Label
    Friend WithEvents lblWithdrawlsthisyear As System.Windows.Forms.Label
    Friend WithEvents lblCheckbookBalanceVal As System.Windows.Forms.Label
    Friend WithEvents lblDepositsthismonthVal As System.Windows.Forms.Label
    Friend WithEvents lblWithdrawlsthismonthVal As System.Windows.Forms.Label
    Friend WithEvents lblDepositsthisyearVal As System.Windows.Forms.Label
    Friend WithEvents lblWithdrawlsthisyearVal As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents ReportsDS1 As church.ReportsDS
    Friend WithEvents mnuOrgInfo As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents spouseNameTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' showPicture sets its Image from the path of the current contributor's picture, or to Nothing
    ''' when there is no picture file.
    ''' </summary>
    Friend WithEvents Viewer1 As PictureViewer.Viewer
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Used only by the options window of MenuItem24. Fill loads the options table through it, and
    ''' Update writes the edited rows back through its insert, update and delete commands.
    ''' </summary>
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents mnuWriteFormLetter As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Raster-operation code passed as dwRop to BitBlt; this value copies the source pixels
    ''' straight into the destination rectangle without combining them with what is already there.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020
    ''' <summary>
    ''' Image kept between calls so a print handler can draw it. It stays alive until it is replaced
    ''' or disposed.
    ''' </summary>
    Private m_PrintBitmap As Image
    ''' <summary>
    ''' The column order is the contract for the contributor SQL. contributorFields gives the same
    ''' columns without Picture, and contributorParameters adds picturePath and then the member
    ''' number. That is 17 columns plus MemberNumber, which matches the 18 placeholders in the
    ''' insert and update statements. Reordering any one of the three breaks the positional OLE DB
    ''' binding.
    ''' </summary>
    Private Const contributorColumns As String = "Mr, FirstName, MiddleI, LastName, Family, Address, City, State, Zip, Phone, Email, Comments, SSNumber, Spouse, Birthday, SpouseBirthday, Picture"
    ''' <summary>
    ''' Path of the picture shown for the current contributor. contributorParameters saves it into
    ''' the Picture column, so an empty string means no picture.
    ''' </summary>
    Private picturePath As String = ""

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckPrivileges()
        ' The startup folder is handed to address.X before any other work, alongside
        ' currentDirectory.
        Global.church.address.X = Application.StartupPath
        currentDirectory = Application.StartupPath
        ' Changing the process working directory makes relative file paths used elsewhere resolve
        ' under the program folder, whichever folder the program was started from.
        Environment.CurrentDirectory = Application.StartupPath
        ' Jet OLE DB connection to talvetra.mdb in the startup folder. The same string is given to
        ' both m_dbConn and DBConn, so the two share one database file.
        Dim connectionStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & currentDirectory & "\talvetra.mdb"
        m_dbConn = New DBConnection(dbType.OLEClient, connectionStr)
        ' Errors that m_dbConn raises through errorRaise arrive at showError and appear as
        ' exclamation message boxes.
        AddHandler m_dbConn.errorRaise, AddressOf showError
        DBConn.ConnectionString = connectionStr
        ' DBConn is opened only when it is not already open, so running this path again does not
        ' call Open on an open connection.
        If DBConn.State <> ConnectionState.Open Then DBConn.Open()
        fixDatatypes()

        ' All three calendars start hidden. They appear only when their button or drop-down asks
        ' for them and hide again once a date is picked.
        MonthCalendar1.Visible = False
        MonthCalendar2.Visible = False
        MonthCalendar3.Visible = False
        Dim i As Integer
        For i = 1950 To 2099
            yearCombo.Items.Add(Trim(Str(i)))
            yearEndCombo.Items.Add(Trim(Str(i)))
        Next i
        ' The combos are filled before any selection is made, because the selection events below
        ' read the lists filled here.
        fillCombo()
        fillContributionTypeCombo()
        ' Setting SelectedItem raises SelectedIndexChanged on each combo. yearCombo's event runs
        ' membersList_SelectedIndexChanged, and yearEndCombo's event sets endYearRecord. If the
        ' current year falls outside 1950 to 2099, no year is selected.
        yearCombo.SelectedItem = Today.Year.ToString
        yearEndCombo.SelectedItem = Today.Year.ToString
        ' Both combos are filled in the same loop, so their counts are equal. Selecting index 0
        ' loads the first contributor through conList's handler and that member's contributions
        ' through membersList's handler. When Contributors is empty, nothing is selected and the
        ' form stays blank.
        If conList.Items.Count > 0 Then
            conList.SelectedIndex = 0
            membersList.SelectedIndex = 0
        End If
        ' The year statistics and the checkbook figures are computed once at startup. After that
        ' they are refreshed only by the actions that call these routines again.
        tab3atLoad()
        showCheckbook()

        showRegistration()
        ' And evaluates both sides, so the ger query runs even when the copy is already
        ' registered. The query reads Rows(0), so it expects ger to hold a row with number 1. The
        ' dialog is shown only when the copy is unregistered and the [first] column of that row
        ' reads "100".
        If Not registered And m_dbConn.SelectCommand("Select [first] from ger where number = 1").Tables(0).Rows(0)(0).ToString = "100" Then
            Dim reg As New Registeration
            reg.ShowDialog()
            ' The registration state is read again after the modal dialog closes. closerit
            ' therefore reflects what the dialog stored, not the state from before it opened.
            showRegistration()
            closerit = Not registered
        End If
    End Sub

    ''' <summary>
    ''' An unregistered copy whose evaluation has expired closes once it is shown.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If closerit Then Me.Close()
    End Sub

    ''' <summary>
    ''' Handler for m_dbConn.errorRaise. It shows the text it is given and nothing more.
    ''' </summary>
    Private Sub showError(ByVal ErrString As String)
        MsgBox(ErrString, MsgBoxStyle.Exclamation, "Error")
    End Sub

    ''' <summary>
    ''' A copy is registered once ger holds a key, as Registeration reads it.
    ''' </summary>
    Private Sub showRegistration()
        ' Count of a column counts only non-null values. A ger row with number 1 whose dorwssap is
        ' null therefore counts 0 and leaves the copy unregistered. The label and the button hide
        ' or show together.
        registered = m_dbConn.getMax("Select Count (dorwssap) from ger where number = 1") = 1
        RegLabel.Visible = Not registered
        regButton.Visible = Not registered
    End Sub

    Private Function parameters(ByVal ParamArray values() As Object) As OleDbParameter()
        Dim result(values.Length - 1) As OleDbParameter
        Dim i As Integer
        For i = 0 To values.Length - 1
            result(i) = New OleDbParameter("@p" & i, values(i))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Fills conList and membersList with every contributor as "LastName, FirstName", and
    ''' memberNumberList with their member numbers in the same order.
    ''' </summary>
    Public Sub fillCombo()
        ' Sorting on MemberNumber after the names keeps a stable order for contributors who share
        ' a name. Such contributors show as identical entries, and only their position, through
        ' memberNumberList, tells them apart.
        Dim row As DataRow
        Dim name As String
        conList.Items.Clear()
        membersList.Items.Clear()
        memberNumberList.Items.Clear()
        For Each row In m_dbConn.SelectCommand("Select MemberNumber, LastName, FirstName from Contributors Order By LastName, FirstName, MemberNumber").Tables(0).Rows
            name = row("LastName").ToString & ", " & row("FirstName").ToString
            conList.Items.Add(name)
            membersList.Items.Add(name)
            memberNumberList.Items.Add(row("MemberNumber").ToString)
        Next
    End Sub

    ''' <summary>
    ''' Rows of Lists with a null ContributionType are skipped. otherCombo is rebuilt from scratch
    ''' on every call.
    ''' </summary>
    Public Sub fillContributionTypeCombo()
        Dim row As DataRow
        otherCombo.Items.Clear()
        For Each row In m_dbConn.SelectCommand("Select ContributionType from Lists where ContributionType Is Not NULL").Tables(0).Rows
            otherCombo.Items.Add(row(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Returns the shared member-number string set by the last membersList or yearCombo selection.
    ''' It is empty when no member is selected.
    ''' </summary>
    Public Function getUser() As String
        Return userString
    End Function

    Public Function getName() As String
        Return nameString
    End Function

    Public Function getYear() As String
        Return yearString
    End Function

    ''' <summary>
    ''' Returns an empty string until yearEndCombo_SelectedIndexChanged has stored a text box in
    ''' endYearRecord. After that it returns that box's text, which is the year picked in
    ''' yearEndCombo.
    ''' </summary>
    Public Function yearEnd() As String
        If endYearRecord Is Nothing Then Return ""
        Return endYearRecord.Text
    End Function

    '*** Contributor Info tab ***

    Private Function contributorFields() As Control()
        ' Index i here pairs with column i of contributorColumns, and Picture is handled
        ' separately. showContributor fills the controls in this order and contributorParameters
        ' reads them in the same order.
        Return New Control() {mrtxtbox, firstNameTxtBox, midItxtbox, lastNameTxtBox, familyTxtBox, addressTxtBox, cityTxtBox, stateTxtBox, zipTxtBox, phoneTxtBox, emailTxtBox, commentsTxtBox, ssNumberTxtBox, spouseNameTextBox, dateCombo, datecombo2}
    End Function

    ''' <summary>
    ''' picturePath is updated even when the file does not exist, so a stored path to a missing file
    ''' is kept and saved back unchanged. Image.FromFile keeps the file open for as long as the
    ''' image is alive.
    ''' </summary>
    Private Sub showPicture(ByVal path As String)
        picturePath = path
        If path <> "" AndAlso IO.File.Exists(path) Then
            Viewer1.Image = Image.FromFile(path)
        Else
            Viewer1.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Combo items are cleared as well as their text, because the calendars store each date as a
    ''' single item. Emptying memberNoTxtBox is how the Update, Delete and menu actions tell that no
    ''' contributor is loaded.
    ''' </summary>
    Private Sub clearContributor()
        Dim field As Control
        For Each field In contributorFields()
            If TypeOf field Is ComboBox Then CType(field, ComboBox).Items.Clear()
            field.Text = ""
        Next
        memberNoTxtBox.Text = ""
        showPicture("")
    End Sub

    ''' <summary>
    ''' Shows the contributor chosen in conList; the member numbers in memberNumberList stand in the
    ''' same order.
    ''' </summary>
    Private Sub showContributor()
        ' The form is cleared first, so a missing selection or a member number with no row leaves
        ' blank fields. The member number comes from memberNumberList at conList's index: index 2
        ' holding "57", for example, queries MemberNumber = 57. Column 0 is MemberNumber, so field
        ' i reads column i + 1. Picture is read by name and memberNumberShared is updated for the
        ' rest of the program.
        Dim i As Integer
        Dim fields() As Control = contributorFields()
        Dim rows As DataRowCollection
        clearContributor()
        If conList.SelectedIndex < 0 Then Exit Sub
        rows = m_dbConn.SelectCommand("Select MemberNumber, " & contributorColumns & " from Contributors where MemberNumber = ?", Nothing, parameters(CInt(memberNumberList.Items(conList.SelectedIndex)))).Tables(0).Rows
        If rows.Count = 0 Then Exit Sub
        memberNoTxtBox.Text = rows(0)("MemberNumber").ToString
        memberNumberShared = CInt(memberNoTxtBox.Text)
        For i = 0 To fields.Length - 1
            fields(i).Text = rows(0)(i + 1).ToString
        Next
        showPicture(rows(0)("Picture").ToString)
    End Sub

    ''' <summary>
    ''' The shown fields in the order of contributorColumns, then the member number; an empty field
    ''' is stored as empty text.
    ''' </summary>
    Private Function contributorParameters() As OleDbParameter()
        ' Produces 18 values in statement order: the 16 field texts, picturePath, then the member
        ' number. memberNoTxtBox must hold an integer by now, or CInt throws; buttonAdd sets it
        ' before calling.
        Dim values As New ArrayList
        Dim field As Control
        For Each field In contributorFields()
            values.Add(field.Text)
        Next
        values.Add(picturePath)
        values.Add(CInt(memberNoTxtBox.Text))
        Return parameters(values.ToArray())
    End Function

    ''' <summary>
    ''' A last name made only of spaces counts as missing. The warning is shown here, so callers
    ''' only need to stop.
    ''' </summary>
    Private Function lastNameGiven() As Boolean
        If Trim(lastNameTxtBox.Text) = "" Then
            MsgBox("Please enter a Last Name", MsgBoxStyle.Exclamation, "Warning")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The combos are refilled first so a new or renamed contributor is in the list. IndexOf finds
    ''' the member's position by its number string. Setting SelectedIndex then reloads the
    ''' contributor through conList_SelectedIndexChanged. If the number is not found, the index is
    ''' -1 and the form is cleared.
    ''' </summary>
    Private Sub selectMember(ByVal memberNumber As String)
        fillCombo()
        conList.SelectedIndex = memberNumberList.Items.IndexOf(memberNumber)
    End Sub

    Private Sub buttonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonNew.Click
        ' Setting the index to -1 raises the selection event only when something was selected. The
        ' explicit clearContributor covers the case where nothing was selected.
        conList.SelectedIndex = -1
        clearContributor()
        mrtxtbox.Focus()
    End Sub

    Private Sub buttonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAdd.Click
        If Not lastNameGiven() Then Exit Sub
        ' The new member number is one above the current maximum: with 41 as the highest, the new
        ' contributor gets 42. It goes into memberNoTxtBox before contributorParameters reads it
        ' as the last value.
        memberNoTxtBox.Text = (m_dbConn.getMax("Select Max(MemberNumber) from Contributors") + 1).ToString
        m_dbConn.updateCommand("insert into Contributors (" & contributorColumns & ", MemberNumber) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", "", Nothing, contributorParameters())
        selectMember(memberNoTxtBox.Text)
        ' The statistics are refreshed because the count of contributors has changed.
        tab3atLoad()
    End Sub

    Private Sub buttonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonUpdate.Click
        ' An update needs a loaded contributor and a last name that is not blank.
        If memberNoTxtBox.Text = "" Or Not lastNameGiven() Then Exit Sub
        saveContributor()
    End Sub

    Private Sub saveContributor()
        ' The Replace turns "Mr, FirstName, ..., Picture" into "Mr = ?, FirstName = ?, ...,
        ' Picture", and " = ?" closes the last column. That gives 17 set placeholders plus the one
        ' in the where clause, matching the 18 values of contributorParameters.
        m_dbConn.updateCommand("update Contributors set " & Replace(contributorColumns, ",", " = ?,") & " = ? where MemberNumber = ?", "", Nothing, contributorParameters())
        selectMember(memberNoTxtBox.Text)
    End Sub

    Private Sub buttonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDelete.Click
        If memberNoTxtBox.Text = "" Then Exit Sub
        If MsgBox("Delete " & firstNameTxtBox.Text & " " & lastNameTxtBox.Text & "?", MsgBoxStyle.YesNo, "Delete Contributor") = MsgBoxResult.No Then Exit Sub
        ' After the delete, the lists are rebuilt and the first remaining contributor is loaded.
        ' If no contributors remain, the form is cleared.
        m_dbConn.deleteStatment("delete from Contributors where MemberNumber = ?", Nothing, parameters(CInt(memberNoTxtBox.Text)))
        fillCombo()
        If conList.Items.Count > 0 Then conList.SelectedIndex = 0 Else clearContributor()
        tab3atLoad()
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
        ' Reloads the selected contributor from the database and discards unsaved edits. With no
        ' selection, it only clears the form.
        showContributor()
    End Sub

    ''' <summary>
    ''' The Exit button, Button17 and MenuItem4 all close the form the same way.
    ''' </summary>
    Private Sub buttonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonExit.Click, Button17.Click, MenuItem4.Click
        Me.Close()
    End Sub

    Private Sub conList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conList.SelectedIndexChanged
        showContributor()
    End Sub

    ''' <summary>
    ''' The four navigation buttons of a tab move through its list and stop at either end.
    ''' </summary>
    Private Sub navigate(ByVal list As ComboBox, ByVal button As Object, ByVal first As Button, ByVal previous As Button, ByVal nextButton As Button)
        ' An empty list is left alone. previous and nextButton stop at the ends: with 5 items and
        ' index 4, next keeps index 4. Any sender other than first, previous or nextButton is
        ' treated as the "last" button.
        If list.Items.Count = 0 Then Exit Sub
        If button Is first Then
            list.SelectedIndex = 0
        ElseIf button Is previous Then
            If list.SelectedIndex > 0 Then list.SelectedIndex = list.SelectedIndex - 1
        ElseIf button Is nextButton Then
            If list.SelectedIndex < list.Items.Count - 1 Then list.SelectedIndex = list.SelectedIndex + 1
        Else
            list.SelectedIndex = list.Items.Count - 1
        End If
    End Sub

    Private Sub contributorNavigate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click
        ' Button3 is first, Button4 previous and Button2 next, so Button1 falls through to last.
        navigate(conList, sender, Button3, Button4, Button2)
    End Sub

    ''' <summary>
    ''' The calendars of the birthday and of an other contribution show on their button or
    ''' drop-down, and put the date picked into their combo, as MonthCalendar3 does for datecombo2.
    ''' </summary>
    Private Sub showCalendar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles birthdateButton.Click, conDateCombo.DropDown
        ' The calendar is chosen by sender: birthdateButton opens MonthCalendar1, and
        ' conDateCombo's drop-down opens MonthCalendar2. Setting MaxSelectionCount to 1 makes
        ' DateSelected report a single day.
        Dim calendar As MonthCalendar = IIf(sender Is birthdateButton, MonthCalendar1, MonthCalendar2)
        calendar.Visible = True
        calendar.BringToFront()
        calendar.MaxSelectionCount = 1
    End Sub

    Private Sub calendar_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected, MonthCalendar2.DateSelected
        Dim calendar As MonthCalendar = sender
        ' Each calendar writes to its own combo. The combo is left with exactly one item, the
        ' picked date in short date format, and selecting it puts that date in the combo's text.
        Dim combo As ComboBox = IIf(calendar Is MonthCalendar1, dateCombo, conDateCombo)
        calendar.Visible = False
        combo.Items.Clear()
        combo.Items.Add(calendar.SelectionStart.Date.ToShortDateString)
        combo.SelectedIndex = 0
    End Sub

    Private Sub btnSpousesbirthday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpousesbirthday.Click
        ' Reuses datecombo2's drop-down handler, so the button and the drop-down open the spouse's
        ' birthday calendar the same way.
        datecombo2_DropDown(sender, e)
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        ' Clears the birthday and saves at once. It needs a loaded contributor, because
        ' saveContributor binds the member number.
        If memberNoTxtBox.Text = "" Then Exit Sub
        dateCombo.Items.Clear()
        dateCombo.Text = ""
        saveContributor()
    End Sub

    Private Sub buttonPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPic.Click
        ' Choosing a file only changes picturePath and the viewer. The path is stored when the
        ' contributor is next added or updated.
        OpenFileDialog1.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png|All files|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then showPicture(OpenFileDialog1.FileName)
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        ' The picture is removed at once. It is saved right away only when a contributor is
        ' loaded.
        showPicture("")
        If memberNoTxtBox.Text <> "" Then saveContributor()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If Trim(emailTxtBox.Text) = "" Then
            MsgBox("This contributor has no email address", MsgBoxStyle.Information, "Send Email")
        Else
            ' The trimmed address is passed to openLink as a mailto link.
            openLink("mailto:" & Trim(emailTxtBox.Text))
        End If
    End Sub

    '*** Contributions tab ***

    Private Sub membersList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles membersList.SelectedIndexChanged, yearCombo.SelectedIndexChanged
        ' memberNumberList is moved to the same index, so its selected item is the member number.
        ' With no member, userString becomes empty, and Val("") is 0, so the queries look for
        ' member 0. The three refreshes run on both member and year changes because both events
        ' share this handler.
        memberNumberList.SelectedIndex = membersList.SelectedIndex
        If membersList.SelectedIndex < 0 Then
            userString = ""
        Else
            userString = memberNumberList.SelectedItem.ToString
        End If
        nameString = membersList.Text
        yearString = yearCombo.Text
        filldatagrid1()
        filldatagrid2()
        fillquarterreport()
    End Sub

    Private Sub membersNavigate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click, Button8.Click, Button9.Click, Button10.Click
        navigate(membersList, sender, Button8, Button7, Button9)
    End Sub

    ''' <summary>
    ''' Binds Val(userString) and then yearString in that order. Every SQL passed in must therefore
    ''' have MemberNumber = ? before [Year] = ?.
    ''' </summary>
    Private Function contributions(ByVal sql As String) As DataTable
        Return m_dbConn.SelectCommand(sql, Nothing, parameters(Val(userString), yearString)).Tables(0)
    End Function

    Public Sub filldatagrid1()
        ' DataGrid1 shows only weekly rows, sorted by date.
        DataGrid1.DataSource = contributions("Select ContributionDate, SundayID, CheckNumOther, Amount from Contributions where MemberNumber = ? And [Year] = ? And ContributionType = 'weekly' Order By ContributionDate")
    End Sub

    ''' <summary>
    ''' contribIDList gets the ContribID of each row, with none selected, so the next save of an
    ''' other contribution is a new one until a row is clicked.
    ''' </summary>
    Public Sub filldatagrid2()
        ' ContribID is selected so contribIDList can mirror the grid rows one for one.
        Dim table As DataTable = contributions("Select ContributionDate, ContributionType, CheckNumOther, Amount, ContribID from Contributions where MemberNumber = ? And [Year] = ? And ContributionType <> 'weekly' Order By ContributionDate")
        Dim row As DataRow
        DataGrid2.DataSource = table
        contribIDList.Items.Clear()
        For Each row In table.Rows
            contribIDList.Items.Add(row("ContribID").ToString)
        Next
    End Sub

    ''' <summary>
    ''' Weekly totals by the quarter of the Sunday chosen (fifteen Sundays a quarter in sundayCombo),
    ''' the other contributions, and all of them, for the member and year.
    ''' </summary>
    Public Sub fillquarterreport()
        ' Each weekly amount goes to a quarter by its Sunday's position in sundayCombo, using
        ' integer division by 15: indexes 0 to 14 are quarter 1, 15 to 29 quarter 2, and so on. A
        ' SundayID not found gives -1, and -1 \ 15 is 0, so it counts in the first quarter. Val
        ' reads the amount text as a number.
        Dim quarters(3) As Double
        Dim other As Double
        Dim row As DataRow
        For Each row In contributions("Select SundayID, Amount, ContributionType from Contributions where MemberNumber = ? And [Year] = ?").Rows
            If row("ContributionType").ToString = "weekly" Then
                quarters(sundayCombo.Items.IndexOf(row("SundayID").ToString) \ 15) += Val(row("Amount").ToString)
            Else
                other += Val(row("Amount").ToString)
            End If
        Next
        fqlabel.Text = Format(quarters(0), "c")
        sqlabel.Text = Format(quarters(1), "c")
        tqlabel.Text = Format(quarters(2), "c")
        frqlabel.Text = Format(quarters(3), "c")
        otherlabel.Text = Format(other, "c")
        totallabel.Text = Format(quarters(0) + quarters(1) + quarters(2) + quarters(3) + other, "c")
    End Sub

    ''' <summary>
    ''' A weekly contribution replaces any other that the member has for the same Sunday and year.
    ''' Its date is that Sunday: the first Sunday of the month, and a week more for each after it.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Val stops at the first character it cannot read. Val("1,250") would give 1 and
        ' Val("$20") would give 0, so these characters are refused before Val sees the amount.
        If TextBox1.Text = "" Or Not IsNumeric(TextBox1.Text) Or InStr(TextBox1.Text, "$") <> 0 Or InStr(TextBox1.Text, ",") <> 0 Then
            MsgBox("Please enter amount as numeric, without the $ sign or a comma", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If
        If memberNumberList.SelectedIndex < 0 Or sundayCombo.SelectedIndex < 0 Or yearCombo.SelectedIndex < 0 Then
            MsgBox("Please select a member, a Sunday and a year", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If
        ' sundayCombo lists five Sundays per month, so index \ 5 + 1 is the month and index Mod 5
        ' is the Sunday within it. Index 7, for example, is the second Sunday of February.
        Dim firstDay As Date = DateSerial(CInt(yearCombo.Text), sundayCombo.SelectedIndex \ 5 + 1, 1)
        ' (7 - DayOfWeek) Mod 7 counts the days from the 1st to the first Sunday, where Sunday is
        ' 0. If the 1st is a Wednesday (3), that is 4 days, so the first Sunday is the 5th; index
        ' 7 then adds 14 days and lands on the 19th. A fifth Sunday can run past the month end,
        ' and AddDays carries it into the next month.
        sundayDate = firstDay.AddDays((7 - firstDay.DayOfWeek) Mod 7 + 7 * (sundayCombo.SelectedIndex Mod 5)).ToShortDateString
        ' The delete runs before the insert, so each member and year has at most one weekly row
        ' per Sunday. Parameter order follows the placeholders: member, year, Sunday.
        m_dbConn.deleteStatment("delete from Contributions where MemberNumber = ? And [Year] = ? And ContributionType = 'weekly' And SundayID = ?", Nothing, parameters(Val(userString), yearString, sundayCombo.Text), "", False)
        ' Values follow the column list, with the type fixed as 'weekly'. The amount is stored as
        ' the number Val reads, and TextBox2 supplies the check number or note.
        m_dbConn.updateCommand("insert into Contributions (MemberNumber, [Year], SundayID, ContributionDate, Amount, ContributionType, CheckNumOther) Values (?, ?, ?, ?, ?, 'weekly', ?)", "", Nothing, parameters(Val(userString), yearString, sundayCombo.Text, sundayDate, Val(TextBox1.Text), TextBox2.Text))
        ' DataGrid2 is not refreshed because only weekly rows changed. The entry boxes are emptied
        ' after the save.
        filldatagrid1()
        fillquarterreport()
        tab3atLoad()
        TextBox1.Text = ""
        TextBox2.Text = ""
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' The dialog is modal, so the grids, the quarter totals and the statistics are rebuilt
        ' only after it closes.
        Dim dlgDelete As New deleteCon
        dlgDelete.ShowDialog()
        filldatagrid1()
        filldatagrid2()
        fillquarterreport()
        tab3atLoad()
    End Sub

    '*** Reports tab ***

    Private Function sumOf(ByVal sql As String, ByVal ParamArray values() As Object) As Double
        ' Returns the first column of the first row as a number. A Sum over no rows gives DBNull,
        ' whose ToString is an empty string, and Val turns that into 0. The values array passes
        ' straight through to parameters.
        Return Val(m_dbConn.SelectCommand(sql, Nothing, parameters(values)).Tables(0).Rows(0)(0).ToString)
    End Function

    ''' <summary>
    ''' The stats of the current year: members, members giving, their share, the year's total, its
    ''' average over the months so far, and this month's dollars.
    ''' </summary>
    Public Sub tab3atLoad()
        ' Always uses the current calendar year and month, whatever yearCombo or yearEndCombo
        ' show.
        Dim thisYear As String = Today.Year.ToString
        Dim firstOfMonth As Date = DateSerial(Today.Year, Today.Month, 1)
        Dim members As Double = sumOf("Select Count(*) from Contributors")
        ' The inner Distinct query counts each member who gave this year once, however many rows
        ' they have.
        Dim givers As Double = sumOf("Select Count(*) from (Select Distinct MemberNumber from Contributions where [Year] = ?)", thisYear)
        Dim total As Double = sumOf("Select Sum(Amount) from Contributions where [Year] = ?", thisYear)
        Label16.Text = members.ToString
        Label17.Text = givers.ToString
        ' Guarded so that no contributors shows 0. The "0.0%" format multiplies by 100: 12 givers
        ' out of 40 members gives 0.3, shown as 30.0%.
        Label18.Text = Format(IIf(members = 0, 0, givers / members), "0.0%")
        Label19.Text = Format(total, "c")
        ' The year's total is divided by the month number. By March a total of 900 averages 300
        ' per month.
        Label21.Text = Format(total / Today.Month, "c")
        Label23.Text = "This Month , Dollars -(" & MonthName(Today.Month) & ")"
        ' The range runs from the first of this month inclusive to the first of the next month
        ' exclusive. AddMonths carries December into January of the next year.
        Label22.Text = Format(sumOf("Select Sum(Amount) from Contributions where ContributionDate >= ? And ContributionDate < ?", firstOfMonth, firstOfMonth.AddMonths(1)), "c")
    End Sub

    Private Sub yearEndCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yearEndCombo.SelectedIndexChanged
        ' The shared endYearRecord points at this form's box, so yearEnd and other classes read
        ' the year picked here.
        endYearText.Text = yearEndCombo.Text
        endYearRecord = endYearText
    End Sub

    ''' <summary>
    ''' Each report opens in a new, modeless viewer, so several can be open at once.
    ''' </summary>
    Private Sub showReport(ByVal report As ReportDocument, ByVal data As DataTable)
        Dim viewer As New ReportContainerForm
        report.SetDataSource(data)
        viewer.CrystalReportViewer1.ReportSource = report
        viewer.Show()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click, MenuItem11.Click
        ' The column list must match what the Contributors report expects, and the rows come
        ' sorted by name.
        showReport(New Contributors, m_dbConn.SelectCommand("Select MemberNumber, FirstName, LastName, Address, City, State, Zip, Phone from Contributors Order By LastName, FirstName").Tables(0))
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Uses the same columns as the contributor form, led by MemberNumber.
        showReport(New ContributorsDetails, m_dbConn.SelectCommand("Select MemberNumber, " & contributorColumns & " from Contributors Order By LastName, FirstName").Tables(0))
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click, MenuItem13.Click
        showReport(New ContributorsBirthDate, m_dbConn.SelectCommand("Select FirstName, LastName, Birthday, Spouse, SpouseBirthday from Contributors Order By LastName, FirstName").Tables(0))
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click, MenuItem12.Click
        ' The phone list and the birthday list open modeless and do their own loading.
        Dim phones As New phoneList
        phones.Show()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click, MenuItem14.Click
        Dim birthdays As New This_Month_Birthdays
        birthdays.Show()
    End Sub

    ''' <summary>
    ''' Each member's total for the year chosen in yearEndCombo, in newDataset's userLetterTbl, on
    ''' crsRptUserReport with the organization of orginfo.dat and the year; the member's name and
    ''' address stand in each row. A letter carries the signature, a receipt does not.
    ''' </summary>
    Private Sub showUserReport(ByVal hasSign As Boolean)
        ' Each line of orginfo.dat is split at its first "=": "orgName=A=B" gives key orgName and
        ' value A=B. A line with no "=" uses the whole line as both key and value. A later line
        ' replaces an earlier one with the same key, and a missing file leaves the table empty, so
        ' every organization value reads as Nothing.
        Dim letters As New newDataset
        Dim report As New crsRptUserReport
        Dim row As DataRow
        Dim org As New Hashtable
        Dim line As String
        If IO.File.Exists(currentDirectory & "\orginfo.dat") Then
            For Each line In IO.File.ReadAllLines(currentDirectory & "\orginfo.dat")
                org(Split(line, "=")(0)) = Mid(line, InStr(line, "=") + 1)
            Next
        End If
        ' The where clause joins the two tables, so members with no contributions in that year get
        ' no row. Column 8 is the member's Sum(Amount) for the year.
        For Each row In m_dbConn.SelectCommand("Select c.MemberNumber, c.FirstName, c.LastName, c.Spouse, c.Address, c.City, c.State, c.Zip, Sum(t.Amount) from Contributors c, Contributions t where c.MemberNumber = t.MemberNumber And t.[Year] = ? Group By c.MemberNumber, c.FirstName, c.LastName, c.Spouse, c.Address, c.City, c.State, c.Zip Order By c.LastName, c.FirstName", Nothing, parameters(yearEnd())).Tables(0).Rows
            letters.userLetterTbl.AdduserLetterTblRow(row(0), row(1).ToString, row(2).ToString, row(3).ToString, row(4).ToString, row(5).ToString, row(6).ToString, row(7).ToString, row(8))
        Next
        report.SetParameterValue("paramOrgName", org("orgName"))
        report.SetParameterValue("paramOrgAddrs", org("orgAddress"))
        report.SetParameterValue("paramOrgCity", org("orgCity"))
        report.SetParameterValue("paramOrgState", org("orgState"))
        report.SetParameterValue("paramOrgZip", org("orgZip"))
        report.SetParameterValue("paramYear", yearEnd())
        ' The per-member parameters are left blank because each row already carries the name and
        ' address.
        report.SetParameterValue("paramFirstName", "")
        report.SetParameterValue("paramLastName", "")
        report.SetParameterValue("paramUserAddress", "")
        report.SetParameterValue("hasSign", hasSign)
        showReport(report, letters.userLetterTbl)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, MenuItem10.Click
        ' The receipt and the letter share one report and differ only in the hasSign flag.
        showUserReport(False)
    End Sub

    Private Sub mnuWriteFormLetter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWriteFormLetter.Click
        showUserReport(True)
    End Sub

    Private Sub mnuOrgInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrgInfo.Click
        ' Opens modally; this form reloads nothing afterwards, and orginfo.dat is read fresh each
        ' time showUserReport runs.
        Dim orgInfo As New frmUserInput
        orgInfo.ShowDialog()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim mailingLabels As New labels
        mailingLabels.Show()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click, MenuItem7.Click
        Dim writer As New Form2
        writer.ShowDialog()
    End Sub

    '*** Checkbook tab ***

    ''' <summary>
    ''' The register's balance, and this month's and this year's deposits and withdrawals.
    ''' </summary>
    Private Sub showCheckbook()
        ' The register is loaded fresh on every call. sums holds this month's deposits in 0, this
        ' month's withdrawals in 1, and the year's deposits and withdrawals in 2 and 3. kind is 0
        ' for a Deposit and 1 for any other entry, and kind + 2 moves to the year slot. Math.Abs
        ' makes a withdrawal of -40 add 40. The month test sits inside the year test, so it counts
        ' only this month of this year.
        Dim account As New CheckingAccount
        Dim entry As Transaction
        Dim sums(3) As Double
        Dim kind As Integer
        For Each entry In account.Transactions
            If entry.TransactionDate.Year = Today.Year Then
                kind = IIf(TypeOf entry Is Deposit, 0, 1)
                sums(kind + 2) += Math.Abs(entry.Amount)
                If entry.TransactionDate.Month = Today.Month Then sums(kind) += Math.Abs(entry.Amount)
            End If
        Next
        lblCheckbookBalanceVal.Text = Format(account.EndingBalance, "c")
        lblDepositsthismonthVal.Text = Format(sums(0), "c")
        lblWithdrawlsthismonthVal.Text = Format(sums(1), "c")
        lblDepositsthisyearVal.Text = Format(sums(2), "c")
        lblWithdrawlsthisyearVal.Text = Format(sums(3), "c")
    End Sub

    ''' <summary>
    ''' Figures are refreshed both when the tab page is clicked and when it becomes the selected
    ''' tab.
    ''' </summary>
    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        showCheckbook()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab Is TabPage4 Then showCheckbook()
    End Sub

    Private Sub cmdCheckbook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckbook.Click
        ' The figures are recomputed after the modal register closes, to pick up any entries made
        ' there.
        Dim register As New CheckBook
        register.ShowDialog()
        showCheckbook()
    End Sub

    '*** File, Preferences and Help menus ***

    Private Sub regButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regButton.Click, MenuItem22.Click
        ' Opens the registration dialog modally and then updates the label and button from the
        ' stored state.
        Dim reg As New Registeration
        reg.ShowDialog()
        showRegistration()
    End Sub

    ''' <summary>
    ''' Takes a picture of the main window and prints it on the default printer.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' The bitmap matches the window size. CopyFromScreen copies the screen pixels at the
        ' form's location, so anything covering the form at that moment is captured too. Print
        ' then raises PrintPage, which draws m_PrintBitmap.
        m_PrintBitmap = New Bitmap(Me.Width, Me.Height)
        Graphics.FromImage(m_PrintBitmap).CopyFromScreen(Me.Location, Point.Empty, Me.Size)
        PrintDocument2.Print()
    End Sub

    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' Scales to fit inside the margins and keeps the aspect ratio. An 800×600 capture into a
        ' 650×900 margin box gives min(0.8125, 1.5) = 0.8125, which is 650×487. A smaller capture
        ' is enlarged the same way.
        Dim scale As Double = Math.Min(e.MarginBounds.Width / m_PrintBitmap.Width, e.MarginBounds.Height / m_PrintBitmap.Height)
        e.Graphics.DrawImage(m_PrintBitmap, e.MarginBounds.Left, e.MarginBounds.Top, CInt(m_PrintBitmap.Width * scale), CInt(m_PrintBitmap.Height * scale))
    End Sub

    ''' <summary>
    ''' Shows the options table through OleDbDataAdapter1, and saves it with the adapter on Save.
    ''' </summary>
    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        ' Expects OleDbDataAdapter1 to fill a table named options. The window is built in code: a
        ' grid filling the form and a Save button docked below it.
        Dim options As New DataSet
        Dim optionsForm As New Form
        Dim grid As New DataGrid
        Dim saveButton As New Button
        OleDbDataAdapter1.Fill(options)
        grid.DataSource = options.Tables("options")
        grid.Dock = DockStyle.Fill
        saveButton.Text = "Save"
        saveButton.Dock = DockStyle.Bottom
        ' Save closes the dialog with OK through its DialogResult. Closing the window any other
        ' way skips the update and drops the edits.
        saveButton.DialogResult = DialogResult.OK
        optionsForm.Text = "Program Options"
        optionsForm.Controls.Add(grid)
        optionsForm.Controls.Add(saveButton)
        If optionsForm.ShowDialog() = DialogResult.OK Then
            ' EndCurrentEdit commits the row still being edited in the grid, so Update sees it as
            ' changed.
            optionsForm.BindingContext(options.Tables("options")).EndCurrentEdit()
            OleDbDataAdapter1.Update(options)
        End If
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Dim reg As New Registeration
        ' Runs that handler on a new Registeration instance without showing the form.
        reg.Button2_Click(sender, e)
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        ' Passes openLink a mailto link with no recipient.
        openLink("mailto:")
    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click
        ' Shows all of help.txt in one message box. File.ReadAllText throws FileNotFoundException
        ' when the file is absent.
        MsgBox(IO.File.ReadAllText(currentDirectory & "\help.txt"), MsgBoxStyle.Information, "Help")
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        ' The version shown is Application.ProductVersion, taken from the assembly.
        MsgBox(Me.Text & vbCrLf & "Version " & Application.ProductVersion, MsgBoxStyle.Information, "About")
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        ' The preview renders pages by raising PrintDocument11's PrintPage handler.
        PrintPreviewDialog11.Document = PrintDocument11
        PrintPreviewDialog11.ShowDialog()
    End Sub

    ''' <summary>
    ''' The order form of orderform.txt, with the product id of ger as Registeration shows it.
    ''' </summary>
    Private Sub PrintDocument11_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument11.PrintPage
        ' Reads the id of ger row 1, so a row with number 1 must exist. Text from the first "-" on
        ' is dropped: "AB12-XY" becomes "AB12". InStr returns 0 when there is no "-", which counts
        ' as False and leaves the id whole.
        Dim productId As String = m_dbConn.SelectCommand("Select id from ger where number = 1").Tables(0).Rows(0)(0).ToString
        If InStr(productId, "-") Then productId = Mid(productId, 1, InStr(productId, "-") - 1)
        ' Each {id} in orderform.txt is replaced by the product id. The text is drawn in Arial 11
        ' from the top-left of the margins, and HasMorePages is never set, so the form prints as
        ' one page.
        e.Graphics.DrawString(Replace(IO.File.ReadAllText(currentDirectory & "\orderform.txt"), "{id}", productId), New Font("Arial", 11), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top)
    End Sub
End Class
