' Stand-in for the Windows shell's Process.Start of a document: Wine opens the file with its
' Windows program, db.txt in Notepad and a .vbs in Windows Script Host.
Public Class Process
    Public Shared Function Start(ByVal fileName As String) As Global.System.Diagnostics.Process
        Return Global.System.Diagnostics.Process.Start("wine", "start /unix """ & fileName & """")
    End Function
End Class
