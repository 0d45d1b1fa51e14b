Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Private TemporaryListbox As ListBox

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Shared fields belong to the class, not to a form instance. Every Form1 and any other class
    ''' reading Form1.userString see one value, and the value stays set after a form is closed and
    ''' reopened.
    ''' </summary>
    Public Shared userString As String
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
    Public closerit As Boolean
    Public registered As Boolean

    ''' <summary>
    ''' Virtual-key code for the Print Screen key, in the form keybd_event expects for bVk. The S
    ''' suffix makes the literal a Short, so the constant fits the declared type under any Option
    ''' Strict setting.
    ''' </summary>
    Private Const cPrntScrn As Short = &H2CS
    Private Const KF_ALTDOWN As Short = &H2000S
    Dim conlist1 As System.Windows.Forms.ListBox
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
    Friend WithEvents Viewer1 As PictureViewer.Viewer
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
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
End Class
