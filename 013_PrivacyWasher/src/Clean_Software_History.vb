' Erases the recently-used lists that desktop applications keep under the current user's registry
' hive, and the files in the user's Office Recent folder. Most public methods open one fixed
' HKEY_CURRENT_USER subkey for writing and delete every value in it, leaving the key itself in
' place. The Office methods repeat this for versions 8.0 through 14.0 of both the File MRU and the
' Place MRU keys, while the Adobe Reader method deletes whole subkey trees.
' clean_MS_Office_Recent_Location runs the seven Office helpers and then the folder sweep. No
' method returns or reports anything: each registry or file step sits in a Try with an empty
' Catch, so a missing key, a missing folder or denied access just skips that step. The class holds
' only fixed path strings, so the methods can run in any order and can be repeated.
Imports Microsoft.Win32

Public Class Clean_Software_History

    ''' <summary>
    ''' These paths are relative to HKEY_CURRENT_USER, with no leading backslash, because every
    ''' method opens them from Registry.CurrentUser. Paint, WordPad and Media Player keys are
    ''' emptied of their values, not removed.
    ''' </summary>
    Private paint_location As String = "Software\Microsoft\Windows\CurrentVersion\Applets\Paint\Recent File List"
    Private wordpad_location As String = "Software\Microsoft\Windows\CurrentVersion\Applets\Wordpad\Recent File List"
    Private mplayer_url_location As String = "Software\Microsoft\MediaPlayer\Player\RecentURLList"

    ''' <summary>
    ''' WinRAR and WinZip keys are handled like the paths above: only their values are deleted, so
    ''' the keys survive for the applications to refill.
    ''' </summary>
    Private winrar_location As String = "Software\WinRAR\ArcHistory"
    Private winzip_location As String = "Software\Nico Mak Computing\WinZip\filemenu"

    ''' <summary>
    ''' One path per Adobe Reader version from 5.0 to 10.0. Unlike the other fields,
    ''' clean_readers_recent_items deletes these keys outright, together with every subkey below
    ''' them. Adding a version means adding a field and another Try block in that method.
    ''' </summary>
    Private adobe_reader_location1 As String = "Software\Adobe\Acrobat Reader\5.0\AVGeneral\cRecentFiles"
    Private adobe_reader_location2 As String = "Software\Adobe\Acrobat Reader\6.0\AVGeneral\cRecentFiles"
    Private adobe_reader_location3 As String = "Software\Adobe\Acrobat Reader\7.0\AVGeneral\cRecentFiles"
    Private adobe_reader_location4 As String = "Software\Adobe\Acrobat Reader\8.0\AVGeneral\cRecentFiles"
    Private adobe_reader_location5 As String = "Software\Adobe\Acrobat Reader\9.0\AVGeneral\cRecentFiles"
    Private adobe_reader_location6 As String = "Software\Adobe\Acrobat Reader\10.0\AVGeneral\cRecentFiles"

    ''' <summary>
    ''' Opening with writable True is required for DeleteValue; a read-only handle would make the
    ''' first delete throw. When the key does not exist, OpenSubKey returns Nothing, GetValueNames
    ''' then raises a NullReferenceException, and the empty Catch turns the whole call into a no-op.
    ''' </summary>
    Public Sub clean_paint_history()
        Dim key As RegistryKey
        Dim value As String
        Try
            key = Registry.CurrentUser.OpenSubKey(paint_location, True)

            ' GetValueNames returns an array of names taken before the loop starts, so deleting
            ' values inside the loop does not disturb the enumeration. For example, three values
            ' File1, File2 and File3 are all visited and removed.
            For Each value In key.GetValueNames
                ' Passing False means a value that has already vanished is ignored instead of
                ' raising an error. Any other failure jumps to the Catch, and every value later in
                ' the array stays in the key.
                key.DeleteValue(value, False)
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same open-and-empty pattern as clean_paint_history, applied to WordPad's recent file list; a
    ''' missing key is silently skipped.
    ''' </summary>
    Public Sub clean_wordpad_history()

        Dim key As RegistryKey
        Dim value As String
        Try
            key = Registry.CurrentUser.OpenSubKey(wordpad_location, True)

            For Each value In key.GetValueNames
                key.DeleteValue(value, False)
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the values under Media Player's recent URL list using the same pattern; the
    ''' RecentURLList key itself remains.
    ''' </summary>
    Public Sub clean_mediaplayer_history()

        Dim key As RegistryKey
        Dim value As String
        Try
            key = Registry.CurrentUser.OpenSubKey(mplayer_url_location, True)

            For Each value In key.GetValueNames
                key.DeleteValue(value, False)
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Empties WinRAR's archive history key value by value; a missing key or an access error ends
    ''' the call quietly.
    ''' </summary>
    Public Sub clean_winrar_history()
        Dim key As RegistryKey
        Dim value As String

        Try
            key = Registry.CurrentUser.OpenSubKey(winrar_location, True)

            For Each value In key.GetValueNames
                key.DeleteValue(value, False)
            Next

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Same pattern for the WinZip file menu list. Like the others, it opens the key only once and
    ''' relies on the Catch when the key is absent.
    ''' </summary>
    Public Sub clean_winzip_history()
        Dim key As RegistryKey
        Dim value As String

        Try
            key = Registry.CurrentUser.OpenSubKey(winzip_location, True)

            For Each value In key.GetValueNames
                key.DeleteValue(value, False)
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs the seven Office registry helpers first and the Recent-folder file sweep last. The
    ''' helpers swallow their own exceptions, so a failure inside them cannot stop the folder step.
    ''' The outer Catch mainly covers the folder work.
    ''' </summary>
    Public Sub clean_MS_Office_Recent_Location()
        Dim dir As String
        Dim file_name As String

        Try
            ' The call order matters only for error flow: each helper runs to completion on its
            ' own. All helpers are Public, so callers can also run one application's cleanup
            ' alone.
            ms_office_word_history()
            ms_Office_excel_history()
            ms_Office_powerpoint_history()
            ms_office_access_history_normal()
            msoffice_access_history()
            msoffice_access_history2()
            msoffice_access_history3()


            dir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Microsoft\Office\Recent"

            ' SearchTopLevelOnly limits the sweep to files directly in Recent; subfolders and
            ' their contents are left alone. If the folder does not exist, GetFiles throws and the
            ' Catch ends the method after the registry work is already done.
            For Each file_name In My.Computer.FileSystem.GetFiles _
                (dir, FileIO.SearchOption.SearchTopLevelOnly, "*.*")

                ' DeletePermanently skips the Recycle Bin. OnlyErrorDialogs lets the shell show a
                ' dialog only when a delete fails, and DoNothing keeps a user cancel from raising
                ' an exception. Any exception that is raised still leaves the remaining files
                ' undeleted.
                My.Computer.FileSystem.DeleteFile _
                    (file_name, FileIO.UIOption.OnlyErrorDialogs, _
                    FileIO.RecycleOption.DeletePermanently, _
                    FileIO.UICancelOption.DoNothing)

            Next

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Empties Word's File MRU key for Office versions 8.0 to 14.0 and then its Place MRU key for
    ''' the same versions, 14 keys in all. Each key has its own Try, so an absent version does not
    ''' stop the later ones.
    ''' </summary>
    Public Sub ms_office_word_history()

        Dim key_8 As RegistryKey
        Dim value_8 As String
        Try
            ' The first of seven identical File MRU blocks: open the key for writing, then delete
            ' every value name it holds. A missing version key raises a NullReferenceException on
            ' GetValueNames, which the empty Catch absorbs.
            key_8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\Word\File MRU", True)

            For Each value_8 In key_8.GetValueNames
                key_8.DeleteValue(value_8, False)
            Next
        Catch ex As Exception

        End Try

        ' Each block declares its own variables at procedure scope, outside its Try. For that
        ' reason every version needs a unique name such as key_9, because reusing key_8 would not
        ' compile. A new version block must also pick a fresh name.
        Dim key_9 As RegistryKey
        Dim value_9 As String

        Try
            key_9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\Word\File MRU", True)

            For Each value_9 In key_9.GetValueNames
                key_9.DeleteValue(value_9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_10 As RegistryKey
        Dim value_10 As String

        Try
            key_10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\Word\File MRU", True)

            For Each value_10 In key_10.GetValueNames
                key_10.DeleteValue(value_10, False)
            Next
        Catch ex As Exception

        End Try


        Dim key_11 As RegistryKey
        Dim value_11 As String
        Try
            key_11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\Word\File MRU", True)

            For Each value_11 In key_11.GetValueNames
                key_11.DeleteValue(value_11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_12 As RegistryKey
        Dim value_12 As String
        Try
            key_12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Word\File MRU", True)

            For Each value_12 In key_12.GetValueNames
                key_12.DeleteValue(value_12, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_13 As RegistryKey
        Dim value_13 As String
        Try
            key_13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\Word\File MRU", True)

            For Each value_13 In key_13.GetValueNames
                key_13.DeleteValue(value_13, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_14 As RegistryKey
        Dim value_14 As String
        Try
            ' Version 14.0 is the highest File MRU key this method reaches; newer version keys are
            ' left untouched unless another block is added.
            key_14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\Word\File MRU", True)

            For Each value_14 In key_14.GetValueNames
                key_14.DeleteValue(value_14, False)
            Next
        Catch ex As Exception

        End Try

        '****************************************************************************************************
        '****************************************************************************************************
        '****************************************************************************************************
        'word place MRU


        Dim key8 As RegistryKey
        ' The Place MRU blocks use names without the underscore, such as key8 and value8, to stay
        ' distinct from the File MRU variables already declared in this procedure.
        Dim value8 As String
        Try
            key8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\Word\Place MRU", True)

            For Each value8 In key8.GetValueNames
                key8.DeleteValue(value8, False)
            Next
        Catch ex As Exception

        End Try

        Dim key9 As RegistryKey
        Dim value9 As String
        Try
            key9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\Word\Place MRU", True)

            For Each value9 In key9.GetValueNames
                key9.DeleteValue(value9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key10 As RegistryKey
        Dim value10 As String
        Try
            key10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\Word\Place MRU", True)

            For Each value10 In key10.GetValueNames
                key10.DeleteValue(value10, False)
            Next
        Catch ex As Exception

        End Try


        Dim key11 As RegistryKey
        Dim value11 As String
        Try
            key11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\Word\Place MRU", True)

            For Each value11 In key11.GetValueNames
                key11.DeleteValue(value11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key12 As RegistryKey
        Dim value12 As String
        Try
            key12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Word\Place MRU", True)

            For Each value12 In key12.GetValueNames
                key12.DeleteValue(value12, False)
            Next
        Catch ex As Exception

        End Try

        Dim key13 As RegistryKey
        Dim value13 As String
        Try
            key13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\Word\Place MRU", True)

            For Each value13 In key13.GetValueNames
                key13.DeleteValue(value13, False)
            Next
        Catch ex As Exception

        End Try

        Dim key14 As RegistryKey
        Dim value14 As String
        Try
            key14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\Word\Place MRU", True)

            For Each value14 In key14.GetValueNames
                key14.DeleteValue(value14, False)
            Next
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Mirrors ms_office_word_history exactly, with Excel in place of Word. It covers File MRU and
    ''' then Place MRU for versions 8.0 through 14.0, each in an independent Try.
    ''' </summary>
    Public Sub ms_Office_excel_history()

        Dim key_8 As RegistryKey
        Dim value_8 As String
        Try
            key_8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\Excel\File MRU", True)

            For Each value_8 In key_8.GetValueNames
                key_8.DeleteValue(value_8, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_9 As RegistryKey
        Dim value_9 As String

        Try
            key_9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\Excel\File MRU", True)

            For Each value_9 In key_9.GetValueNames
                key_9.DeleteValue(value_9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_10 As RegistryKey
        Dim value_10 As String
        Try
            key_10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\Excel\File MRU", True)

            For Each value_10 In key_10.GetValueNames
                key_10.DeleteValue(value_10, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_11 As RegistryKey
        Dim value_11 As String

        Try
            key_11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\Excel\File MRU", True)

            For Each value_11 In key_11.GetValueNames
                key_11.DeleteValue(value_11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_12 As RegistryKey
        Dim value_12 As String
        Try
            key_12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Excel\File MRU", True)

            For Each value_12 In key_12.GetValueNames
                key_12.DeleteValue(value_12, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_13 As RegistryKey
        Dim value_13 As String
        Try
            key_13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\Excel\File MRU", True)

            For Each value_13 In key_13.GetValueNames
                key_13.DeleteValue(value_13, False)
            Next
        Catch ex As Exception

        End Try


        Dim key_14 As RegistryKey
        Dim value_14 As String
        Try
            key_14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\Excel\File MRU", True)

            For Each value_14 In key_14.GetValueNames
                key_14.DeleteValue(value_14, False)
            Next
        Catch ex As Exception

        End Try

        '****************************************************************************************************
        '****************************************************************************************************
        '****************************************************************************************************
        'excel place MRU

        Dim key8 As RegistryKey
        ' Excel Place MRU section; the variable naming follows the same underscore and
        ' no-underscore split as the Word method.
        Dim value8 As String
        Try
            key8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\Excel\Place MRU", True)

            For Each value8 In key8.GetValueNames
                key8.DeleteValue(value8, False)
            Next
        Catch ex As Exception

        End Try

        Dim key9 As RegistryKey
        Dim value9 As String
        Try
            key9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\Excel\Place MRU", True)

            For Each value9 In key9.GetValueNames
                key9.DeleteValue(value9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key10 As RegistryKey
        Dim value10 As String
        Try
            key10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\Excel\Place MRU", True)

            For Each value10 In key10.GetValueNames
                key10.DeleteValue(value10, False)
            Next
        Catch ex As Exception

        End Try


        Dim key11 As RegistryKey
        Dim value11 As String
        Try
            key11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\Excel\Place MRU", True)

            For Each value11 In key11.GetValueNames
                key11.DeleteValue(value11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key12 As RegistryKey
        Dim value12 As String
        Try
            key12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Excel\Place MRU", True)

            For Each value12 In key12.GetValueNames
                key12.DeleteValue(value12, False)
            Next
        Catch ex As Exception
        End Try

        Dim key13 As RegistryKey
        Dim value13 As String
        Try
            key13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\Excel\Place MRU", True)

            For Each value13 In key13.GetValueNames
                key13.DeleteValue(value13, False)
            Next
        Catch ex As Exception
        End Try

        Dim key14 As RegistryKey
        Dim value14 As String
        Try
            key14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\Excel\Place MRU", True)

            For Each value14 In key14.GetValueNames
                key14.DeleteValue(value14, False)
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' PowerPoint counterpart of the Word and Excel methods: 14 keys across File MRU and Place MRU,
    ''' versions 8.0 to 14.0, each emptied of values independently.
    ''' </summary>
    Public Sub ms_Office_powerpoint_history()
        Dim key_8 As RegistryKey
        Dim value_8 As String
        Try
            key_8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\PowerPoint\File MRU", True)

            For Each value_8 In key_8.GetValueNames
                key_8.DeleteValue(value_8, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_9 As RegistryKey
        Dim value_9 As String

        Try
            key_9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\PowerPoint\File MRU", True)

            For Each value_9 In key_9.GetValueNames
                key_9.DeleteValue(value_9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_10 As RegistryKey
        Dim value_10 As String

        Try
            key_10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\PowerPoint\File MRU", True)

            For Each value_10 In key_10.GetValueNames
                key_10.DeleteValue(value_10, False)
            Next
        Catch ex As Exception

        End Try


        Dim key_11 As RegistryKey
        Dim value_11 As String
        Try
            key_11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\PowerPoint\File MRU", True)

            For Each value_11 In key_11.GetValueNames
                key_11.DeleteValue(value_11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_12 As RegistryKey
        Dim value_12 As String
        Try
            key_12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\PowerPoint\File MRU", True)

            For Each value_12 In key_12.GetValueNames
                key_12.DeleteValue(value_12, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_13 As RegistryKey
        Dim value_13 As String
        Try
            key_13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\PowerPoint\File MRU", True)

            For Each value_13 In key_13.GetValueNames
                key_13.DeleteValue(value_13, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_14 As RegistryKey
        Dim value_14 As String
        Try
            key_14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\PowerPoint\File MRU", True)

            For Each value_14 In key_14.GetValueNames
                key_14.DeleteValue(value_14, False)
            Next
        Catch ex As Exception

        End Try

        '****************************************************************************************************
        '****************************************************************************************************
        '****************************************************************************************************
        'powerpoint place MRU

        Dim key8 As RegistryKey
        ' PowerPoint Place MRU section, using the same open, enumerate and delete sequence as the
        ' File MRU blocks above.
        Dim value8 As String
        Try
            key8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\PowerPoint\Place MRU", True)

            For Each value8 In key8.GetValueNames
                key8.DeleteValue(value8, False)
            Next
        Catch ex As Exception

        End Try

        Dim key9 As RegistryKey
        Dim value9 As String
        Try
            key9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\PowerPoint\Place MRU", True)

            For Each value9 In key9.GetValueNames
                key9.DeleteValue(value9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key10 As RegistryKey
        Dim value10 As String
        Try
            key10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\PowerPoint\Place MRU", True)

            For Each value10 In key10.GetValueNames
                key10.DeleteValue(value10, False)
            Next
        Catch ex As Exception

        End Try


        Dim key11 As RegistryKey
        Dim value11 As String
        Try
            key11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\PowerPoint\Place MRU", True)

            For Each value11 In key11.GetValueNames
                key11.DeleteValue(value11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key12 As RegistryKey
        Dim value12 As String
        Try
            key12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\PowerPoint\Place MRU", True)

            For Each value12 In key12.GetValueNames
                key12.DeleteValue(value12, False)
            Next
        Catch ex As Exception
        End Try

        Dim key13 As RegistryKey
        Dim value13 As String
        Try
            key13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\PowerPoint\Place MRU", True)

            For Each value13 In key13.GetValueNames
                key13.DeleteValue(value13, False)
            Next
        Catch ex As Exception
        End Try

        Dim key14 As RegistryKey
        Dim value14 As String
        Try
            key14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\PowerPoint\Place MRU", True)

            For Each value14 In key14.GetValueNames
                key14.DeleteValue(value14, False)
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Access counterpart: empties File MRU and Place MRU for versions 8.0 to 14.0. The three
    ''' msoffice_access_history methods below additionally clear numbered MRU values from the 12.0
    ''' Access Settings key.
    ''' </summary>
    Public Sub ms_office_access_history_normal()
        Dim key_8 As RegistryKey
        Dim value_8 As String
        Try
            key_8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\Access\File MRU", True)

            For Each value_8 In key_8.GetValueNames
                key_8.DeleteValue(value_8, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_9 As RegistryKey
        Dim value_9 As String

        Try
            key_9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\Access\File MRU", True)

            For Each value_9 In key_9.GetValueNames
                key_9.DeleteValue(value_9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_10 As RegistryKey
        Dim value_10 As String

        Try
            key_10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\Access\File MRU", True)

            For Each value_10 In key_10.GetValueNames
                key_10.DeleteValue(value_10, False)
            Next
        Catch ex As Exception

        End Try


        Dim key_11 As RegistryKey
        Dim value_11 As String
        Try
            key_11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\Access\File MRU", True)

            For Each value_11 In key_11.GetValueNames
                key_11.DeleteValue(value_11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_12 As RegistryKey
        Dim value_12 As String
        Try
            key_12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Access\File MRU", True)

            For Each value_12 In key_12.GetValueNames
                key_12.DeleteValue(value_12, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_13 As RegistryKey
        Dim value_13 As String
        Try
            key_13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\Access\File MRU", True)

            For Each value_13 In key_13.GetValueNames
                key_13.DeleteValue(value_13, False)
            Next
        Catch ex As Exception

        End Try

        Dim key_14 As RegistryKey
        Dim value_14 As String
        Try
            key_14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\Access\File MRU", True)

            For Each value_14 In key_14.GetValueNames
                key_14.DeleteValue(value_14, False)
            Next
        Catch ex As Exception

        End Try

        '****************************************************************************************************
        '****************************************************************************************************
        '****************************************************************************************************
        'access place MRU


        Dim key8 As RegistryKey
        ' Access Place MRU section; as elsewhere, the key stays in the registry and only its
        ' values are removed.
        Dim value8 As String
        Try
            key8 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\8.0\Access\Place MRU", True)

            For Each value8 In key8.GetValueNames
                key8.DeleteValue(value8, False)
            Next
        Catch ex As Exception

        End Try

        Dim key9 As RegistryKey
        Dim value9 As String
        Try
            key9 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\9.0\Access\Place MRU", True)

            For Each value9 In key9.GetValueNames
                key9.DeleteValue(value9, False)
            Next
        Catch ex As Exception

        End Try

        Dim key10 As RegistryKey
        Dim value10 As String
        Try
            key10 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\10.0\Access\Place MRU", True)

            For Each value10 In key10.GetValueNames
                key10.DeleteValue(value10, False)
            Next
        Catch ex As Exception

        End Try


        Dim key11 As RegistryKey
        Dim value11 As String
        Try
            key11 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\11.0\Access\Place MRU", True)

            For Each value11 In key11.GetValueNames
                key11.DeleteValue(value11, False)
            Next
        Catch ex As Exception

        End Try

        Dim key12 As RegistryKey
        Dim value12 As String
        Try
            key12 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Access\Place MRU", True)

            For Each value12 In key12.GetValueNames
                key12.DeleteValue(value12, False)
            Next
        Catch ex As Exception
        End Try

        Dim key13 As RegistryKey
        Dim value13 As String
        Try
            key13 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\13.0\Access\Place MRU", True)

            For Each value13 In key13.GetValueNames
                key13.DeleteValue(value13, False)
            Next
        Catch ex As Exception
        End Try

        Dim key14 As RegistryKey
        Dim value14 As String
        Try
            key14 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\14.0\Access\Place MRU", True)

            For Each value14 In key14.GetValueNames
                key14.DeleteValue(value14, False)
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Deletes only values named MRU1, MRU2 and so on from the 12.0 Access Settings key, leaving
    ''' the key's other settings alone. A name matches only when it equals the current number, so
    ''' the result depends on the order of GetValueNames. Names in order MRU1, MRU2, MRU3 all go; in
    ''' order MRU1, MRU3, MRU2, MRU1 matches (number becomes 2), MRU3 fails, MRU2 matches, and MRU3
    ''' stays.
    ''' </summary>
    Public Sub msoffice_access_history()

        Dim key As RegistryKey
        Dim value As String
        ' Holds the suffix expected for the next match. It starts at 1, so a value named MRU0 is
        ' never a match.
        Dim number As Integer = 1

        Try
            key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Access\Settings", True)

            For Each value In key.GetValueNames

                ' LCase on both sides makes the comparison case-insensitive, and Trim ignores
                ' surrounding spaces in the value name. The concatenation with the integer yields
                ' strings like mru1, and whole-string equality means mru10 does not match while
                ' number is 1.
                If Trim(LCase(value)) = Trim(LCase("MRU")) & number Then
                    key.DeleteValue(value, False)
                    ' The counter advances only after a match. Unmatched names are skipped without
                    ' changing it, so a gap such as a missing MRU2 stops every later MRU number
                    ' from matching.
                    number = number + 1
                End If

            Next
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same counting scheme as msoffice_access_history but for MRUDate1, MRUDate2 and so on.
    ''' Because the comparison is whole-string equality, mrudate1 and mru1 never match each other's
    ''' pattern.
    ''' </summary>
    Public Sub msoffice_access_history2()

        Dim key As RegistryKey
        Dim value As String
        Dim number As Integer = 1

        Try
            key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Access\Settings", True)

            For Each value In key.GetValueNames

                If Trim(LCase(value)) = Trim(LCase("MRUDate")) & number Then
                    key.DeleteValue(value, False)
                    number = number + 1
                End If

            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Third pass with the same order-dependent counter, targeting MRUFlags1, MRUFlags2 and so on
    ''' in the same 12.0 Settings key.
    ''' </summary>
    Public Sub msoffice_access_history3()

        Dim key As RegistryKey
        Dim value As String
        Dim number As Integer = 1

        Try
            key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\12.0\Access\Settings", True)

            For Each value In key.GetValueNames

                If Trim(LCase(value)) = Trim(LCase("MRUFlags")) & number Then
                    key.DeleteValue(value, False)
                    number = number + 1
                End If

            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes each Adobe Reader cRecentFiles subkey along with everything under it, instead of
    ''' emptying values. Each version has its own Try, so an absent key, which makes
    ''' DeleteSubKeyTree throw, skips only that version.
    ''' </summary>
    Public Sub clean_readers_recent_items()
        Try
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(adobe_reader_location1)
        Catch ex As Exception
        End Try

        Try
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(adobe_reader_location2)

        Catch ex As Exception
        End Try

        Try
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(adobe_reader_location3)

        Catch ex As Exception
        End Try

        Try
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(adobe_reader_location4)
        Catch ex As Exception
        End Try

        Try
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(adobe_reader_location5)
        Catch ex As Exception
        End Try

        Try
            ' The last version deleted is 10.0; a failure here has no later step to affect, and
            ' the method returns normally either way.
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(adobe_reader_location6)
        Catch ex As Exception
        End Try
    End Sub

End Class
