' Holds one shared Jet database connection plus the Mode and Group strings.
Imports System.Data.OleDb

Module conn
    Public con As New OleDbConnection("Provider=microsoft.jet.oledb.4.0;data source=../Addressbook.mdb;")
    Public Mode, Group As String
End Module
