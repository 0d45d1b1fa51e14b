' Adds a text box field to the form's partial class; WithEvents lets its events be handled by
' methods using Handles clauses.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Form1
   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

   Private WithEvents familyTxtBox As System.Windows.Forms.TextBox
#End Region
End Class
