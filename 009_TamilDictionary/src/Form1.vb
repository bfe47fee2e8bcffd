' Looks up the meaning of an English word in the td_db table through OLE DB and keeps a history of
' found words in a list view. Load first checks that the database opens, then refills the list
' from history.txt; closing the form writes the list back, one word per line. Lookups from the
' search box or from a selected history entry share one connection and one command, reopening the
' connection for each query and closing it afterwards. History can also be exported, imported or
' cleared, and the file changes only on close or clear.
Imports System.IO
Imports System.Data.OleDb
Public Class Form1
    ''' <summary>
    ''' Shared by both lookup routines and left closed between lookups.
    ''' </summary>
    Dim con As New OleDbConnection
    ''' <summary>
    ''' Reused for every lookup, so its parameter list is cleared before each query to keep exactly
    ''' one bound value.
    ''' </summary>
    Dim cmd As New OleDbCommand
    ''' <summary>
    ''' Read on load, rewritten on close and emptied by clear_history.
    ''' </summary>
    Dim txtFile As String = My.Application.Info.DirectoryPath & "\history.txt"

    'Form Closing Event - Save the History
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Whatever the list holds at exit, including imported entries, becomes the history shown
        ' on the next start.
        Call save_history()
    End Sub

    'Page Load Event - Connect to Database
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The database path is resolved against the executable's folder, as txtFile is.
            con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\ddb.sen"
            ' Opening and then closing at once only proves that the file and the provider work;
            ' each lookup reopens the connection later.
            con.Open()
            con.Close()
        Catch ex As Exception
            ' End stops the application, so history is restored only when the database opens.
            MsgBox("Dictionary Database not found. Please reinstall this software!", MsgBoxStyle.Critical, "Error")
            End
        End Try
        Call restore_history()
    End Sub

    'Main Search Button Event code
    Sub search_textbox()
        ' Closing first lets Open succeed even if the connection was left open; closing an already
        ' closed connection is allowed.
        con.Close()
        con.Open()
        ' OLE DB binds ? placeholders by position, so the name given to the parameter is not used;
        ' only the order in which parameters are added matters.
        cmd.CommandText = "Select meaning FROM td_db WHERE eng_word=?"
        cmd.Parameters.Clear()
        ' The text is trimmed, so " house " matches "house", and the same trimmed text goes into
        ' history.
        cmd.Parameters.AddWithValue("@eng_word", Trim(txt_search.Text))
        cmd.Connection = con
        Dim datareader As OleDbDataReader
        datareader = cmd.ExecuteReader()
        ' Only the first matching row is read. A word is added to history only when found, and
        ' searching it again adds a duplicate entry.
        If datareader.Read Then
            txt_result.Text = datareader("meaning").ToString
            ListView_history.Items.Add(Trim(txt_search.Text)) 'add searched word to Listview history box
            con.Close()
        Else
        txt_result.Text = "Not found..!"
        con.Close()
        End If
    End Sub

    'History Box ListView Event code
    Sub search_listviewbox()
        con.Close()
        con.Open()
        For Each item As ListViewItem In ListView_history.SelectedItems
            cmd.CommandText = "Select meaning FROM td_db WHERE eng_word=?"
            cmd.Parameters.Clear()
            ' Uses the same query as search_textbox but adds nothing to history.
            cmd.Parameters.AddWithValue("@eng_word", Trim(item.Text))
            cmd.Connection = con
            Dim datareader As OleDbDataReader
            datareader = cmd.ExecuteReader()
            If datareader.Read Then
                txt_result.Text = datareader("meaning").ToString
                con.Close()
            Else
                txt_result.Text = "Not found..!"
                con.Close()
            End If
        Next
    End Sub

    'Restore History
    Sub restore_history()
        ListView_history.Items.Clear()
        If File.Exists(txtFile) Then
            Using reader As New StreamReader(txtFile)
                Do While Not reader.EndOfStream
                    Dim stor_line As String = reader.ReadLine 'will contain the contents of list
                    ' A line such as "cat;dog" becomes one item with the text "cat" and a subitem
                    ' "dog". save_history writes only the text, so the subitem is lost on the next
                    ' save.
                    Dim words() As String = stor_line.Split(New Char() {";"c}) 'Split words by the char ;
                    ListView_history.Items.Add(New ListViewItem(words)) 'add words to listview items
                Loop
            End Using
        Else
            ListView_history.Items.Clear()
        End If
    End Sub

    'Save History
    Sub save_history()
        ' The file is overwritten rather than appended to, so after a save it matches the list
        ' exactly.
        Dim writer As New StreamWriter(txtFile)
        For Each itm As ListViewItem In ListView_history.Items
            writer.WriteLine(itm.Text)
        Next
        writer.Close()
    End Sub

    'Export History
    Sub export_text()
         If Save_export.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Uses the same one-word-per-line format as history.txt, so an exported file can be
            ' imported again.
            Dim writer As New StreamWriter(Save_export.FileName)
            For Each items As ListViewItem In ListView_history.Items
                writer.WriteLine(items.Text)
            Next
            writer.Close()
        End If
    End Sub

    'Import History
    Sub import_text()
        Dim currentRow As String()
        If Open_import.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Import replaces the list instead of adding to it.
            ListView_history.Items.Clear()
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Open_import.FileName)
                MyReader.TextFieldType = FileIO.FieldType.FixedWidth
                ' Each line is read whole as one field, so "good morning" stays one entry.
                MyReader.SetFieldWidths(-1)
                While Not MyReader.EndOfData
                    Try
                        currentRow = MyReader.ReadFields()
                        Dim currentField As String
                        For Each currentField In currentRow
                            ' Blank and whitespace-only lines are skipped.
                            If Not Trim(LCase(currentField)) = "" Then
                                ListView_history.Items.Add(CType(currentField, String))
                            End If
                        Next currentField
                    Catch ex As FileIO.MalformedLineException
                        MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                    End Try
                End While
            End Using
        End If
    End Sub

    'clear history file content
    Sub clear_history()
        Dim result As String = MsgBox("Are you sure! Do you want to clear the history?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")
        ' Any answer other than No clears the history.
        If result = vbNo Then

        Else
            ListView_history.Items.Clear()
            ' Empties the file right away instead of waiting for the save on close.
            My.Computer.FileSystem.WriteAllText(txtFile, "", False)
            txt_search.Text = ""
            txt_result.Text = ""
        End If
    End Sub

    'Components Click Events
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call search_textbox()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Clipboard.SetText throws on an empty string, and that is the case the message
            ' reports.
            Clipboard.SetText(txt_result.Text)
        Catch ex As Exception
            MsgBox("Sorry! The selected field is empty..!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        Call clear_history()
    End Sub

    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click
        Call export_text()
    End Sub

    Private Sub btn_import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_import.Click
        Call import_text()
    End Sub

    'Search Textbox Text changed event
    Private Sub txt_search_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_search.TextChanged
        ' Emptying the search box also clears the meaning shown.
        If Trim(LCase(txt_search.Text)) = "" Then
            txt_result.Text = ""
        End If
    End Sub

    'ListView Selected Index Changed event
    Private Sub ListView_history_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView_history.SelectedIndexChanged
        ' The event fires on both selection and deselection; with nothing selected, the lookup
        ' loop does nothing.
        Call search_listviewbox()
    End Sub

    'History Remove Button Click event
    Private Sub Button_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_remove.Click
        ' Only the list changes here; history.txt picks up the removal when the form closes.
        For Each Item As ListViewItem In ListView_history.SelectedItems
            Item.Remove()
        Next
    End Sub
End Class
