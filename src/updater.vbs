' Restores the dictionary: downloads the current db.txt from the web site over the db.txt in
' the working folder.
Const site = "http://127.0.0.1:8017/db.txt"

Dim http, file
Set http = CreateObject("Msxml2.ServerXMLHTTP")
http.Open "GET", site, False
http.Send
If http.Status = 200 Then
    ' Unicode text, which the dictionary reads by its byte-order mark.
    Set file = CreateObject("Scripting.FileSystemObject").CreateTextFile("db.txt", True, True)
    file.Write http.ResponseText
    file.Close
    WScript.Echo "The database is updated. Start the dictionary again to see it."
Else
    WScript.Echo "The database could not be downloaded (" & http.Status & " " & http.StatusText & ")."
End If
