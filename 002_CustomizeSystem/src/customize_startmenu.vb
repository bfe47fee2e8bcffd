' Lets the user view and edit the per-user Explorer Advanced registry values that shape the Start
' menu: which links appear, the two item counts, the power button action, program search, small
' icons and new-app highlighting. On Load, a checked list, two numeric boxes, a combo and check
' boxes are filled, mostly from values cached in fields when the instance was built and partly
' from live reads. Apply turns the controls back into DWORD writes or deletes through one helper
' object, then calls that helper's explorer restart. Restore resets the controls, writes a fixed
' set of defaults, restarts, re-reads the cached fields and rebuilds the controls. The panel is
' handed out as one shared instance, so its fields and control state carry over from one showing
' to the next.
Imports Microsoft.Win32

Public Class customize_startmenu
    ''' <summary>
    ''' Every registry write and delete in this class, and each explorer restart, goes through this
    ''' one helper, while reads go straight through My.Computer.Registry using path.
    ''' </summary>
    Dim get_startmenu_values As New class_lock_hide_disks
    ''' <summary>
    ''' Full key name with the hive prefix, the form My.Computer.Registry.GetValue takes; the field
    ''' initializers, reload_values and get_small_icons all read through it.
    ''' </summary>
    Dim path As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    ''' <summary>
    ''' The same key without the hive: set_regvalue is given it together with Registry.CurrentUser,
    ''' and delete_reg_values gets it alone. This string and path must name the same key, or what is
    ''' written is not what is read back.
    ''' </summary>
    Dim paths As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    ''' <summary>
    ''' These fields are read when the instance is built, and again by Restore. Because CreateInstance reuses one
    ''' instance, later calls to get_added_items, get_pinned_items and get_pwr_action see these
    ''' snapshots, not what Apply has since written. A DWORD comes back as an Integer and
    ''' is stored as its decimal text. A missing value gives Nothing.
    ''' </summary>
    Dim Start_ShowHelp As String = My.Computer.Registry.GetValue(path, "Start_ShowHelp", Nothing)
    Dim Start_ShowMyGames As String = My.Computer.Registry.GetValue(path, "Start_ShowMyGames", Nothing)
    Dim Start_ShowMyMusic As String = My.Computer.Registry.GetValue(path, "Start_ShowMyMusic", Nothing)
    Dim Start_ShowMyPics As String = My.Computer.Registry.GetValue(path, "Start_ShowMyPics", Nothing)
    Dim Start_ShowNetConn As String = My.Computer.Registry.GetValue(path, "Start_ShowNetConn", Nothing)
    Dim Start_ShowNetPlaces As String = My.Computer.Registry.GetValue(path, "Start_ShowNetPlaces", Nothing)
    Dim Start_ShowPrinters As String = My.Computer.Registry.GetValue(path, "Start_ShowPrinters", Nothing)
    Dim Start_ShowRecentDocs As String = My.Computer.Registry.GetValue(path, "Start_ShowRecentDocs", Nothing)
    Dim Start_ShowRun As String = My.Computer.Registry.GetValue(path, "Start_ShowRun", Nothing)
    Dim Start_ShowSetProgramAccessAndDefaults As String = My.Computer.Registry.GetValue(path, "Start_ShowSetProgramAccessAndDefaults", Nothing)
    Dim Start_ShowUser As String = My.Computer.Registry.GetValue(path, "Start_ShowUser", Nothing)
    Dim StartMenuAdminTools As String = My.Computer.Registry.GetValue(path, "StartMenuAdminTools", Nothing)
    Dim StartMenuFavorites As String = My.Computer.Registry.GetValue(path, "StartMenuFavorites", Nothing)
    Dim StartMenuInit As String = My.Computer.Registry.GetValue(path, "StartMenuInit", Nothing)
    Dim Start_AdminToolsRoot As String = My.Computer.Registry.GetValue(path, "Start_AdminToolsRoot", Nothing)
    Dim Start_JumpListItems As String = My.Computer.Registry.GetValue(path, "Start_JumpListItems", Nothing)
    Dim Start_MinMFU As String = My.Computer.Registry.GetValue(path, "Start_MinMFU", Nothing)
    Dim Start_PowerButtonAction As String = My.Computer.Registry.GetValue(path, "Start_PowerButtonAction", Nothing)
    Dim Start_SearchFiles As String = My.Computer.Registry.GetValue(path, "Start_SearchFiles", Nothing)
    Dim Start_SearchPrograms As String = My.Computer.Registry.GetValue(path, "Start_SearchPrograms", Nothing)
    Dim Start_ShowControlPanel As String = My.Computer.Registry.GetValue(path, "Start_ShowControlPanel", Nothing)
    Dim Start_ShowMyComputer As String = My.Computer.Registry.GetValue(path, "Start_ShowMyComputer", Nothing)
    Dim Start_ShowMyDocs As String = My.Computer.Registry.GetValue(path, "Start_ShowMyDocs", Nothing)
    Dim Start_ShowDownloads As String = My.Computer.Registry.GetValue(path, "Start_ShowDownloads", Nothing)
    Dim Start_ShowHomegroup As String = My.Computer.Registry.GetValue(path, "Start_ShowHomegroup", Nothing)
    Dim Start_ShowVideos As String = My.Computer.Registry.GetValue(path, "Start_ShowVideos", Nothing)
    Dim Start_ShowRecordedTV As String = My.Computer.Registry.GetValue(path, "Start_ShowRecordedTV", Nothing)
    ''' <summary>
    ''' Only builds the designer controls; the field initializers above have already run, and the
    ''' controls are not filled until the Load event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The single instance that CreateInstance hands out; ResizePanel acts on it only once it
    ''' exists.
    ''' </summary>
    Private Shared panelInstance As customize_startmenu
    ''' <summary>
    ''' Creates the panel on the first call and returns the same object on every later call. As a
    ''' result, its cached registry fields and its control state persist between showings.
    ''' </summary>
    Public Shared Function CreateInstance() As customize_startmenu
        If panelInstance Is Nothing Then

            panelInstance = New customize_startmenu()
        End If


        Return panelInstance
    End Function

    ''' <summary>
    ''' Sizes the panel to the host's current width and height; before the first CreateInstance call
    ''' it does nothing. The host is only measured here, not made the panel's parent.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

#Region "get added items into listview"
    ''' <summary>
    ''' Appends the 20 rows in a fixed order and sets each check mark from its cached field,
    ''' addressing rows by index 0 to 19, so the list must be empty when this runs. The row texts
    ''' are also what save_startmenu_settings matches on, so renaming a row here means renaming it
    ''' there too. Example: Start_ShowMyDocs holding "0" makes row 1 unchecked and grey; "1" makes
    ''' it checked.
    ''' </summary>
    Sub get_added_items()
        lst_pinned_items.Items.Add("Add UserName")
        ' This compares a String field with a number, so the text is converted to a number. An
        ' absent value (Nothing) counts as 0, so the row shows unchecked and grey, except for the
        ' rows and search box that Restore sets to shown, which then show checked. Non-numeric
        ' text throws. The exception is swallowed by the Load handler, so the remaining rows are
        ' never added.
        If Start_ShowUser IsNot Nothing AndAlso Start_ShowUser = 0 Then
            lst_pinned_items.Items.Item(0).Checked = False
            lst_pinned_items.Items.Item(0).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(0).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Documents")
        ' In the guarded form used by most rows, a missing value fails the IsNot Nothing test and
        ' lands in Else, so the row shows checked.
        If Start_ShowMyDocs IsNot Nothing AndAlso Start_ShowMyDocs = 0 Then
            lst_pinned_items.Items.Item(1).Checked = False
            lst_pinned_items.Items.Item(1).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(1).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Pictures")
        If Start_ShowMyPics IsNot Nothing AndAlso Start_ShowMyPics = 0 Then
            lst_pinned_items.Items.Item(2).Checked = False
            lst_pinned_items.Items.Item(2).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(2).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Music")
        If Start_ShowMyMusic IsNot Nothing AndAlso Start_ShowMyMusic = 0 Then
            lst_pinned_items.Items.Item(3).Checked = False
            lst_pinned_items.Items.Item(3).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(3).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Games")
        If Start_ShowMyGames IsNot Nothing AndAlso Start_ShowMyGames = 0 Then
            lst_pinned_items.Items.Item(4).Checked = False
            lst_pinned_items.Items.Item(4).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(4).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Favourites")
        ' This comparison has no IsNot Nothing guard, so a missing StartMenuFavorites takes the
        ' unchecked branch, where a guarded row would take the checked one.
        If StartMenuFavorites = 0 Then
            lst_pinned_items.Items.Item(5).Checked = False
            lst_pinned_items.Items.Item(5).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(5).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Recent Items")
        If Start_ShowRecentDocs IsNot Nothing AndAlso Start_ShowRecentDocs = 0 Then
            lst_pinned_items.Items.Item(6).Checked = False
            lst_pinned_items.Items.Item(6).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(6).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Computer")
        If Start_ShowMyComputer IsNot Nothing AndAlso Start_ShowMyComputer = 0 Then
            lst_pinned_items.Items.Item(7).Checked = False
            lst_pinned_items.Items.Item(7).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(7).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Network")
        If Start_ShowNetPlaces IsNot Nothing AndAlso Start_ShowNetPlaces = 0 Then
            lst_pinned_items.Items.Item(8).Checked = False
            lst_pinned_items.Items.Item(8).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(8).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Connect To")
        If Start_ShowNetConn IsNot Nothing AndAlso Start_ShowNetConn = 0 Then
            lst_pinned_items.Items.Item(9).Checked = False
            lst_pinned_items.Items.Item(9).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(9).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Control Panel")
        If Start_ShowControlPanel IsNot Nothing AndAlso Start_ShowControlPanel = 0 Then
            lst_pinned_items.Items.Item(10).Checked = False
            lst_pinned_items.Items.Item(10).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(10).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Devices and Printers")
        If Start_ShowPrinters = 0 Then
            lst_pinned_items.Items.Item(11).Checked = False
            lst_pinned_items.Items.Item(11).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(11).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Default Programs")
        If Start_ShowSetProgramAccessAndDefaults IsNot Nothing AndAlso Start_ShowSetProgramAccessAndDefaults = 0 Then
            lst_pinned_items.Items.Item(12).Checked = False
            lst_pinned_items.Items.Item(12).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(12).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Admin Tools")
        If Start_AdminToolsRoot = 0 Then
            lst_pinned_items.Items.Item(13).Checked = False
            lst_pinned_items.Items.Item(13).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(13).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Help")
        If Start_ShowHelp IsNot Nothing AndAlso Start_ShowHelp = 0 Then
            lst_pinned_items.Items.Item(14).Checked = False
            lst_pinned_items.Items.Item(14).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(14).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Run")
        ' Rows 15 to 19 (Run, Downloads, Videos, Homegroup, Recorded TV) are all compared without
        ' a Nothing guard, and set_startmenu_reset_items writes none of them.
        If Start_ShowRun = 0 Then
            lst_pinned_items.Items.Item(15).Checked = False
            lst_pinned_items.Items.Item(15).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(15).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Downloads")
        If Start_ShowDownloads = 0 Then
            lst_pinned_items.Items.Item(16).Checked = False
            lst_pinned_items.Items.Item(16).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(16).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Videos")
        If Start_ShowVideos = 0 Then
            lst_pinned_items.Items.Item(17).Checked = False
            lst_pinned_items.Items.Item(17).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(17).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Homegroup")
        If Start_ShowHomegroup = 0 Then
            lst_pinned_items.Items.Item(18).Checked = False
            lst_pinned_items.Items.Item(18).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(18).Checked = True
        End If
        lst_pinned_items.Items.Add("Add Recorded TV")
        If Start_ShowRecordedTV = 0 Then
            lst_pinned_items.Items.Item(19).Checked = False
            lst_pinned_items.Items.Item(19).ForeColor = System.Drawing.Color.Gray
        Else
            lst_pinned_items.Items.Item(19).Checked = True
        End If
        ' The search box follows the cached Start_SearchPrograms field, not a live read; only a
        ' stored 0 clears it, matching the 0 set_search_options writes for unchecked.
        If Start_SearchPrograms IsNot Nothing AndAlso Start_SearchPrograms = 0 Then
            chk_search.Checked = False
        Else
            chk_search.Checked = True
        End If
    End Sub
#End Region

#Region "get prev setting for minmfu"
    ''' <summary>
    ''' Copies the two cached counts into the numeric boxes, converting the String to the Decimal
    ''' Value, so "10" becomes 10 and a missing value becomes 0. A number outside a box's Minimum to
    ''' Maximum range throws; under Load that exception skips get_pwr_action and get_small_icons.
    ''' </summary>
    Sub get_pinned_items()
        noof_recent_docs.Value = Start_MinMFU
        noof_pinned.Value = Start_JumpListItems
    End Sub
#End Region

#Region "set setting for minmfu"
    ''' <summary>
    ''' noof_recent_docs goes to Start_MinMFU and noof_pinned to Start_JumpListItems, the same
    ''' pairing get_pinned_items reads. The boxes' own limits are the only bound on what is written.
    ''' </summary>
    Sub set_pinned_items()
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_MinMFU", noof_recent_docs.Value, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_JumpListItems", noof_pinned.Value, Microsoft.Win32.RegistryValueKind.DWord)
    End Sub
#End Region

#Region "get prev setting for small icons and highlight"
    ''' <summary>
    ''' These two values are read live, not from cached fields. A box is only switched on when its
    ''' value is "0"; any other value, or a missing one, leaves the box as it already was. On the
    ''' shared instance, that state may come from an earlier showing. Restore clears both boxes
    ''' first, through reset_items.
    ''' </summary>
    Sub get_small_icons()
        Dim Start_LargeMFUIcons As String
        Try
            Start_LargeMFUIcons = My.Computer.Registry.GetValue(path, "Start_LargeMFUIcons", Nothing)
            ' A DWORD 0 assigned to this String becomes "0", so the text compare matches the 0
            ' that set_small_icons_and_highlight writes when the box is checked.
            If Start_LargeMFUIcons = "0" Then
                chk_small_icons.Checked = True
            End If
        Catch ex As Exception
            ' A failed read forces the box off rather than leaving its earlier state.
            chk_small_icons.Checked = False
        End Try

        Dim Start_NotifyNewApps As String
        Try
            Start_NotifyNewApps = My.Computer.Registry.GetValue(path, "Start_NotifyNewApps", Nothing)
            If Start_NotifyNewApps = "0" Then
                chk_highlight.Checked = True
            End If
        Catch ex As Exception
            chk_highlight.Checked = False
        End Try
    End Sub
#End Region

#Region "apply small icons and highlight"
    ''' <summary>
    ''' Checked writes the value as 0; unchecked deletes the value instead of writing another
    ''' number. That absence is what get_small_icons reads as unchecked. The two settings are
    ''' handled independently in the same way.
    ''' </summary>
    Sub set_small_icons_and_highlight()
        If chk_small_icons.Checked Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_LargeMFUIcons", "0", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            get_startmenu_values.delete_reg_values(paths, "Start_LargeMFUIcons")
        End If
        If chk_highlight.Checked Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_NotifyNewApps", "0", Microsoft.Win32.RegistryValueKind.DWord)
        Else
            get_startmenu_values.delete_reg_values(paths, "Start_NotifyNewApps")
        End If
    End Sub
#End Region

#Region "save start menu items"
    ''' <summary>
    ''' Walks every row and writes a DWORD for it, 1 when checked and 0 when not, so after Apply
    ''' each matched value exists even if it was missing before. The value name is chosen by
    ''' matching the row text exactly against the strings set in get_added_items. A row whose text
    ''' matches no branch writes nothing. Example: an unchecked "Add Run" row writes Start_ShowRun =
    ''' 0.
    ''' </summary>
    Private Sub save_startmenu_settings()
        For Each item As ListViewItem In lst_pinned_items.Items
            If item.Checked Then
                Dim buff As String = item.Text
                If buff = "Add UserName" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowUser", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Documents" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyDocs", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Pictures" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyPics", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Music" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyMusic", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Games" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyGames", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Favourites" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "StartMenuFavorites", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Recent Items" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowRecentDocs", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Computer" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyComputer", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Network" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowNetPlaces", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Connect To" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowNetConn", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Control Panel" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowControlPanel", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Devices and Printers" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowPrinters", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Default Programs" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowSetProgramAccessAndDefaults", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Admin Tools" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_AdminToolsRoot", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Help" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowHelp", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Run" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowRun", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Downloads" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowDownloads", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Videos" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowVideos", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Homegroup" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowHomegroup", 1, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Recorded TV" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowRecordedTV", 1, Microsoft.Win32.RegistryValueKind.DWord)
                End If
            Else
                ' Mirrors the checked branch name for name, only writing 0 instead of 1; a value
                ' added to one branch needs the same line in the other.
                Dim buff As String = item.Text
                If buff = "Add UserName" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowUser", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Documents" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyDocs", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Pictures" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyPics", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Music" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyMusic", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Games" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyGames", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Favourites" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "StartMenuFavorites", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Recent Items" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowRecentDocs", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Computer" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyComputer", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Network" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowNetPlaces", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Connect To" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowNetConn", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Control Panel" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowControlPanel", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Devices and Printers" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowPrinters", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Default Programs" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowSetProgramAccessAndDefaults", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Admin Tools" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_AdminToolsRoot", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Help" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowHelp", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Run" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowRun", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Downloads" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowDownloads", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Videos" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowVideos", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Homegroup" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowHomegroup", 0, Microsoft.Win32.RegistryValueKind.DWord)
                ElseIf buff = "Add Recorded TV" Then
                    get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowRecordedTV", 0, Microsoft.Win32.RegistryValueKind.DWord)
                End If
            End If
        Next
    End Sub
#End Region

#Region "get prev setting for pwr action"
    ''' <summary>
    ''' Picks a combo index for the cached action value, converting the String to a number for each
    ''' Case comparison. Together with set_pwr_action, this assumes the combo lists
    ''' Shutdown(default), Sleep, Restart, Lock, Logoff, Switch User at indexes 0 to 5. Example: 512
    ''' selects index 3, and set_pwr_action writes "Lock" back as 512. A missing value converts to
    ''' 0, matches no Case, and leaves the selection unchanged.
    ''' </summary>
    Sub get_pwr_action()
        Select Case Start_PowerButtonAction
            Case 1
                combo_pwr_action.SelectedIndex = 4
            Case 2
                combo_pwr_action.SelectedIndex = 0
            Case 4
                combo_pwr_action.SelectedIndex = 2
            Case 256
                combo_pwr_action.SelectedIndex = 5
            Case 512
                combo_pwr_action.SelectedIndex = 3
            Case 2097168
                combo_pwr_action.SelectedIndex = 1
        End Select
    End Sub
#End Region

#Region "set prev setting for pwr action"
    Sub set_pwr_action()
        ' The choice is made by the selected item's text, not its index, so these strings must
        ' match the combo's items exactly. With no selection, or any other text, no branch runs
        ' and the stored action stays as it was.
        Dim trail = combo_pwr_action.SelectedItem
        If trail = "Shutdown(default)" Then
            ' The six numbers written below are the same six that get_pwr_action maps back to
            ' indexes; 2 here corresponds to index 0.
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_PowerButtonAction", 2, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf trail = "Sleep" Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_PowerButtonAction", 2097168, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf trail = "Restart" Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_PowerButtonAction", 4, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf trail = "Lock" Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_PowerButtonAction", 512, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf trail = "Logoff" Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_PowerButtonAction", 1, Microsoft.Win32.RegistryValueKind.DWord)
        ElseIf trail = "Switch User" Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_PowerButtonAction", 256, Microsoft.Win32.RegistryValueKind.DWord)
        End If
    End Sub
#End Region

#Region "set search options"
    ''' <summary>
    ''' Always writes an explicit 1 or 0, unlike the small-icon settings, which delete their value
    ''' when off.
    ''' </summary>
    Sub set_search_options()
        If chk_search.Checked Then
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_SearchPrograms", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_SearchPrograms", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
    End Sub
#End Region

#Region "reset items"
    ''' <summary>
    ''' Resets only the controls, to the same defaults other_reset_items writes: search on, both
    ''' counts at 10, power action index 0 (written as 2), and small icons and highlighting off.
    ''' Nothing is written to the registry here.
    ''' </summary>
    Sub reset_items()
        chk_highlight.Checked = False
        chk_search.Checked = True
        chk_small_icons.Checked = False
        noof_pinned.Value = 10
        noof_recent_docs.Value = 10
        combo_pwr_action.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' The registry side of reset_items' defaults. Deleting the two icon values, rather than
    ''' writing a number, is what get_small_icons later reads as unchecked. Writing 2 for the power
    ''' action matches combo index 0.
    ''' </summary>
    Sub other_reset_items()
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_PowerButtonAction", 2, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.delete_reg_values(paths, "Start_LargeMFUIcons")
        get_startmenu_values.delete_reg_values(paths, "Start_NotifyNewApps")
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_SearchPrograms", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_MinMFU", "10", Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_JumpListItems", "10", Microsoft.Win32.RegistryValueKind.DWord)

    End Sub

    ''' <summary>
    ''' Sets twelve of the twenty list values to 1. The values for Favourites, Devices and Printers,
    ''' Admin Tools, Run, Downloads, Videos, Homegroup and Recorded TV are not touched. After
    ''' Restore, those rows still reflect whatever the registry already held.
    ''' </summary>
    Sub set_startmenu_reset_items()
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowUser", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyDocs", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyPics", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyMusic", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyGames", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowRecentDocs", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowMyComputer", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowNetPlaces", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowNetConn", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowControlPanel", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowSetProgramAccessAndDefaults", 1, Microsoft.Win32.RegistryValueKind.DWord)
        get_startmenu_values.set_regvalue(Registry.CurrentUser, paths, "Start_ShowHelp", 1, Microsoft.Win32.RegistryValueKind.DWord)

    End Sub
#End Region

    ''' <summary>
    ''' Clearing first keeps get_added_items' fixed row indexes valid when the panel loads again.
    ''' All four steps share one Try, so an exception in any step skips the later ones with no
    ''' message, leaving the panel partly filled.
    ''' </summary>
    Private Sub customize_startmenu_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lst_pinned_items.Items.Clear()
            get_added_items()
            get_pinned_items()
            get_pwr_action()
            get_small_icons()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the list rows, the two counts, the power action, search, then the two icon settings,
    ''' all from the current controls. The explorer restart comes last, after every write. The
    ''' cached fields are not re-read here.
    ''' </summary>
    Private Sub ButtonApply_Click(sender As Object, e As EventArgs) Handles ButtonApply.Click
        save_startmenu_settings()
        set_pinned_items()
        set_pwr_action()
        set_search_options()
        set_small_icons_and_highlight()
        ' Called once, after the last registry write, so the restart sees every value this click
        ' wrote.
        get_startmenu_values.restart_the_explorer()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' This button is labelled Restore. The UI reset runs first, then the registry writes, then the
    ''' restart. The fields are read again before the list is rebuilt, so its rows show the values
    ''' just written. The check boxes are read live
    ''' in get_small_icons.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        reset_items()
        set_startmenu_reset_items()
        other_reset_items()
        get_startmenu_values.restart_the_explorer()
        ' The re-read has to come before the four get_ calls below, because three of them read
        ' only the cached fields. Without it, the rebuilt controls would show the values from
        ' before Restore.
        reload_values()
        lst_pinned_items.Items.Clear()
        get_added_items()
        get_pinned_items()
        get_pwr_action()
        ' other_reset_items has just deleted both icon values, so neither read gives "0" and both
        ' boxes stay unchecked, as reset_items left them.
        get_small_icons()
    End Sub

    ''' <summary>
    ''' Refreshes the cached fields with the same key, names and missing-value default as their
    ''' initializers. A field added to the initializers and read by the get_ methods also needs a
    ''' line here, or Restore will show its old value.
    ''' </summary>
    Private Sub reload_values()
        Start_ShowHelp = My.Computer.Registry.GetValue(path, "Start_ShowHelp", Nothing)
        Start_ShowMyGames = My.Computer.Registry.GetValue(path, "Start_ShowMyGames", Nothing)
        Start_ShowMyMusic = My.Computer.Registry.GetValue(path, "Start_ShowMyMusic", Nothing)
        Start_ShowMyPics = My.Computer.Registry.GetValue(path, "Start_ShowMyPics", Nothing)
        Start_ShowNetConn = My.Computer.Registry.GetValue(path, "Start_ShowNetConn", Nothing)
        Start_ShowNetPlaces = My.Computer.Registry.GetValue(path, "Start_ShowNetPlaces", Nothing)
        Start_ShowPrinters = My.Computer.Registry.GetValue(path, "Start_ShowPrinters", Nothing)
        Start_ShowRecentDocs = My.Computer.Registry.GetValue(path, "Start_ShowRecentDocs", Nothing)
        Start_ShowRun = My.Computer.Registry.GetValue(path, "Start_ShowRun", Nothing)
        Start_ShowSetProgramAccessAndDefaults = My.Computer.Registry.GetValue(path, "Start_ShowSetProgramAccessAndDefaults", Nothing)
        Start_ShowUser = My.Computer.Registry.GetValue(path, "Start_ShowUser", Nothing)
        StartMenuFavorites = My.Computer.Registry.GetValue(path, "StartMenuFavorites", Nothing)
        Start_AdminToolsRoot = My.Computer.Registry.GetValue(path, "Start_AdminToolsRoot", Nothing)
        Start_JumpListItems = My.Computer.Registry.GetValue(path, "Start_JumpListItems", Nothing)
        Start_MinMFU = My.Computer.Registry.GetValue(path, "Start_MinMFU", Nothing)
        Start_PowerButtonAction = My.Computer.Registry.GetValue(path, "Start_PowerButtonAction", Nothing)
        Start_SearchPrograms = My.Computer.Registry.GetValue(path, "Start_SearchPrograms", Nothing)
        Start_ShowControlPanel = My.Computer.Registry.GetValue(path, "Start_ShowControlPanel", Nothing)
        Start_ShowMyComputer = My.Computer.Registry.GetValue(path, "Start_ShowMyComputer", Nothing)
        Start_ShowMyDocs = My.Computer.Registry.GetValue(path, "Start_ShowMyDocs", Nothing)
        Start_ShowDownloads = My.Computer.Registry.GetValue(path, "Start_ShowDownloads", Nothing)
        Start_ShowHomegroup = My.Computer.Registry.GetValue(path, "Start_ShowHomegroup", Nothing)
        Start_ShowVideos = My.Computer.Registry.GetValue(path, "Start_ShowVideos", Nothing)
        Start_ShowRecordedTV = My.Computer.Registry.GetValue(path, "Start_ShowRecordedTV", Nothing)
    End Sub

    ''' <summary>
    ''' Saves only the search check box and then restarts explorer; the list, counts, power action
    ''' and icon settings are left unwritten.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        set_search_options()
        get_startmenu_values.restart_the_explorer()
    End Sub
End Class
