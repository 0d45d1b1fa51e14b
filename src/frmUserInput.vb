' Lets the user view and edit the organization name, address, city, state and zip, which are kept
' in orginfo.dat. On load, the form reads that file, if it exists, as five "key=value" lines in a
' fixed order and strips each key prefix by its length. If the file is missing, placeholder text
' is shown instead. Saving writes the five lines in that same order, replaces the whole file and
' closes the form.
Option Strict On
Option Explicit On 

Imports System.IO
Public Class frmUserInput

    Private WithEvents Report As New crsRptUserReport()

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim organizationFile As StreamWriter
        Dim OrgTitle As String
        ' Only name and address are required. If either is empty, the click does nothing and shows
        ' no message.
        If txtOrgName.Text = "" Or txtOrgAddrs.Text = "" Then
            Exit Sub
        End If

        ' False means overwrite, so each save replaces every earlier line.
        organizationFile = New StreamWriter(Environment.CurrentDirectory & "\orginfo.dat", False)

        ' Write the update to the organization file.

        organizationFile.WriteLine("orgName=" & txtOrgName.Text)
        ' The order of these lines must match the ReadLine order in frmUserInput_Load, which
        ' assigns fields by position and not by key.
        organizationFile.WriteLine("orgAddress=" & txtOrgAddrs.Text)
        organizationFile.WriteLine("orgCity=" & txtOrgCity.Text)
        organizationFile.WriteLine("orgState=" & txtOrgState.Text)
        organizationFile.WriteLine("orgZip=" & txtOrgZip.Text)
        organizationFile.Close()
        OrgTitle = "Organization Information"
        MsgBox("Organization information saved!", MsgBoxStyle.Information, OrgTitle)
        Me.Close()

    End Sub

    Private Sub frmUserInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myFileInfo As FileInfo
        Dim organizationFile As StreamReader
        Dim myFileStream As FileStream
        Me.FormBorderStyle = FormBorderStyle.Fixed3D
        myFileInfo = New FileInfo("orginfo.dat")
        If myFileInfo.Exists Then
            myFileStream = New FileStream("orginfo.dat", FileMode.Open, FileAccess.Read)
            organizationFile = New StreamReader(myFileStream)

            ' Move to the beginning of the file.
            organizationFile.BaseStream.Seek(0, SeekOrigin.Begin)

            ' Each pass reads five lines. Because the fields are appended to with &=, extra lines
            ' add more text onto the same boxes.
            Do While organizationFile.Peek > -1
                ' Mid is 1-based, so starting at 9 skips the 8-character "orgName=". For example,
                ' "orgName=Acme" gives "Acme". The later starts (12, 9, 10, 8) are each one past
                ' the length of their own key prefix.
                Me.txtOrgName.Text &= Mid(organizationFile.ReadLine, 9)
                Me.txtOrgAddrs.Text &= Mid(organizationFile.ReadLine, 12)
                Me.txtOrgCity.Text &= Mid(organizationFile.ReadLine, 9)
                Me.txtOrgState.Text &= Mid(organizationFile.ReadLine, 10)
                Me.txtOrgZip.Text &= Mid(organizationFile.ReadLine, 8)
            Loop
            organizationFile.Close()
        Else    'If the file doesn't exist then it populates default text into the fields
            Me.txtOrgName.Text &= "Organization Name"
            Me.txtOrgAddrs.Text &= "Address"
            Me.txtOrgCity.Text &= "City"
            Me.txtOrgState.Text &= "State"
            Me.txtOrgZip.Text &= "Zip"
        End If
        Me.MaximizeBox = False
    End Sub

End Class
