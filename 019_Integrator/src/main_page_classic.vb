''' <summary>
''' Acts as a single shared panel page whose buttons each start a separate helper executable
''' expected to sit in the application's own folder. A host gets the page through CreateInstance,
''' which builds one instance on first use and returns that same one later, and calls ResizePanel to
''' fit it to a containing control; both work through the one shared field. Every click handler
''' follows one pattern: join the application directory with a fixed executable name, start it with
''' Shell in a normal focused window, and turn any exception into a critical message box. The page
''' keeps no other state, so the launchers can be clicked in any order and as often as wanted.
''' </summary>
Public Class main_page_classic


    ''' <summary>
    ''' Shared by all callers; it stays Nothing until the first CreateInstance call and then keeps
    ''' that first instance, because nothing in this class resets it.
    ''' </summary>
    Private Shared panelInstance As main_page_classic

    ''' <summary>
    ''' The first call constructs the page and every later call returns the same object, so a host
    ''' that places it in several containers is moving one control rather than making copies.
    ''' </summary>
    Public Shared Function CreateInstance() As main_page_classic

        If panelInstance Is Nothing Then
            panelInstance = New main_page_classic
        End If
        Return panelInstance

    End Function

    ''' <summary>
    ''' Copies the host control's Width and Height onto the shared page; for example, an 800 by 600
    ''' host gives an 800 by 600 page.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)

        ' Before CreateInstance has run there is no page to resize, so the call does nothing
        ' instead of failing.
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If


    End Sub

    Private Sub main_page_classic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A transparent background lets the parent container's background show through behind the
        ' buttons.
        Me.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Every launcher below uses this shape: the executable is looked up only in the folder the
    ''' application runs from. For example, if that folder is named Tools, the path becomes Tools
    ''' joined with the executable name.
    ''' </summary>
    Private Sub free_ram_Click(sender As Object, e As EventArgs) Handles free_ram.Click
        Try
            ' Shell starts the process and returns at once without waiting for it to exit, so the
            ' page stays responsive while the helper runs. NormalFocus gives the new window focus.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FreeRAMMemory.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' Any exception from Shell ends up here and shows this same message, not only a
            ' missing file. The handler then returns normally, so the page keeps working.
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' This handler follows the same pattern as the one above and differs only in the executable
    ''' name. Renaming a helper means editing just the string on the Shell line.
    ''' </summary>
    Private Sub process_Click(sender As Object, e As EventArgs) Handles process.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ProcessOptimizer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub services_Click(sender As Object, e As EventArgs) Handles services.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ServiceOptimizer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub cmode_Click(sender As Object, e As EventArgs) Handles cmode.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "CompatibilityModeCleaner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Launching does not check whether the helper is already running. Clicking twice starts two
    ''' processes if the helper allows it.
    ''' </summary>
    Private Sub uninstaller_Click(sender As Object, e As EventArgs) Handles uninstaller.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ProgramUninstaller.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub startup_Click(sender As Object, e As EventArgs) Handles startup.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "StartupPlanner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub dust_files_Click(sender As Object, e As EventArgs) Handles dust_files.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "DustFileCleaner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub shredder_Click(sender As Object, e As EventArgs) Handles shredder.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FileShredder.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub file_splitter_Click(sender As Object, e As EventArgs) Handles file_splitter.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FileSplitterandJoiner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub file_renamer_Click(sender As Object, e As EventArgs) Handles file_renamer.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "BatchFileRenamer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub system_security_Click(sender As Object, e As EventArgs) Handles system_security.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "SystemSecurity.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Like every handler, this one passes no arguments to the helper. Any options must be chosen
    ''' inside the launched program.
    ''' </summary>
    Private Sub file_encryption_Click(sender As Object, e As EventArgs) Handles file_encryption.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FileEncryption.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub one_click_explorer_Click(sender As Object, e As EventArgs) Handles one_click_explorer.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "OneClickExplorer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub context_menu_Click(sender As Object, e As EventArgs) Handles context_menu.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ContextMenuProducer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub run_shortcut_Click(sender As Object, e As EventArgs) Handles run_shortcut.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "RunShortcutCreator.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub system_customize_Click(sender As Object, e As EventArgs) Handles system_customize.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "CustomizeSystem.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub system_info_Click(sender As Object, e As EventArgs) Handles system_info.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "SystemInformation.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub win_utilities_Click(sender As Object, e As EventArgs) Handles win_utilities.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "WindowsUtilities.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar buttons keep their designer names but use the identical launch-and-catch pattern.
    ''' The executable name on the Shell line is the only thing tying the button to its helper.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ShortcutsFixer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "PrivacyWasher.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' This is the last launcher and follows the same path-join, Shell, and message-box steps as
    ''' every button above it.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "TamilDictionary.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

End Class
