Imports System.IO
Imports Xunit
Imports TamilDictionary

''' <summary>
''' Each test builds its own Form1, drives it only through its controls' PerformClick, Text and
''' Selected, and closes it. Closing writes history.txt next to the assembly, and that file is
''' shared by every test. That is why open_dictionary empties the list after start-up: counts and
''' indexes then cover only the current test's searches.
''' </summary>
Public Class TamilDictionaryTests

    ' The program opens ddb.sen in the current directory: it is started from its own folder.
    Private Function open_dictionary() As Form1
        Environment.CurrentDirectory = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
        Dim form As New Form1()
        form.Show()
        ' DoEvents lets the start-up handlers run, including the history restore, before the list
        ' is cleared below, so the clear is not undone afterwards.
        Application.DoEvents()
        form.ListView_history.Items.Clear()
        Return form
    End Function

    Private Sub search(ByVal form As Form1, ByVal word As String)
        ' PerformClick runs the Click handler synchronously, so callers can assert on txt_result
        ' and the history right after search returns.
        form.txt_search.Text = word
        form.Button1.PerformClick()
    End Sub

    ' Answers the open/save file dialog with its OK button, the file name set.
    Private Sub answer_file_dialog(ByVal dialog As FileDialog, ByVal file_name As String, ByVal show As Action)
        dialog.FileName = file_name
        ' The timer ticks on the UI thread, so it can fire only while show() is pumping messages,
        ' that is, while a modal dialog is open. Each tick clicks the AcceptButton of the first
        ' visible modal form found in Application.OpenForms.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Visible AndAlso f.Modal Then
                                           CType(f.AcceptButton, Button).PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        show()
        ' Stopping once show returns keeps a late tick from accepting some other modal form that a
        ' later step opens.
        timer.Stop()
    End Sub

    <Fact>
    Public Sub Search_shows_the_Tamil_meaning_and_adds_the_word_to_the_history()
        Dim form As Form1 = open_dictionary()
        ' The padded input expects the surrounding spaces to be dropped: the result is found and
        ' the history entry reads "Moon" without them.
        search(form, " Moon ")
        Assert.Equal("நிலா, சந்திரன்", form.txt_result.Text)
        Assert.Equal("Moon", form.ListView_history.Items(0).Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub An_unknown_word_shows_not_found_and_stays_out_of_the_history()
        Dim form As Form1 = open_dictionary()
        search(form, "zebra")
        Assert.Equal("Not found..!", form.txt_result.Text)
        ' A failed lookup adds nothing to the history, so the count stays at zero.
        Assert.Equal(0, form.ListView_history.Items.Count)
        ' The shared connection and command serve the next search as well.
        search(form, "water")
        Assert.Equal("தண்ணீர், நீர்", form.txt_result.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub Clicking_a_history_item_looks_it_up_again_and_Copy_puts_the_meaning_on_the_clipboard()
        Dim form As Form1 = open_dictionary()
        search(form, "book")
        search(form, "rain")
        ' Item 0 is "book" because entries keep search order. DoEvents lets the selection-change
        ' handler run the lookup before the assert.
        form.ListView_history.Items(0).Selected = True
        Application.DoEvents()
        Assert.Equal("புத்தகம், நூல்", form.txt_result.Text)
        form.Button2.PerformClick()
        Assert.Equal("புத்தகம், நூல்", Clipboard.GetText())
        form.Close()
    End Sub

    <Fact>
    Public Sub Copy_of_an_empty_result_tells_the_user()
        Dim form As Form1 = open_dictionary()
        ' Dialogs answers each message box with the given result and collects its texts in order
        ' in Texts.
        Using d As New Dialogs(DialogResult.OK)
            form.Button2.PerformClick()
            Assert.Equal("Sorry! The selected field is empty..!", d.Texts(0))
        End Using
        form.Close()
    End Sub

    <Fact>
    Public Sub Remove_deletes_the_selected_history_item()
        Dim form As Form1 = open_dictionary()
        search(form, "sun")
        search(form, "tree")
        form.ListView_history.Items(0).Selected = True
        form.Button_remove.PerformClick()
        Assert.Equal(1, form.ListView_history.Items.Count)
        Assert.Equal("tree", form.ListView_history.Items(0).Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub Closing_saves_the_history_and_the_next_start_restores_it()
        Dim form As Form1 = open_dictionary()
        search(form, "hello")
        search(form, "love")
        form.Close()
        Dim again As New Form1()
        again.Show()
        Application.DoEvents()
        Assert.Equal({"hello", "love"}, again.ListView_history.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        again.Close()
    End Sub

    <Fact>
    Public Sub Clear_asks_and_empties_the_list_and_the_history_file_only_on_yes()
        Dim form As Form1 = open_dictionary()
        search(form, "food")
        ' Answering No must leave the single "food" entry; only the Yes answer below empties the
        ' list, the result box and the file.
        Using d As New Dialogs(DialogResult.No)
            form.btn_clear.PerformClick()
        End Using
        Assert.Equal(1, form.ListView_history.Items.Count)
        Using d As New Dialogs(DialogResult.Yes)
            form.btn_clear.PerformClick()
            Assert.Equal("Are you sure! Do you want to clear the history?", d.Texts(0))
        End Using
        Assert.Equal(0, form.ListView_history.Items.Count)
        Assert.Equal("", form.txt_result.Text)
        ' history.txt lives in the assembly folder, which open_dictionary made the working
        ' directory.
        Dim history As String = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "history.txt")
        Assert.Equal("", File.ReadAllText(history))
        form.Close()
    End Sub

    <Fact>
    Public Sub Export_writes_the_history_and_Import_reads_it_back_one_line_per_entry()
        Dim form As Form1 = open_dictionary()
        search(form, "school")
        search(form, "friend")
        Dim file_name As String = Path.Combine(Path.GetTempPath(), "tamil_dictionary_export.txt")
        answer_file_dialog(form.Save_export, file_name, Sub() form.btn_export.PerformClick())
        Assert.Equal({"school", "friend"}, File.ReadAllLines(file_name))
        ' Both lines end in CRLF, so the trailing break must not yield an empty third entry. The
        ' assert also shows that import replaces the list: "school" and "friend" are gone
        ' afterwards.
        File.WriteAllText(file_name, "good morning" & vbCrLf & "book" & vbCrLf)
        answer_file_dialog(form.Open_import, file_name, Sub() form.btn_import.PerformClick())
        Assert.Equal({"good morning", "book"}, form.ListView_history.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        File.Delete(file_name)
        form.Close()
    End Sub

End Class
