' Shares adp, ds and currentrow across the project as module fields, each starting as Nothing.
Imports System.Data.OleDb

Module Dataconnection
    Public adp As OleDbDataAdapter
    Public ds As DataSet
    Public currentrow As Object

End Module
