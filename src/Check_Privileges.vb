' Checks that the application folder is writable by writing, reading back and deleting a test file
' there. Any exception shows a message asking to run as administrator and calls Application.Exit.
Imports System.IO
Module Check_Privileges
    Public Sub CheckPrivileges()
        'Test write access by writing and deleting a file
        Try
            Dim FileName As String = Application.StartupPath & "\Test.txt"
            Dim fw As StreamWriter = New StreamWriter(FileName)
            fw.WriteLine("Test Privilegies....")
            fw.Close()

            Dim fr As StreamReader = New StreamReader(FileName)
            fr.ReadLine()
            fr.Close()
            System.IO.File.Delete(FileName)

        Catch ex As Exception
            MsgBox("This application must be run as" & _
            " an administrator!" & vbCrLf & _
            "Press OK to exit.", MsgBoxStyle.Information, "Privilegie Error")

            Application.Exit()
        End Try

    End Sub

End Module
