' Gives inheriting data classes one connection string, fetched from Helper on every read.
Imports System.Data.OleDb
Public Class DBClass

    Shared ReadOnly Property ConnectionString() As String
        Get
           Return Helper.GetConnectionString()
        End Get
    End Property

End Class
