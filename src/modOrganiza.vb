Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Values shared by the forms, and the program's start.
''' </summary>
Module modOrganiza
    Public con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Path.Combine(Application.StartupPath, "Organizador.mdb"))
    Public idno As Integer
    Public mno As Integer
    Public str As String

    Sub Main()
        Application.Run(New frmOrganiza)
    End Sub
End Module
