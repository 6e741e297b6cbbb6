' Stand-in for OLE DB's connection, which this machine can't have (Mono's constructor throws).
' Form1 only makes one; nothing opens it.
Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
    End Class
End Namespace
