' Declares Form1 with no members in its class body.
Imports System.Data.Odbc
Class Form1
End Class
