Imports System.IO
Imports System.Threading

Public Class MainForm


    ''' <summary>
    ''' Set by the cancel buttons while they wait for a worker to stop. SplitComplete and
    ''' JoinComplete read it to tell a cancelled run from a finished one.
    ''' </summary>
    Dim m_Cancel As Boolean
    ''' <summary>
    ''' Byte length of the chosen source file, taken once in OnFileLoad. The split worker refuses to
    ''' run if the file's current length no longer matches it.
    ''' </summary>
    Dim m_FileSize As Long
    Dim m_NumberOfParts As Integer
    ''' <summary>
    ''' Target bytes per piece for a split. During a join it holds the length of the piece file
    ''' currently being read. For the last piece the split worker lowers it to the remaining length,
    ''' and it keeps that value afterwards.
    ''' </summary>
    Dim m_PieceSize As Long
    ''' <summary>
    ''' 1-based index of the piece being written or read. Together with m_IPart it marks where a run
    ''' stands. Both equal to 1 means a fresh run, and the completion routines set both back to 1.
    ''' </summary>
    Dim m_Part As Integer = 1
    ''' <summary>
    ''' 1-based index of the chunk inside the current piece. Each piece is copied in chunks of
    ''' m_IPiece bytes.
    ''' </summary>
    Dim m_IPart As Integer = 1
    ''' <summary>
    ''' Lines of the join file. Element 0 is the original file name and element 1 the number of
    ''' pieces, the same two lines SplitComplete writes.
    ''' </summary>
    Dim m_ToJoin(1) As String
    Dim m_JoinFileName As String
    Dim m_SplitFileName As String
    Dim m_JoinFolder As String
    Dim m_JoinOutFolder As String
    Dim m_SplitFolder As String
    ''' <summary>
    ''' Shared by both workers and closed by the completion routines. The split worker writes the
    ''' current piece through it, and the join worker writes the rebuilt file.
    ''' </summary>
    Dim m_StreamWriter As System.IO.StreamWriter
    ''' <summary>
    ''' Reads the whole source file during a split, or the current piece during a join. Only its
    ''' BaseStream is used, so no text decoding takes place.
    ''' </summary>
    Dim m_StreamReader As System.IO.StreamReader
    ''' <summary>
    ''' Chunk length in bytes for the inner copy loops. It is lowered for a piece's final short
    ''' chunk and restored immediately after that chunk.
    ''' </summary>
    Dim m_IPiece As Long = 5242880
    ''' <summary>
    ''' Number of chunks in the current piece, computed as ReturnNumberOfParts(piece length,
    ''' m_IPiece).
    ''' </summary>
    Dim m_SmallParts As Integer
    ''' <summary>
    ''' One error slot shared by every routine. Each entry point resets it to empty, catch blocks
    ''' fill it, and Finally blocks or completion routines show it when it is not empty.
    ''' </summary>
    Dim m_ErrorMessage As String


    Public Sub check_os()

        Dim os As String
        ' Takes nine characters from position 11 of the OS name, then lowercases and trims them.
        ' For "Microsoft Windows 7 Professional" this gives "windows 7". Any other result shows an
        ' error and End stops the whole program.
        os = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))

        If os <> Trim(LCase("windows 7")) Then
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If

    End Sub

    ''' <summary>
    ''' Runs on every activation until frm_pw.txt_validate holds "ok". The stored registry value is
    ''' passed through SimpleEncrypt into frm_pw.txt_original. A blank result shows this form
    ''' directly; otherwise frm_pw is shown and this form stays hidden until a matching entry there
    ''' sets txt_validate.
    ''' </summary>
    Private Sub MainForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated


        If frm_pw.txt_validate.Text <> "ok" Then
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))

            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                Me.ShowInTaskbar = True
                frm_pw.Hide()
            Else
                frm_pw.txt_pw.Focus()
                frm_pw.Show()
                Me.Hide()
            End If

        Else

            ' After frm_pw has accepted an entry, each activation keeps this form visible and
            ' frm_pw hidden.
            Me.Show()
            Me.ShowInTaskbar = True
            frm_pw.Hide()
        End If

    End Sub

    ''' <summary>
    ''' check_os runs first, so on a non-matching OS the program ends before any setup. Both
    ''' file-name textboxes accept drops, and the progress bars stay hidden until a split or join
    ''' starts.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        check_os()
        Me.CenterToScreen()
        TextBoxSplitFileName.AllowDrop = True
        TextBoxJoinFileName.AllowDrop = True
        ProgressBarSplit.Visible = False
        ProgressBarJoin.Visible = False

    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' The status label reads "Idle" only while no split or join runs. Closing is refused while
        ' it holds anything else; otherwise End terminates the program, including the hidden
        ' frm_pw.
        If (ToolStripStatusLabelStatus.Text <> "Idle") Then
            e.Cancel = True
        Else
            End
        End If

    End Sub

    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        ' Forces a full repaint after every resize.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Rebuilds the original file by appending the pieces name.1 through name.N from the join
    ''' file's folder into one output file in m_JoinOutFolder. It copies byte by byte in chunks and
    ''' reports progress after each chunk and after each piece.
    ''' </summary>
    Private Sub BackgroundWorkerJoin_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerJoin.DoWork

        Try

            ' The output file is created and the count parsed only when both counters are 1, i.e.
            ' at the start of a run. A non-numeric count raises FormatException, which no catch
            ' below takes, so it reaches RunWorkerCompleted as e.Error.
            If (m_Part = 1 And m_IPart = 1) Then
                m_StreamWriter = New StreamWriter(m_JoinOutFolder & m_ToJoin(0))
                m_NumberOfParts = Convert.ToInt32(m_ToJoin(1))
            End If

            ' The outer loop runs over pieces. CancellationPending, set by CancelAsync, is tested
            ' only here, between pieces.
            While (m_Part <= m_NumberOfParts And BackgroundWorkerJoin.CancellationPending = False)

                ' A piece is opened when the chunk index is back at 1. The previous piece's reader
                ' is closed first, and the chunk count comes from this piece's own length.
                If (m_IPart = 1) Then
                    If m_StreamReader IsNot Nothing Then m_StreamReader.Close()
                    m_StreamReader = New StreamReader(m_JoinFolder & "\" & m_ToJoin(0) & "." & m_Part.ToString)
                    m_PieceSize = m_StreamReader.BaseStream.Length
                    m_SmallParts = ReturnNumberOfParts(m_PieceSize, m_IPiece)
                End If

                ' For a 12,000,000-byte piece with m_IPiece at 5,242,880, ReturnNumberOfParts
                ' gives 3 chunks.
                While (m_IPart <= m_SmallParts)

                    Dim BackupIPiece As Long = m_IPiece
                    ' The last chunk is clamped to what is left of the piece. For chunk 3 of a
                    ' 12,000,000-byte piece, 3 × 5,242,880 = 15,728,640 exceeds the length, so
                    ' this chunk copies 12,000,000 − 2 × 5,242,880 = 1,514,240 bytes.
                    If ((m_IPart * m_IPiece) > m_PieceSize) Then
                        m_IPiece = m_PieceSize - ((m_IPart - 1) * m_IPiece)
                    End If

                    ' Each byte goes from the reader's BaseStream straight to the writer's
                    ' BaseStream, so bytes pass unchanged.
                    For i As Long = 0 To m_IPiece - 1
                        Me.m_StreamWriter.BaseStream.WriteByte(CType(Me.m_StreamReader.BaseStream.ReadByte(), Byte))
                    Next i
                    m_IPiece = BackupIPiece

                    ' Progress is the share of finished pieces plus this piece's fraction scaled
                    ' to one piece. For piece 2 of 4 and chunk 1 of 3: 25 + (100 / 3) / 4 = 33.33,
                    ' converted to 33. VB's / divides in floating point, so the fractions survive.
                    BackgroundWorkerJoin.ReportProgress(Convert.ToInt32((CType(((m_Part - 1) * 100) / m_NumberOfParts, Double) + ((m_IPart * 100) / m_SmallParts) / m_NumberOfParts)))
                    m_IPart += 1
                End While
                ' Resetting the chunk index makes the next pass of the outer loop open the next
                ' piece.
                m_IPart = 1

                BackgroundWorkerJoin.ReportProgress(Convert.ToInt32((m_Part * 100) / m_NumberOfParts))
                m_Part += 1
                Application.DoEvents()
            End While

            ' Setting e.Cancel marks the result as cancelled for RunWorkerCompleted. A run that
            ' finishes without cancellation reports a final 100 to fill the bar.
            If BackgroundWorkerJoin.CancellationPending Then
                e.Cancel = True

            Else
                BackgroundWorkerJoin.ReportProgress(100)
            End If

        Catch ex As System.Reflection.TargetInvocationException

            ' Caught errors are stored, not rethrown, so the worker ends normally and JoinComplete
            ' shows the stored text. Disposed-object and null-reference errors are passed over
            ' without setting it.
            m_ErrorMessage = ex.Message

        Catch ex As ObjectDisposedException

            'Ignore

        Catch ex As OutOfMemoryException

            m_ErrorMessage = ex.Message

        Catch ex As NullReferenceException

            'Ignore

        Catch ex As IndexOutOfRangeException

            m_ErrorMessage = ex.Message

        Catch ex As System.IO.IOException

            m_ErrorMessage = ex.Message

        Catch ex As UnauthorizedAccessException

            m_ErrorMessage = ex.Message

        Catch ex As System.Security.SecurityException

            m_ErrorMessage = ex.Message

        End Try

    End Sub

    Private Sub BackgroundWorkerJoin_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerJoin.ProgressChanged

        ProgressBarJoin.Value = e.ProgressPercentage

    End Sub

    Private Sub BackgroundWorkerJoin_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerJoin.RunWorkerCompleted

        ' An exception not caught inside DoWork arrives here as e.Error. Copying it into
        ' m_ErrorMessage lets JoinComplete report it the same way as caught ones.
        If e.Error IsNot Nothing Then m_ErrorMessage = e.Error.Message
        JoinComplete()

    End Sub

    ''' <summary>
    ''' Reads the source file byte by byte and writes it into files named after the source with
    ''' suffixes .1, .2, … in m_SplitFolder. Each piece has m_PieceSize bytes except a shorter last
    ''' one, and progress is reported per chunk and per piece.
    ''' </summary>
    Private Sub BackgroundWorkerSplit_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerSplit.DoWork

        Try

            ' The source reader is opened only at the start of a run, when both counters are 1.
            If (m_Part = 1 And m_IPart = 1) Then
                m_StreamReader = New StreamReader(m_SplitFileName)
            End If

            ' Compares the current length with the one recorded when the file was chosen. A
            ' changed file ends the run with a status message instead of being split.
            If ((m_StreamReader.BaseStream.Length = m_FileSize)) Then

                While (m_Part <= m_NumberOfParts And BackgroundWorkerSplit.CancellationPending = False)
                    ' The last piece gets only what remains. For a 1,000,000-byte file with
                    ' 400,000-byte pieces, piece 3 would end at 1,200,000 > 1,000,000, so
                    ' m_PieceSize becomes 1,000,000 − 800,000 = 200,000.
                    If ((m_Part * m_PieceSize) > m_FileSize) Then
                        m_PieceSize = m_FileSize - ((m_Part - 1) * m_PieceSize)
                    End If
                    If (m_IPart = 1) Then
                        If m_StreamWriter IsNot Nothing Then m_StreamWriter.Close()
                        ' The name is the source file name from ReturnFileName, then ".", then the
                        ' piece number. Split has removed m_SplitFolder's trailing backslash, so
                        ' the backslash is added here.
                        m_StreamWriter = New StreamWriter(m_SplitFolder & "\" & ReturnFileName(m_SplitFileName, Path.DirectorySeparatorChar) & "." & m_Part.ToString)
                        ' The chunk count is computed once, when the piece is opened, from the
                        ' possibly clamped m_PieceSize.
                        m_SmallParts = ReturnNumberOfParts(m_PieceSize, m_IPiece)
                    End If

                    While (m_IPart <= m_SmallParts)


                        Dim BackupIPiece As Long = m_IPiece
                        ' The same last-chunk clamp as in the join worker, with the full chunk
                        ' size restored right after the copy.
                        If ((m_IPart * m_IPiece) > m_PieceSize) Then
                            m_IPiece = m_PieceSize - ((m_IPart - 1) * m_IPiece)
                        End If


                        For i As Long = 0 To m_IPiece - 1
                            Me.m_StreamWriter.BaseStream.WriteByte(CType(Me.m_StreamReader.BaseStream.ReadByte(), Byte))
                        Next i
                        m_IPiece = BackupIPiece

                        ' The same per-chunk progress formula as the join worker: finished pieces'
                        ' share plus this piece's fraction divided by the piece count.
                        BackgroundWorkerSplit.ReportProgress(Convert.ToInt32((CType(((m_Part - 1) * 100) / m_NumberOfParts, Double) + ((m_IPart * 100) / m_SmallParts) / m_NumberOfParts)))
                        m_IPart += 1
                    End While
                    m_IPart = 1

                    BackgroundWorkerSplit.ReportProgress(Convert.ToInt32((m_Part * 100) / m_NumberOfParts))
                    m_Part += 1
                    Application.DoEvents()

                End While


                If (BackgroundWorkerSplit.CancellationPending) Then
                    e.Cancel = True

                Else
                    BackgroundWorkerSplit.ReportProgress(100)
                End If

            Else

                ' These lines return the form to an idle state so that another split can be
                ' started.
                ToolStripStatusLabelMessage.Text = "File size has changed"
                TimerMessage.Start()
                ToolStripStatusLabelStatus.Text = "Idle"
                ButtonSplitFile.Enabled = True
                ButtonCancelSplit.Enabled = False

            End If


        Catch ex As System.Reflection.TargetInvocationException

            ' Stored for SplitComplete, which shows it after the worker ends. Disposed-object and
            ' null-reference errors are passed over without a message.
            m_ErrorMessage = ex.Message

        Catch ex As ObjectDisposedException

            'Ignore

        Catch ex As OutOfMemoryException

            m_ErrorMessage = ex.Message

        Catch ex As NullReferenceException

            'Ignore

        Catch ex As IndexOutOfRangeException

            m_ErrorMessage = ex.Message

        Catch ex As System.IO.IOException

            m_ErrorMessage = ex.Message

        Catch ex As UnauthorizedAccessException

            m_ErrorMessage = ex.Message

        Catch ex As System.Security.SecurityException

            m_ErrorMessage = ex.Message

        End Try

    End Sub

    Private Sub BackgroundWorkerSplit_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerSplit.ProgressChanged

        ProgressBarSplit.Value = e.ProgressPercentage

    End Sub

    Private Sub BackgroundWorkerSplit_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerSplit.RunWorkerCompleted

        If e.Error IsNot Nothing Then m_ErrorMessage = e.Error.Message
        SplitComplete()

    End Sub

    ''' <summary>
    ''' Each status message is shown together with TimerMessage.Start. The first tick clears it and
    ''' stops the timer, so each message stays up for one timer interval.
    ''' </summary>
    Private Sub TimerMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMessage.Tick

        ToolStripStatusLabelMessage.Text = ""
        TimerMessage.Stop()

    End Sub

    ''' <summary>
    ''' Loads the chosen join file and shows its recorded name and piece count. The output folder
    ''' defaults to the join file's own folder. The join button ends enabled only when no error was
    ''' recorded here.
    ''' </summary>
    Private Sub OnJoin(ByVal fileName As String)

        m_ErrorMessage = ""
        Try

            TextBoxJoinFileName.Text = fileName
            m_JoinFileName = fileName
            ' Pieces are looked for in the folder that holds the join file itself.
            m_JoinFolder = System.IO.Path.GetDirectoryName(fileName)

            ' LoadFile returns Nothing for an empty name, giving a NullReferenceException below. A
            ' file with fewer than two lines makes the index on the following lines throw
            ' IndexOutOfRangeException. Both are caught here.
            m_ToJoin = LoadFile(fileName)

            LabelJoinFileName.Text = "File Name: " & m_ToJoin(0)
            LabelJoinNumberOfPieces.Text = "Number of Pieces: " & m_ToJoin(1)
            ' UntilFind strips the file name. For a file in a drive root it returns just "C:", and
            ' the length check turns that into "C:\".
            TextBoxJoinFolder.Text = UntilFind(fileName, Path.DirectorySeparatorChar)
            If TextBoxJoinFolder.Text.Length < 3 Then TextBoxJoinFolder.Text &= "\"

        Catch ex As NullReferenceException

            m_ErrorMessage = ex.Message

        Catch ex As IndexOutOfRangeException

            m_ErrorMessage = ex.Message

        Finally
            If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                MessageBox.Show("Unable to select join file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ToolStripStatusLabelStatus.Text = "Idle"
                ButtonJoinFile.Enabled = False

            Else
                ButtonJoinFile.Enabled = True
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Records the source file and its folder, then reads the file's length. It resets the piece
    ''' controls and enables splitting only for files of at least 368,640 bytes.
    ''' </summary>
    Private Sub OnFileLoad(ByVal fileName As String)

        Dim streamReader As StreamReader = Nothing
        m_ErrorMessage = ""
        Try
            TextBoxSplitFileName.Text = fileName
            m_SplitFileName = fileName
            m_SplitFolder = System.IO.Path.GetDirectoryName(fileName)
            TextBoxSplitFolder.Text = UntilFind(fileName, Path.DirectorySeparatorChar)
            If TextBoxSplitFolder.Text.Length < 3 Then TextBoxSplitFolder.Text &= "\"

            ' The reader is opened only to read its stream length, and Finally closes it.
            streamReader = New StreamReader(fileName)

            m_FileSize = streamReader.BaseStream.Length
            ' With comma grouping, a 1,500,000-byte file shows "1,500,000 (1 MB)". FormatBytes
            ' rounds megabytes to a whole number: 1,500,000 / 1,048,576 ≈ 1.43.
            LabelSplitFileSize.Text = "File Size: " & m_FileSize.ToString("#,#") & " (" & FormatBytes(m_FileSize) & ")"


        Catch ex As OutOfMemoryException

            m_ErrorMessage = ex.Message

        Catch ex As System.IO.IOException

            m_ErrorMessage = ex.Message

        Catch ex As UnauthorizedAccessException

            m_ErrorMessage = ex.Message

        Catch ex As System.Security.SecurityException

            m_ErrorMessage = ex.Message

        Finally

            If (streamReader IsNot Nothing) Then
                streamReader.Close()

            End If

            If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                MessageBox.Show("Unable get file size: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ToolStripStatusLabelStatus.Text = "Idle"

            End If

        End Try

        ' Setting the piece-size text to the whole file size fires TextChanged, which recomputes
        ' m_NumberOfParts as 1. This also runs after a failed read, using whatever m_FileSize then
        ' holds.
        TextBoxNumberOfBytesAfterSplit.Text = m_FileSize.ToString
        NumericUpDownNumberOfParts.Value = 1

        ' 368,640 bytes is the same minimum that the split button enforces on the piece size.
        If m_FileSize < 368640 Then

            ToolStripStatusLabelMessage.Text = "File size to small to split, minimum 360 KB"
            TimerMessage.Start()
            ToolStripStatusLabelStatus.Text = "Idle"
            ButtonSplitFile.Enabled = False

        Else

            ButtonSplitFile.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Reads a text file into an array of its lines in two passes. The first pass counts the lines;
    ''' the second allocates exactly that many slots and fills them.
    ''' </summary>
    Private Function LoadFile(ByVal fileName As String) As String()

        Dim line = 0
        Dim data As String() = Nothing
        Dim ioStream As StreamReader = Nothing
        m_ErrorMessage = ""

        If Not String.IsNullOrEmpty(fileName) Then
            Try
                ' True turns on encoding detection from a byte-order mark.
                ioStream = New StreamReader(fileName, True)
                ' Peek returns -1 only at end of stream, so a last line without a trailing newline
                ' is still counted.
                While (ioStream.Peek >= 0)
                    ioStream.ReadLine()
                    line += 1
                End While
            Catch ex As OutOfMemoryException

                m_ErrorMessage = ex.Message

            Catch ex As System.IO.IOException

                m_ErrorMessage = ex.Message

            Catch ex As UnauthorizedAccessException

                m_ErrorMessage = ex.Message

            Catch ex As System.Security.SecurityException

                m_ErrorMessage = ex.Message

            Finally

                If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                    MessageBox.Show("Unable to load file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ToolStripStatusLabelStatus.Text = "Idle"

                End If
                If (ioStream IsNot Nothing) Then
                    ioStream.Close()

                End If

            End Try

            Try
                ioStream = New StreamReader(fileName, True)
                ioStream.BaseStream.Seek(0, SeekOrigin.Begin)
                ' With zero lines this creates data(-1), an empty array, and the loop body never
                ' runs.
                ReDim data(line - 1)
                For i As Integer = 0 To data.Length - 1
                    data(i) = ioStream.ReadLine()
                Next i

            Catch ex As OutOfMemoryException

                m_ErrorMessage = ex.Message

            Catch ex As System.IO.IOException

                m_ErrorMessage = ex.Message

            Catch ex As UnauthorizedAccessException

                m_ErrorMessage = ex.Message

            Catch ex As System.Security.SecurityException

                m_ErrorMessage = ex.Message

            Finally

                If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                    MessageBox.Show("Unable to load file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ToolStripStatusLabelStatus.Text = "Idle"
                    ButtonJoinFile.Enabled = False

                End If
                If (ioStream IsNot Nothing) Then
                    ioStream.Close()

                End If
                ButtonJoinFile.Enabled = True

            End Try
        End If

        ' Nothing when fileName is empty, because data is assigned only inside the If.
        Return data

    End Function

    ''' <summary>
    ''' Counts how many pieces of pieceSize cover size, by repeated subtraction; an exact multiple
    ''' adds no extra piece. 10,485,760 with 5,242,880 gives 2, and 10,485,761 gives 3. Size 0, or a
    ''' pieceSize of zero or less, gives 1.
    ''' </summary>
    Private Shared Function ReturnNumberOfParts(ByVal size As Long, ByVal pieceSize As Long) As Integer

        Dim count As Integer = 1
        Dim remaining As Long = size
        While pieceSize > 0 AndAlso remaining > pieceSize
            remaining -= pieceSize
            count += 1
        End While

        Return count

    End Function

    ''' <summary>
    ''' Returns True when the folder exists, or when the user agrees to create it and it exists
    ''' afterwards. Declining the prompt returns False with no message. Errors are shown and give
    ''' False.
    ''' </summary>
    Private Function CreateFolder(ByVal folderPath As String) As Boolean


        Dim isValid As Boolean = False
        Dim directory As DirectoryInfo = Nothing
        m_ErrorMessage = ""

        If Not String.IsNullOrEmpty(folderPath) Then
            Try
                directory = New DirectoryInfo(folderPath)

                If (directory.Exists) Then
                    isValid = True

                Else

                    If MessageBox.Show("Folder" & ": " & folderPath & " does not exist. Would you like to create the folder?", My.Application.Info.Title, _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                        directory.Create()
                        ' A fresh DirectoryInfo is built because the first instance keeps the
                        ' Exists state it read before the folder was created.
                        directory = New DirectoryInfo(folderPath)

                        If directory.Exists Then

                            isValid = True

                        Else

                            MessageBox.Show("Invalid Path", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            isValid = False

                        End If

                    End If
                End If

            Catch ex As OutOfMemoryException

                m_ErrorMessage = ex.Message

            Catch ex As System.IO.IOException

                m_ErrorMessage = ex.Message
                isValid = False

            Catch ex As UnauthorizedAccessException

                m_ErrorMessage = ex.Message
                isValid = False

            Catch ex As System.Security.SecurityException

                m_ErrorMessage = ex.Message
                isValid = False

            Finally

                If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                    MessageBox.Show("Unable to create folder: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ToolStripStatusLabelStatus.Text = "Idle"

                End If

            End Try

        Else

            isValid = False

        End If

        Return isValid

    End Function

    ''' <summary>
    ''' Writes each string of data as one line in UTF-8. Append is False, so any existing file is
    ''' replaced.
    ''' </summary>
    Private Sub FileSave(ByVal fileName As String, ByVal data As String())

        Dim ioStream As StreamWriter = Nothing
        m_ErrorMessage = ""

        If Not String.IsNullOrEmpty(fileName) Then

            Try
                ioStream = New StreamWriter(fileName, False, System.Text.Encoding.UTF8)

                For i As Integer = 0 To data.Length - 1
                    ioStream.WriteLine(data(i))
                Next i

            Catch ex As OutOfMemoryException

                m_ErrorMessage = ex.Message

            Catch ex As System.IO.IOException

                m_ErrorMessage = ex.Message

            Catch ex As UnauthorizedAccessException

                m_ErrorMessage = ex.Message

            Catch ex As System.Security.SecurityException

                m_ErrorMessage = ex.Message

            Finally

                If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                    MessageBox.Show("Unable to save file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ToolStripStatusLabelStatus.Text = "Idle"

                End If
                If (ioStream IsNot Nothing) Then
                    ioStream.Close()

                End If

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns text up to, not including, the last occurrence of separator, scanning from the end.
    ''' "C:\data\file.bin" gives "C:\data". Index 0 is never tested, and text with no separator
    ''' gives "".
    ''' </summary>
    Private Shared Function UntilFind(ByVal text As String, ByVal separator As String) As String

        Dim result As String = ""
        For i As Integer = text.Length - separator.Length To 1 Step -1
            If (text.Substring(i, separator.Length) = separator) Then
                result = text.Substring(0, i)
                Exit For
            End If
        Next i

        Return result

    End Function

    ''' <summary>
    ''' Returns what follows the last separator, so "C:\data\file.bin" gives "file.bin". The i + 1
    ''' step assumes a one-character separator, which is what the callers pass. Text with no
    ''' separator gives "".
    ''' </summary>
    Private Shared Function ReturnFileName(ByVal text As String, ByVal separator As String) As String
        Dim result As String = ""
        For i As Integer = text.Length - separator.Length To 1 Step -1
            If (text.Substring(i, separator.Length) = separator) Then
                result = text.Substring(i + 1)
                Exit For
            End If
        Next i

        Return result
    End Function

    ''' <summary>
    ''' Marks the form busy and starts the split worker. The output folder is read from its textbox
    ''' only at the start of a run.
    ''' </summary>
    Private Sub Split()
        m_ErrorMessage = ""
        ToolStripStatusLabelStatus.Text = "Please wait!..Splitting files!"

        If (m_Part = 1 And m_IPart = 1) Then
            ButtonSplitFile.Enabled = False
            m_SplitFolder = TextBoxSplitFolder.Text
            If m_SplitFolder.Length > 0 Then
                ' The trailing backslash is removed because the worker inserts its own "\" between
                ' folder and piece name. "C:\" therefore becomes "C:".
                If m_SplitFolder.Substring(m_SplitFolder.Length - 1) = "\" Then
                    m_SplitFolder = m_SplitFolder.Substring(0, m_SplitFolder.Length - 1)
                End If

            End If
        End If


        ' RunWorkerAsync returns at once, so the check below sees only errors set before this
        ' call.
        BackgroundWorkerSplit.RunWorkerAsync()

        If Not String.IsNullOrEmpty(m_ErrorMessage) Then
            MessageBox.Show("Unable to split file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ToolStripStatusLabelStatus.Text = "Idle"
            ButtonSplitFile.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Prepares the output folder, deals with an output file that already exists, then starts the
    ''' join worker.
    ''' </summary>
    Private Sub Join()

        Dim fullPath As String = m_JoinFolder & "\" & m_ToJoin(0)
        m_ErrorMessage = ""
        ToolStripStatusLabelStatus.Text = "Please wait!..Joining files!"
        If (m_Part = 1 And m_IPart = 1) Then
            ButtonJoinFile.Enabled = False
            m_JoinOutFolder = TextBoxJoinFolder.Text
            ' Unlike Split, the join output folder keeps a trailing backslash, because the worker
            ' appends the file name to it directly.
            If Not m_JoinOutFolder.Substring(m_JoinOutFolder.Length - 1) = "\" Then
                m_JoinOutFolder &= "\"
            End If
        End If

        fullPath = m_JoinOutFolder & m_ToJoin(0)
        If File.Exists(fullPath) Then

            ' The default button is No. Yes lets the join overwrite the file. No first copies it
            ' to the same name plus ".sav", then continues with the join, which writes to the
            ' original path.
            Dim result As DialogResult = MessageBox.Show("File: " & System.IO.Path.GetFileName(fullPath) & " exists. Do you want to overwrite this file?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If (result = DialogResult.No) Then
                ToolStripStatusLabelStatus.Text = "Idle"
                ToolStripStatusLabelMessage.Text = "Please wait. Copying file " & System.IO.Path.GetFileName(fullPath) & "."
                TimerMessage.Start()
                Application.DoEvents()
                ButtonJoinFile.Enabled = False
                Try
                    My.Computer.FileSystem.CopyFile(fullPath, fullPath & ".sav", True)

                Catch ex As System.IO.IOException

                    m_ErrorMessage = ex.Message

                Catch ex As UnauthorizedAccessException

                    m_ErrorMessage = ex.Message

                Catch ex As System.Security.SecurityException

                    m_ErrorMessage = ex.Message

                Finally

                    If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                        MessageBox.Show("Unable to copy file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Else
                        MessageBox.Show("File: " & System.IO.Path.GetFileName(fullPath) & " has been saved as " & System.IO.Path.GetFileName(fullPath) & ".sav", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ButtonJoinFile.Enabled = False
                    End If

                End Try
                ' When the backup copy failed, the join is not started and the button is enabled
                ' again.
                If Not String.IsNullOrEmpty(m_ErrorMessage) Then
                    ButtonJoinFile.Enabled = True
                    Exit Sub
                End If
            End If

        End If
        BackgroundWorkerJoin.RunWorkerAsync()

        If Not String.IsNullOrEmpty(m_ErrorMessage) Then
            MessageBox.Show("Unable to join file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ToolStripStatusLabelStatus.Text = "Idle"
            ButtonBrowseJoinFile.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the split worker ends. It closes both streams, reports an error
    ''' or success, and optionally writes the join file. It then returns the form to idle with both
    ''' counters at 1.
    ''' </summary>
    Private Sub SplitComplete()

        If (m_StreamReader IsNot Nothing) Then
            m_StreamReader.Close()

        End If
        If (m_StreamWriter IsNot Nothing) Then
            m_StreamWriter.Close()

        End If

        If Not String.IsNullOrEmpty(m_ErrorMessage) Then
            MessageBox.Show("Split failed: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

        ' After a cancel, m_Cancel is still True here. The cancel handler sets it before pumping
        ' messages and clears it only once the worker is no longer busy.
        If String.IsNullOrEmpty(m_ErrorMessage) And m_Cancel = False Then

            ToolStripStatusLabelMessage.Text = "Split succeeded!"
            MsgBox("Split succeeded!", MsgBoxStyle.Information)
            ProgressBarSplit.Visible = False
            ProgressBarJoin.Visible = False
            TimerMessage.Start()

            ' The join file has two lines, the original file name and the piece count, and is
            ' saved beside the pieces as name.w7esj. OnJoin and the join worker read exactly these
            ' two lines.
            If (CheckBoxGenerateJoinFile.Checked) Then
                Dim fileStrings(1) As String
                fileStrings(0) = ReturnFileName(m_SplitFileName, Path.DirectorySeparatorChar)
                fileStrings(1) = m_NumberOfParts.ToString
                Try
                    FileSave(m_SplitFolder & "\" & ReturnFileName(m_SplitFileName, Path.DirectorySeparatorChar) & ".w7esj", fileStrings)
                    ToolStripStatusLabelMessage.Text = "Split succeeded!"
                    MsgBox("Split succeeded!", MsgBoxStyle.Information)
                    ProgressBarSplit.Visible = False
                    ProgressBarJoin.Visible = False
                    TimerMessage.Start()

                Catch ex As System.Reflection.TargetInvocationException

                    m_ErrorMessage = ex.Message

                Catch ex As OutOfMemoryException

                    m_ErrorMessage = ex.Message

                Catch ex As System.IO.IOException

                    m_ErrorMessage = ex.Message

                Catch ex As UnauthorizedAccessException

                    m_ErrorMessage = ex.Message

                Catch ex As System.Security.SecurityException

                    m_ErrorMessage = ex.Message

                Finally

                    If Not String.IsNullOrEmpty(m_ErrorMessage) Then

                        MessageBox.Show("Unable to create join file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                End Try
            End If

        Else

            If m_Cancel Then
                ToolStripStatusLabelMessage.Text = "Split was cancelled."
                TimerMessage.Start()

            End If

        End If

        ' The split button stays disabled until OnFileLoad runs again for a new file.
        ButtonSplitFile.Enabled = False
        ButtonCancelSplit.Enabled = False
        ProgressBarSplit.Value = 0
        ToolStripStatusLabelStatus.Text = "Idle"
        ' The counters go back to 1 so that the next run opens fresh streams.
        m_Part = 1
        m_IPart = 1

    End Sub

    ''' <summary>
    ''' The join counterpart of SplitComplete: closes both streams, then reports an error,
    ''' cancellation or success. On success it can send the pieces and the join file to the Recycle
    ''' Bin, then resets the form to idle.
    ''' </summary>
    Private Sub JoinComplete()

        If (m_StreamReader IsNot Nothing) Then
            m_StreamReader.Close()

        End If
        If (m_StreamWriter IsNot Nothing) Then
            m_StreamWriter.Close()

        End If

        If Not String.IsNullOrEmpty(m_ErrorMessage) Then

            MessageBox.Show("Join failed: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' DoEvents lets the form repaint before the thread sleeps for two seconds, during which
        ' the UI does not respond.
        Application.DoEvents()
        Thread.Sleep(2000)

        If String.IsNullOrEmpty(m_ErrorMessage) And m_Cancel = False Then

            ToolStripStatusLabelMessage.Text = "Join succeeded!"
            MsgBox("Join succeeded!", MsgBoxStyle.Information)
            ProgressBarSplit.Visible = False
            ProgressBarJoin.Visible = False
            TimerMessage.Start()

            ' Pieces name.1 through name.N are recycled from the join file's folder, followed by
            ' the join file itself. The file-name field is cleared only when every deletion
            ' succeeded.
            If (CheckBoxDeletePieces.Checked) Then
                Try
                    ' Mono's My.Computer.FileSystem proxy passes these options on to DeleteDirectory, so
                    ' FileIO.FileSystem is called.
                    For j As Integer = 1 To m_NumberOfParts Step 1
                        FileIO.FileSystem.DeleteFile(m_JoinFolder & "\" & m_ToJoin(0) & "." & j.ToString, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                    Next j
                    FileIO.FileSystem.DeleteFile(m_JoinFileName, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)

                Catch ex As System.Reflection.TargetInvocationException

                    m_ErrorMessage = ex.Message

                Catch ex As OutOfMemoryException

                    m_ErrorMessage = ex.Message

                Catch ex As System.IO.IOException

                    m_ErrorMessage = ex.Message

                Catch ex As UnauthorizedAccessException

                    m_ErrorMessage = ex.Message

                Catch ex As System.Security.SecurityException

                    m_ErrorMessage = ex.Message

                Finally

                    If (String.IsNullOrEmpty(m_ErrorMessage)) Then
                        ToolStripStatusLabelMessage.Text = "Join succeeded! Pieces and .Join file were deleted."
                        MsgBox("Join succeeded!", MsgBoxStyle.Information)
                        ProgressBarSplit.Visible = False
                        ProgressBarJoin.Visible = False
                        TimerMessage.Start()
                        TextBoxJoinFileName.Text = ""
                        m_JoinFileName = ""

                    Else
                        MessageBox.Show("Unable to delete pieces and/or .Join file: " & m_ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End Try
            End If

        Else

            If m_Cancel Then
                ToolStripStatusLabelMessage.Text = "Join was cancelled."
                ProgressBarSplit.Visible = False
                ProgressBarJoin.Visible = False
                TimerMessage.Start()
                ' JoinComplete clears m_Cancel here as well; the cancel handler also clears it
                ' once the worker has stopped.
                m_Cancel = False

            End If

        End If

        ButtonJoinFile.Enabled = False
        ButtonCancelJoin.Enabled = False
        ProgressBarJoin.Value = 0
        ToolStripStatusLabelStatus.Text = "Idle"
        m_Part = 1
        m_IPart = 1

    End Sub

    ''' <summary>
    ''' Picks the largest unit the value reaches, using 1024-based thresholds. GB gets two decimals,
    ''' MB and KB are rounded to whole numbers, and smaller values are shown as bytes. 3,221,225,472
    ''' gives "3.00 GB", and a negative value gives "".
    ''' </summary>
    Private Shared Function FormatBytes(ByVal bytes As Decimal) As String

        Dim number As Decimal

        If (bytes >= 1073741824) Then

            number = bytes / 1073741824
            Return String.Format("{0:N2}", number) & " GB"

        ElseIf ((bytes >= 1048576) And bytes <= 1073741823) Then

            number = bytes / 1048576
            Return String.Format("{0:N0}", number) & " MB"

        ElseIf ((bytes >= 1024) And bytes <= 1048575) Then

            number = bytes / 1024
            Return String.Format("{0:N0}", number) & " KB"

        ElseIf (bytes >= 0) And (bytes <= 1023) Then

            number = bytes
            Return String.Format("{0:N0}", bytes) & " bytes"

        End If

        Return ""

    End Function

    ''' <summary>
    ''' The chosen path goes through OnFileLoad, the same route a dropped file takes.
    ''' </summary>
    Private Sub ButtonBrowseSplitFile_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseSplitFile.Click

        Dim dialog As New OpenFileDialog
        dialog.Title = "Select file to split"
        If (dialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            OnFileLoad(dialog.FileName)

        End If

    End Sub

    Private Sub ButtonBrowseSplitFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseSplitFolder.Click

        Dim dialog As FolderBrowserDialog
        ' Without a source file the folder dialog is skipped, and the user may be sent to the file
        ' dialog instead.
        If String.IsNullOrEmpty(TextBoxSplitFileName.Text) Then
            If MessageBox.Show("Would you like to select a file to split", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                ButtonBrowseSplitFile.PerformClick()
            End If
        Else
            dialog = New FolderBrowserDialog
            dialog.ShowNewFolderButton = True
            dialog.Description = "Select or create the folder to store the splitted files"
            Dim Result As DialogResult = dialog.ShowDialog
            If (Result = Windows.Forms.DialogResult.OK) Then
                TextBoxSplitFolder.Text = dialog.SelectedPath
            End If

        End If

    End Sub

    Private Sub ButtonSplitFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSplitFile.Click

        ' Splitting starts only when the form is idle, a file and a folder are chosen, there is
        ' more than one piece and a piece size is given. The piece size must also be at least
        ' 368,640 bytes, and the folder must exist or be created.
        If (ToolStripStatusLabelStatus.Text = "Idle" And Not String.IsNullOrEmpty(TextBoxSplitFileName.Text) And Not String.IsNullOrEmpty(TextBoxSplitFolder.Text) And m_NumberOfParts > 1 And Not String.IsNullOrEmpty(TextBoxNumberOfBytesAfterSplit.Text)) Then
            If Convert.ToInt64(TextBoxNumberOfBytesAfterSplit.Text) < 368640 Then

                ToolStripStatusLabelMessage.Text = "Piece size to small"
                TimerMessage.Start()

            Else
                Dim Isvalid As Boolean = CreateFolder(TextBoxSplitFolder.Text)
                If (Isvalid = True) Then
                    ButtonCancelSplit.Enabled = True
                    ProgressBarSplit.Visible = True
                    ProgressBarJoin.Visible = False
                    Split()

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Requests cancellation, then pumps messages until the worker stops. RunWorkerCompleted is
    ''' raised inside this loop, so SplitComplete sees m_Cancel as True.
    ''' </summary>
    Private Sub ButtonCancelSplit_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonCancelSplit.Click

        ButtonCancelSplit.Enabled = False
        ToolStripStatusLabelMessage.Text = "Please wait for cancellation."
        TimerMessage.Start()
        BackgroundWorkerSplit.CancelAsync()
        m_Cancel = True
        Do While (BackgroundWorkerSplit.IsBusy)
            Application.DoEvents()

        Loop
        m_Cancel = False

    End Sub

    Private Sub TextBoxNumberOfBytesAfterSplit_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxNumberOfBytesAfterSplit.KeyDown

        Select Case e.KeyCode

            ' Digits, Backspace, Delete, the arrow keys and Enter pass through; every other key is
            ' suppressed, so typed input stays numeric.
            Case Keys.Back, Keys.Delete, _
                         Keys.Down, Keys.Left, Keys.Right, Keys.Up, _
                         Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9, _
                         Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9


            Case Keys.Enter


            Case Else

                e.SuppressKeyPress = True

        End Select

    End Sub

    ''' <summary>
    ''' Recomputes the piece count from the typed piece size. A size larger than the file is
    ''' replaced with the file size, which re-enters this handler and yields one piece.
    ''' </summary>
    Private Sub TextBoxNumberOfBytesAfterSplit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNumberOfBytesAfterSplit.TextChanged

        If Not (TextBoxNumberOfBytesAfterSplit.Text = "") Then
            ' Empty text is skipped, so clearing the box leaves the previous piece size and count
            ' in place.
            m_PieceSize = Convert.ToInt64(TextBoxNumberOfBytesAfterSplit.Text)
            m_NumberOfParts = ReturnNumberOfParts(m_FileSize, m_PieceSize)
            If m_FileSize < m_PieceSize Then

                TextBoxNumberOfBytesAfterSplit.Text = m_FileSize.ToString
                LabelNumberOfBytesAfterSplit.Text = "(" & FormatBytes(m_FileSize) & ")"

            End If
            LabelNumberOfBytesAfterSplit.Text = "(" & FormatBytes(m_PieceSize) & ")"
            LabelSplitNumberOfPieces.Text = "Number of pieces: " & m_NumberOfParts

        End If

    End Sub

    ''' <summary>
    ''' Only drops that carry no Text format are handled, and the first dropped path is loaded as
    ''' the split source.
    ''' </summary>
    Private Sub TextBoxSplitFileName_DragDrop1(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxSplitFileName.DragDrop

        If Not e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.None
            Dim data As String() = TryCast(e.Data.GetData(DataFormats.FileDrop), String())

            If data IsNot Nothing Then
                OnFileLoad(data(0))

            End If

        End If

    End Sub

    Private Sub TextBoxSplitFileName_DragEnter1(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxSplitFileName.DragEnter

        ' Every drag over the box is offered as a copy; the DragDrop handler does the filtering.
        e.Effect = DragDropEffects.Copy

    End Sub

    Private Sub ButtonBrowseJoinFile_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseJoinFile.Click

        Dim dialog As New OpenFileDialog
        dialog.Title = "Select SJ file"
        ' The dialog shows only .w7esj files, the extension SplitComplete gives the join file.
        dialog.Filter = "DorreNia Split and Join File(*.w7esj) |*.w7esj;"
        If (dialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            OnJoin(dialog.FileName)

        End If

    End Sub

    Private Sub ButtonBrowseJoinFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowseJoinFolder.Click

        Dim dialog As FolderBrowserDialog
        If String.IsNullOrEmpty(TextBoxJoinFileName.Text) Then

            If MessageBox.Show("Would you like to select the .Join file", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                ButtonBrowseJoinFile.PerformClick()
            End If

        Else
            dialog = New FolderBrowserDialog
            ' The folder dialog opens at the join file's folder.
            dialog.SelectedPath = m_JoinFolder
            dialog.ShowNewFolderButton = True
            dialog.Description = "Select or create the folder to store the joined file"
            Dim Result As DialogResult = dialog.ShowDialog
            If (Result = Windows.Forms.DialogResult.OK) Then
                TextBoxJoinFolder.Text = dialog.SelectedPath
            End If

        End If

    End Sub

    Private Sub ButtonJoinFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJoinFile.Click

        ' Joining starts only when the form is idle with a join file and an output folder chosen,
        ' and only after that folder exists or is created.
        If (ToolStripStatusLabelStatus.Text = "Idle" And Not String.IsNullOrEmpty(TextBoxJoinFileName.Text) And Not String.IsNullOrEmpty(TextBoxJoinFolder.Text)) Then

            If (CreateFolder(TextBoxJoinFolder.Text) = True) Then
                ButtonCancelJoin.Enabled = True
                ProgressBarJoin.Visible = True
                ProgressBarSplit.Visible = False
                Join()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the split cancel: requests cancellation and pumps messages until the join worker
    ''' stops, so JoinComplete runs inside the loop with m_Cancel True.
    ''' </summary>
    Private Sub ButtonCancelJoin_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonCancelJoin.Click

        ButtonCancelJoin.Enabled = False
        ToolStripStatusLabelMessage.Text = "Please wait for cancellation."
        TimerMessage.Start()
        BackgroundWorkerJoin.CancelAsync()
        m_Cancel = True
        Do While (BackgroundWorkerJoin.IsBusy)
            Application.DoEvents()
        Loop
        m_Cancel = False

    End Sub

    Private Sub TextBoxJoinFileName_DragDrop1(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxJoinFileName.DragDrop

        If Not e.Data.GetDataPresent(DataFormats.Text) Then

            e.Effect = DragDropEffects.None

            Dim data As String() = TryCast(e.Data.GetData(DataFormats.FileDrop), String())
            If data IsNot Nothing Then
                ' Takes the text after the last backslash and accepts the drop if ".w7esj" occurs
                ' anywhere in it.
                Dim filename As String = (data(0).Substring(data(0).LastIndexOf("\") + 1))
                If (filename.IndexOf(".w7esj") <> -1) Then
                    OnJoin(data(0))
                Else
                    ToolStripStatusLabelMessage.Text = "Not a splitted file"
                    TimerMessage.Start()
                End If

            End If

        End If

    End Sub

    Private Sub TextBoxJoinFileName_DragEnter1(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxJoinFileName.DragEnter

        e.Effect = DragDropEffects.Copy

    End Sub

    Private Sub opt_cd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_cd.CheckedChanged

        If opt_cd.Checked Then

            ' A preset piece size. Setting the text fires TextChanged, which recomputes the piece
            ' count; the box stays disabled until the custom option re-enables it.
            TextBoxNumberOfBytesAfterSplit.Text = "681574400"
            TextBoxNumberOfBytesAfterSplit.Enabled = False

        End If

    End Sub

    Private Sub opt_dvd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_dvd.CheckedChanged

        If (opt_dvd.Checked) Then

            ' This preset exceeds the Int32 range, which is one reason piece sizes are held as
            ' Long.
            TextBoxNumberOfBytesAfterSplit.Text = "4613734400"
            TextBoxNumberOfBytesAfterSplit.Enabled = False

        End If

    End Sub

    Private Sub opt_custom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_custom.CheckedChanged

        If (opt_custom.Checked) Then

            ' Re-enables the piece-size box so any digit-only value can be typed.
            TextBoxNumberOfBytesAfterSplit.Enabled = True

        End If

    End Sub

    Private Sub NumericUpDownNumberOfParts_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownNumberOfParts.ValueChanged

        ' Zero goes to the Else branch, which shows the whole file as a single piece.
        If Not (NumericUpDownNumberOfParts.Value = 0) Then

            m_NumberOfParts = Convert.ToInt32(NumericUpDownNumberOfParts.Value)
            If m_NumberOfParts = 0 Then
                m_NumberOfParts = 1
                NumericUpDownNumberOfParts.Value = 1
            End If
            ' The piece size is the division rounded up. For 1,000,001 bytes in 4 parts,
            ' 250,000.25 truncates to 250,000 and the remainder adds 1, giving 250,001.
            ' TextChanged then recounts ReturnNumberOfParts(1,000,001, 250,001) = 4.
            Dim d As Double = CType(m_FileSize / m_NumberOfParts, Double)
            m_PieceSize = Convert.ToInt64(Math.Truncate(d))
            If Not ((m_FileSize Mod m_NumberOfParts) = 0) Then
                m_PieceSize += 1
            End If

            TextBoxNumberOfBytesAfterSplit.Text = m_PieceSize.ToString
            LabelNumberOfBytesAfterSplit.Text = "(" & FormatBytes(m_PieceSize) & ")"

        Else

            TextBoxNumberOfBytesAfterSplit.Text = m_FileSize.ToString
            LabelNumberOfBytesAfterSplit.Text = "(" & FormatBytes(m_FileSize) & ")"

        End If

    End Sub


    Private Sub lbl_split_Click(sender As Object, e As EventArgs) Handles lbl_split.Click
        'split Tab
        GroupBox1.Visible = True
        ' Shows the split panel, hides the join panel and colours the selected label.
        GroupBox2.Visible = False
        lbl_split.ForeColor = Color.Fuchsia
        lbl_join.ForeColor = Color.Black
    End Sub

    Private Sub lbl_join_Click(sender As Object, e As EventArgs) Handles lbl_join.Click
        'join tab
        GroupBox1.Visible = False
        GroupBox2.Visible = True
        ' The join panel is moved onto the split panel's position, so both tabs occupy the same
        ' spot.
        GroupBox2.Location = GroupBox1.Location
        lbl_join.ForeColor = Color.Fuchsia
        lbl_split.ForeColor = Color.Black
    End Sub

    Private Sub lbl_split_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_split.MouseMove
        ' The label is underlined while the pointer is over it. MainForm_MouseMove removes the
        ' underline once the pointer is over the form itself.
        lbl_split.Font = New Font(lbl_split.Font, FontStyle.Underline)
    End Sub

    Private Sub lbl_join_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_join.MouseMove
        lbl_join.Font = New Font(lbl_join.Font, FontStyle.Underline)
    End Sub

    Private Sub MainForm_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        lbl_split.Font = New Font(lbl_split.Font, FontStyle.Regular)
        lbl_join.Font = New Font(lbl_join.Font, FontStyle.Regular)
    End Sub

    Private Sub GroupBox2_DragDrop(sender As Object, e As DragEventArgs) Handles GroupBox2.DragDrop
        'for join...dragdrop

        If Not e.Data.GetDataPresent(DataFormats.Text) Then

            ' The same checks as TextBoxJoinFileName_DragDrop1: only the first path is used, and
            ' only if its name contains ".w7esj".
            e.Effect = DragDropEffects.None

            Dim data As String() = TryCast(e.Data.GetData(DataFormats.FileDrop), String())
            If data IsNot Nothing Then
                Dim filename As String = (data(0).Substring(data(0).LastIndexOf("\") + 1))
                If (filename.IndexOf(".w7esj") <> -1) Then
                    OnJoin(data(0))
                Else
                    ToolStripStatusLabelMessage.Text = "Not a splitted file"
                    TimerMessage.Start()
                End If

            End If

        End If
    End Sub

    Private Sub GroupBox2_DragEnter(sender As Object, e As DragEventArgs) Handles GroupBox2.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub
End Class
