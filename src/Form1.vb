''' <summary>
''' Runs a two-way word lookup over two parallel lists that are loaded once from a text file.
''' Form1_Load fills mizotawng and saptawng so that index r in each holds the two sides of one
''' entry, then checks RadioButton1 so that the radio handlers fill ListBox1 with the headwords of
''' the chosen side. Typing in TextBox1 refilters ListBox1 and selects its first item, which makes
''' ListBox1_SelectedIndexChanged show the paired entry and its note. All lookups are bounded by
''' count and match on the text before the first comma of a line.
''' </summary>
Public Class Form1
    Dim conn As New System.Data.OleDb.OleDbConnection
    Dim reader As System.IO.StreamReader
    Dim read As String
    Dim mizotawng As New List(Of String)
    Dim saptawng As New List(Of String)
    ''' <summary>
    ''' Number of loaded entries. The loops below bound on it, not on the list counts.
    ''' </summary>
    Dim count As Integer = 0
    Dim indx As Integer = 0
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        count = 0
        saptawng.Clear()
        mizotawng.Clear()
        ' db.txt is read from the working directory. If it is missing, errors are skipped and
        ' count stays 0, so every list shows empty.
        reader = System.IO.File.OpenText("db.txt")
        ' Lines are read in pairs: each odd line goes to mizotawng and the line after it to
        ' saptawng, so both lists stay aligned by index and count rises once per pair. For
        ' example, a four-line file gives count 2.
        While reader IsNot Nothing AndAlso reader.Peek <> -1
            mizotawng.Add(reader.ReadLine)
            saptawng.Add(reader.ReadLine)
            count += 1
        End While
        reader.Close()
        ' This is set only after the lists are filled, so the change in check state lets
        ' RadioButton1_CheckedChanged fill ListBox1 from the loaded data.
        RadioButton1.Checked = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        MsgBox("A database awmdan tur chu hetiang hian: mizo tawng  a awm hmasa ang, a tlar dawttu zelah saptawng.." & vbCrLf & vbCrLf & _
        "<mizotawng><comma><space><a sawizauna>" & vbCrLf & _
       "<saptawng><comma><space><a sawizauna>" & vbCrLf & vbCrLf & _
        "Hmun hnih ah comma hian a thenhrang a, chu bak chu comma (,) hi hman miah loh tur a ni. A aiah semi-colon(;) hi hman mai nise. " & _
        "I tihsual a a buai chuan restore updated database kha i click mai dawn nia", , "Kaihhruaina")
        ' Opens db.txt with its associated program, and the lists are read only in Form1_Load, so
        ' edits are not seen until the file is loaded again.
        Process.Start("db.txt")
    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click
        On Error Resume Next
        msgme.ShowDialog()
    End Sub

    Private Sub Label3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseEnter
        On Error Resume Next
        Label3.ForeColor = Color.Aqua
        Label3.BackColor = Color.Black
        Cursor = Cursors.Hand
    End Sub
    Private Sub Label3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave
        On Error Resume Next
        Label3.ForeColor = Color.Black
        Label3.BackColor = Color.Transparent
        Cursor = Cursors.Default
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error Resume Next
        RichTextBox1.Text = ""
        RichTextBox2.Text = ""
        ' The loop finds the first line whose text before the first comma equals the selected
        ' headword, and the same index r in the other list is taken as its pair, so with
        ' duplicates the first one wins.
        read = ListBox1.SelectedItem
        If RadioButton1.Checked = True Then
            For r As Integer = 0 To count - 1
                If read = mizotawng(r).Split(","c)(0) Then
                    ' For example, a paired line "house, a building" shows as "house" and "a
                    ' building" on separate lines, while RichTextBox2 gets the text between the
                    ' first and second comma of the matched line, leading space included.
                    RichTextBox1.Text = saptawng(r).Replace(", ", vbCrLf)
                    RichTextBox2.Text = mizotawng(r).Split(","c)(1)
                    Exit For
                End If

            Next
        Else
            For r As Integer = 0 To count - 1
                If read = saptawng(r).Split(","c)(0) Then
                    RichTextBox1.Text = mizotawng(r).Replace(", ", vbCrLf)
                    RichTextBox2.Text = saptawng(r).Split(","c)(1)
                    Exit For
                End If

            Next
        End If
        ListBox1.Sorted = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' This runs before On Error Resume Next, and FindString returns -1 when nothing matches,
        ' which only clears the selection.
        ListBox1.SelectedIndex = ListBox1.FindString(TextBox1.Text)
        On Error Resume Next
        ListBox1.Items.Clear()
        If RadioButton1.Checked Then

            For i As Integer = 0 To count - 1
                ' The filter tests the whole line, ignoring case, not just the headword, so text
                ' found only in the note still lists the entry, and an empty box matches every
                ' line.
                If mizotawng(i).ToLower.Contains(TextBox1.Text.ToLower) Then
                    ListBox1.Items.Add(mizotawng(i).Split(","c)(0))
                End If
            Next
            ' Selecting the first item raises SelectedIndexChanged and shows its entry, and on an
            ' empty list the resulting error is resumed past.
            ListBox1.SelectedIndex = 0
        Else
            For i As Integer = 0 To count - 1
                If saptawng(i).ToLower.Contains(TextBox1.Text.ToLower) Then
                    ListBox1.Items.Add(saptawng(i).Split(","c)(0))
                End If
            Next
            ListBox1.SelectedIndex = 0
        End If

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' Switching mode raises CheckedChanged on both buttons, so the If limits refilling to the
        ' newly checked one, while the reset below runs in both.
        If RadioButton2.Checked Then
            ListBox1.Items.Clear()
            On Error Resume Next
            For i As Integer = 0 To count - 1
                ListBox1.Items.Add(saptawng(i).Split(","c)(0))
            Next
            GroupBox1.Text = "English"
            GroupBox2.Text = "Translation"
            Label1.Text = "English word list"
            Label2.Text = "Accounting software for maintaining faster and durable assets in your Office/Shop"
        End If
        ListBox1.Sorted = True
        TextBox1.Focus()
        ' Clearing the box raises TextChanged only if it held text, which refills ListBox1 for
        ' whichever mode is checked at that moment.
        TextBox1.Text = ""
        RichTextBox1.Text = ""
        RichTextBox2.Text = ""
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            ListBox1.Items.Clear()
            For i As Integer = 0 To count - 1
                ListBox1.Items.Add(mizotawng(i).Split(","c)(0))
            Next
            GroupBox1.Text = "Mizo Tawng"
            GroupBox2.Text = "Lehlinna"
            Label1.Text = "Mizo word list"
            Label2.Text = "Office/Dawr a hna ti awlsam tur accounting software tlawm tein ka siamsak thei reng e."
        End If
        ListBox1.Sorted = True
        TextBox1.Focus()
        RichTextBox1.Text = ""
        RichTextBox2.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Runs updater.vbs through its file association, and the loaded lists are not refreshed
        ' afterwards.
        Process.Start("updater.vbs")
    End Sub

End Class
