' Shows the drive letters A to Z in two checkable lists and a USB storage checkbox, and hands the
' choices to a class_lock_hide_disks instance. The lists stand for two Explorer policy values:
' drives whose access is blocked (NoViewOnDrive) and drives that are hidden (NoDrives). Each
' letter carries a bit value, from A=1 up to Z=33554432, held in two parallel value lists. Reading
' a policy splits the stored number into those bits and checks the matching letters; saving sums
' the bits of the checked letters. refresh_contents rebuilds all five lists in a fixed order on
' Load and Enter, and CreateInstance hands out one shared page.
Imports Microsoft.Win32

Public Class lock_hide_disks
    ''' <summary>
    ''' Carries out the registry reads, writes and deletes, the USB switch and the Explorer restart
    ''' that this page asks for.
    ''' </summary>
    Dim operations As New class_lock_hide_disks
    ''' <summary>
    ''' Scratch holder for the raw number read by get_locked_disksin_checked and
    ''' get_hidden_disks_in_checked. Each of them overwrites it, so it holds whichever policy was
    ''' read last.
    ''' </summary>
    Dim locked_disk_number As Double

    ' Shared instance of the page.
    Shared panelInstance As lock_hide_disks

    ''' <summary>
    ''' Bit value per letter: the letter at position n, with A at 0, gets 2^n, so A to Z span 1 to
    ''' 33554432 and all 26 together sum to 67108863. They are stored as Double, so they become text
    ''' such as "4" when added as list subitems, and Val parses them back.
    ''' </summary>
    Dim drive_a As Double = 1ui
    Dim drive_b As Double = 2ui
    Dim drive_c As Double = 4ui
    Dim drive_d As Double = 8ui
    Dim drive_e As Double = 16ui
    Dim drive_f As Double = 32ui
    Dim drive_g As Double = 64ui
    Dim drive_h As Double = 128ui
    Dim drive_i As Double = 256ui
    Dim drive_j As Double = 512ui
    Dim drive_k As Double = 1024ui
    Dim drive_l As Double = 2048ui
    Dim drive_m As Double = 4096ui
    Dim drive_n As Double = 8192ui
    Dim drive_o As Double = 16384ui
    Dim drive_p As Double = 32768ui
    Dim drive_q As Double = 65536ui
    Dim drive_r As Double = 131072ui
    Dim drive_s As Double = 262144ui
    Dim drive_t As Double = 524288ui
    Dim drive_u As Double = 1048576ui
    Dim drive_v As Double = 2097152ui
    Dim drive_w As Double = 4194304ui
    Dim drive_x As Double = 8388608ui
    Dim drive_y As Double = 16777216ui
    Dim drive_z As Double = 33554432ui

    ''' <summary>
    ''' Builds the page on the first call and returns that same instance on every later call.
    ''' </summary>
    Shared Function CreateInstance() As lock_hide_disks
        If panelInstance Is Nothing Then
            panelInstance = New lock_hide_disks()
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' Stretches the shared page to the host's width and height. It does nothing before
    ''' CreateInstance has run, so hosts resize after creating the page.
    ''' </summary>
    Shared Sub ResizePanel(ByVal hostControl As Control)
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    ''' <summary>
    ''' Adds one row per drive the machine reports, named by its root such as "C:\", with the volume
    ''' label as the second column. Reading the label throws for a drive that is not ready, such as
    ''' an empty reader, so the catch adds an empty label instead. Every row therefore has
    ''' SubItems(1), which filter_disks reads.
    ''' </summary>
    Sub get_disks()
        Dim i As Integer
        For i = 0 To My.Computer.FileSystem.Drives.Count - 1
            Dim item As New ListViewItem
            item.Text = My.Computer.FileSystem.Drives(i).ToString
            Try
                item.SubItems.Add(My.Computer.FileSystem.GetDriveInfo(item.Text).VolumeLabel.ToString)
            Catch
                item.SubItems.Add("")
            End Try

            lst_available_disks.Items.Add(item)


        Next

    End Sub

    ''' <summary>
    ''' Copies each present drive's volume label onto the matching letter row in both the lock list
    ''' and the hide list. Matching ignores case and surrounding spaces. Letters with no present
    ''' drive get no label column. Each call appends another subitem, so the letter lists must be
    ''' cleared and refilled before it runs again, as refresh_contents does.
    ''' </summary>
    Public Sub filter_disks()

        Dim item As New ListViewItem
        For Each item In lst_available_disks.Items()

            For Each item2 As ListViewItem In lst_drives_lock.Items()
                If LCase(Trim(item.Text)) = LCase(Trim(item2.Text)) Then
                    item2.SubItems.Add(item.SubItems(1).Text)
                End If
            Next
        Next

        For Each item In lst_available_disks.Items()

            For Each item2 As ListViewItem In lst_hide_drives.Items()
                If LCase(Trim(item.Text)) = LCase(Trim(item2.Text)) Then
                    item2.SubItems.Add(item.SubItems(1).Text)
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Fills the lock list with the 26 letter rows the user checks. The row text must equal the
    ''' value list's text, because set_locked_disks and get_locked_disksin_checked pair rows by that
    ''' text.
    ''' </summary>
    Sub insert_drive_letters()

        lst_drives_lock.Items.Add("A:\")
        lst_drives_lock.Items.Add("B:\")
        lst_drives_lock.Items.Add("C:\")
        lst_drives_lock.Items.Add("D:\")
        lst_drives_lock.Items.Add("E:\")
        lst_drives_lock.Items.Add("F:\")
        lst_drives_lock.Items.Add("G:\")
        lst_drives_lock.Items.Add("H:\")
        lst_drives_lock.Items.Add("I:\")
        lst_drives_lock.Items.Add("J:\")
        lst_drives_lock.Items.Add("K:\")
        lst_drives_lock.Items.Add("L:\")
        lst_drives_lock.Items.Add("M:\")
        lst_drives_lock.Items.Add("N:\")
        lst_drives_lock.Items.Add("O:\")
        lst_drives_lock.Items.Add("P:\")
        lst_drives_lock.Items.Add("Q:\")
        lst_drives_lock.Items.Add("R:\")
        lst_drives_lock.Items.Add("S:\")
        lst_drives_lock.Items.Add("T:\")
        lst_drives_lock.Items.Add("U:\")
        lst_drives_lock.Items.Add("V:\")
        lst_drives_lock.Items.Add("W:\")
        lst_drives_lock.Items.Add("X:\")
        lst_drives_lock.Items.Add("Y:\")
        lst_drives_lock.Items.Add("Z:\")

    End Sub

    ''' <summary>
    ''' Fills the hide list with the same 26 letter rows, paired by text with lst_disk_val_for_hide.
    ''' </summary>
    Sub insert_drive_letters_for_hidden()
        lst_hide_drives.Items.Add("A:\")
        lst_hide_drives.Items.Add("B:\")
        lst_hide_drives.Items.Add("C:\")
        lst_hide_drives.Items.Add("D:\")
        lst_hide_drives.Items.Add("E:\")
        lst_hide_drives.Items.Add("F:\")
        lst_hide_drives.Items.Add("G:\")
        lst_hide_drives.Items.Add("H:\")
        lst_hide_drives.Items.Add("I:\")
        lst_hide_drives.Items.Add("J:\")
        lst_hide_drives.Items.Add("K:\")
        lst_hide_drives.Items.Add("L:\")
        lst_hide_drives.Items.Add("M:\")
        lst_hide_drives.Items.Add("N:\")
        lst_hide_drives.Items.Add("O:\")
        lst_hide_drives.Items.Add("P:\")
        lst_hide_drives.Items.Add("Q:\")
        lst_hide_drives.Items.Add("R:\")
        lst_hide_drives.Items.Add("S:\")
        lst_hide_drives.Items.Add("T:\")
        lst_hide_drives.Items.Add("U:\")
        lst_hide_drives.Items.Add("V:\")
        lst_hide_drives.Items.Add("W:\")
        lst_hide_drives.Items.Add("X:\")
        lst_hide_drives.Items.Add("Y:\")
        lst_hide_drives.Items.Add("Z:\")
    End Sub

    ''' <summary>
    ''' Builds the letter-to-bit table used to encode and decode NoViewOnDrive. Items(0) to
    ''' Items(25) address the rows just added only when the list starts empty, so refresh_contents
    ''' clears it first.
    ''' </summary>
    Sub insert_drive_letters_in_values()
        lst_disk_and_values.Items.Add("A:\")
        lst_disk_and_values.Items(0).SubItems.Add(drive_a)
        lst_disk_and_values.Items.Add("B:\")
        lst_disk_and_values.Items(1).SubItems.Add(drive_b)
        lst_disk_and_values.Items.Add("C:\")
        lst_disk_and_values.Items(2).SubItems.Add(drive_c)
        lst_disk_and_values.Items.Add("D:\")
        lst_disk_and_values.Items(3).SubItems.Add(drive_d)
        lst_disk_and_values.Items.Add("E:\")
        lst_disk_and_values.Items(4).SubItems.Add(drive_e)
        lst_disk_and_values.Items.Add("F:\")
        lst_disk_and_values.Items(5).SubItems.Add(drive_f)
        lst_disk_and_values.Items.Add("G:\")
        lst_disk_and_values.Items(6).SubItems.Add(drive_g)
        lst_disk_and_values.Items.Add("H:\")
        lst_disk_and_values.Items(7).SubItems.Add(drive_h)
        lst_disk_and_values.Items.Add("I:\")
        lst_disk_and_values.Items(8).SubItems.Add(drive_i)
        lst_disk_and_values.Items.Add("J:\")
        lst_disk_and_values.Items(9).SubItems.Add(drive_j)
        lst_disk_and_values.Items.Add("K:\")
        lst_disk_and_values.Items(10).SubItems.Add(drive_k)
        lst_disk_and_values.Items.Add("L:\")
        lst_disk_and_values.Items(11).SubItems.Add(drive_l)
        lst_disk_and_values.Items.Add("M:\")
        lst_disk_and_values.Items(12).SubItems.Add(drive_m)
        lst_disk_and_values.Items.Add("N:\")
        lst_disk_and_values.Items(13).SubItems.Add(drive_n)
        lst_disk_and_values.Items.Add("O:\")
        lst_disk_and_values.Items(14).SubItems.Add(drive_o)
        lst_disk_and_values.Items.Add("P:\")
        lst_disk_and_values.Items(15).SubItems.Add(drive_p)
        lst_disk_and_values.Items.Add("Q:\")
        lst_disk_and_values.Items(16).SubItems.Add(drive_q)
        lst_disk_and_values.Items.Add("R:\")
        lst_disk_and_values.Items(17).SubItems.Add(drive_r)
        lst_disk_and_values.Items.Add("S:\")
        lst_disk_and_values.Items(18).SubItems.Add(drive_s)
        lst_disk_and_values.Items.Add("T:\")
        lst_disk_and_values.Items(19).SubItems.Add(drive_t)
        lst_disk_and_values.Items.Add("U:\")
        lst_disk_and_values.Items(20).SubItems.Add(drive_u)
        lst_disk_and_values.Items.Add("V:\")
        lst_disk_and_values.Items(21).SubItems.Add(drive_v)
        lst_disk_and_values.Items.Add("W:\")
        lst_disk_and_values.Items(22).SubItems.Add(drive_w)
        lst_disk_and_values.Items.Add("X:\")
        lst_disk_and_values.Items(23).SubItems.Add(drive_x)
        lst_disk_and_values.Items.Add("Y:\")
        lst_disk_and_values.Items(24).SubItems.Add(drive_y)
        lst_disk_and_values.Items.Add("Z:\")
        lst_disk_and_values.Items(25).SubItems.Add(drive_z)
    End Sub

    ''' <summary>
    ''' Builds the same letter-to-bit table for NoDrives, with the same need for an empty list
    ''' beforehand.
    ''' </summary>
    Sub insert_drive_letters_in_values_for_hide()
        lst_disk_val_for_hide.Items.Add("A:\")
        lst_disk_val_for_hide.Items(0).SubItems.Add(drive_a)
        lst_disk_val_for_hide.Items.Add("B:\")
        lst_disk_val_for_hide.Items(1).SubItems.Add(drive_b)
        lst_disk_val_for_hide.Items.Add("C:\")
        lst_disk_val_for_hide.Items(2).SubItems.Add(drive_c)
        lst_disk_val_for_hide.Items.Add("D:\")
        lst_disk_val_for_hide.Items(3).SubItems.Add(drive_d)
        lst_disk_val_for_hide.Items.Add("E:\")
        lst_disk_val_for_hide.Items(4).SubItems.Add(drive_e)
        lst_disk_val_for_hide.Items.Add("F:\")
        lst_disk_val_for_hide.Items(5).SubItems.Add(drive_f)
        lst_disk_val_for_hide.Items.Add("G:\")
        lst_disk_val_for_hide.Items(6).SubItems.Add(drive_g)
        lst_disk_val_for_hide.Items.Add("H:\")
        lst_disk_val_for_hide.Items(7).SubItems.Add(drive_h)
        lst_disk_val_for_hide.Items.Add("I:\")
        lst_disk_val_for_hide.Items(8).SubItems.Add(drive_i)
        lst_disk_val_for_hide.Items.Add("J:\")
        lst_disk_val_for_hide.Items(9).SubItems.Add(drive_j)
        lst_disk_val_for_hide.Items.Add("K:\")
        lst_disk_val_for_hide.Items(10).SubItems.Add(drive_k)
        lst_disk_val_for_hide.Items.Add("L:\")
        lst_disk_val_for_hide.Items(11).SubItems.Add(drive_l)
        lst_disk_val_for_hide.Items.Add("M:\")
        lst_disk_val_for_hide.Items(12).SubItems.Add(drive_m)
        lst_disk_val_for_hide.Items.Add("N:\")
        lst_disk_val_for_hide.Items(13).SubItems.Add(drive_n)
        lst_disk_val_for_hide.Items.Add("O:\")
        lst_disk_val_for_hide.Items(14).SubItems.Add(drive_o)
        lst_disk_val_for_hide.Items.Add("P:\")
        lst_disk_val_for_hide.Items(15).SubItems.Add(drive_p)
        lst_disk_val_for_hide.Items.Add("Q:\")
        lst_disk_val_for_hide.Items(16).SubItems.Add(drive_q)
        lst_disk_val_for_hide.Items.Add("R:\")
        lst_disk_val_for_hide.Items(17).SubItems.Add(drive_r)
        lst_disk_val_for_hide.Items.Add("S:\")
        lst_disk_val_for_hide.Items(18).SubItems.Add(drive_s)
        lst_disk_val_for_hide.Items.Add("T:\")
        lst_disk_val_for_hide.Items(19).SubItems.Add(drive_t)
        lst_disk_val_for_hide.Items.Add("U:\")
        lst_disk_val_for_hide.Items(20).SubItems.Add(drive_u)
        lst_disk_val_for_hide.Items.Add("V:\")
        lst_disk_val_for_hide.Items(21).SubItems.Add(drive_v)
        lst_disk_val_for_hide.Items.Add("W:\")
        lst_disk_val_for_hide.Items(22).SubItems.Add(drive_w)
        lst_disk_val_for_hide.Items.Add("X:\")
        lst_disk_val_for_hide.Items(23).SubItems.Add(drive_x)
        lst_disk_val_for_hide.Items.Add("Y:\")
        lst_disk_val_for_hide.Items(24).SubItems.Add(drive_y)
        lst_disk_val_for_hide.Items.Add("Z:\")
        lst_disk_val_for_hide.Items(25).SubItems.Add(drive_z)
    End Sub

    ''' <summary>
    ''' Reads NoViewOnDrive, checks each letter whose bit is set in it, first in lst_disk_and_values
    ''' and then in lst_drives_lock. It expects both lists freshly filled and unchecked.
    ''' </summary>
    Private Sub get_locked_disksin_checked()
        Try
            Dim sKeyPath As String = Nothing
            Dim sKeypath2 As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
            Dim regkey2 As RegistryKey = Registry.LocalMachine.OpenSubKey(sKeypath2)
            ' Registry value names are not case-sensitive, so the lowercased name still finds the
            ' value.
            locked_disk_number = operations.get_reg_value(Registry.LocalMachine, sKeypath2, Trim(LCase("NoViewOnDrive")))
            Dim added_value As Double
            Dim x As Double = locked_disk_number
            Dim Quotient As Double
            ' Each pass peels off the highest set bit. The branch picks the power p with p <= x <=
            ' 2p; Quotient is Int(x / p), Quotient * p is the bit checked, and x Mod p keeps the
            ' rest. Example 12 (C and D): p=8, Q=1, so 8 checks D:; then x=4 falls in 2..4, so
            ' p=2, Q=2, and 4 checks C:; x=0 ends the loop. When x is an exact power, the lower
            ' range wins and Q=2 gives the same bit.
            Do While (x <> 0)
                If x >= 1 And x <= 2 Then
                    added_value = 1
                ElseIf x >= 2 And x <= 4 Then
                    added_value = 2
                ElseIf x >= 4 And x <= 8 Then
                    added_value = 4
                ElseIf x >= 8 And x <= 16 Then
                    added_value = 8
                ElseIf x >= 16 And x <= 32 Then
                    added_value = 16
                ElseIf x >= 32 And x <= 64 Then
                    added_value = 32
                ElseIf x >= 64 And x <= 128 Then
                    added_value = 64
                ElseIf x >= 128 And x <= 256 Then
                    added_value = 128
                ElseIf x >= 256 And x <= 512 Then
                    added_value = 256
                ElseIf x >= 512 And x <= 1024 Then
                    added_value = 512
                ElseIf x >= 1024 And x <= 2048 Then
                    added_value = 1024
                ElseIf x >= 2048 And x <= 4096 Then
                    added_value = 2048
                ElseIf x >= 4096 And x <= 8192 Then
                    added_value = 4096
                ElseIf x >= 8192 And x <= 16384 Then
                    added_value = 8192
                ElseIf x >= 16384 And x <= 32768 Then
                    added_value = 16384
                ElseIf x >= 32768 And x <= 65536 Then
                    added_value = 32768
                ElseIf x >= 65536 And x <= 131072 Then
                    added_value = 65536
                ElseIf x >= 131072 And x <= 262144 Then
                    added_value = 131072
                ElseIf x >= 262144 And x <= 524288 Then
                    added_value = 262144
                ElseIf x >= 524288 And x <= 1048576 Then
                    added_value = 524288
                ElseIf x >= 1048576 And x <= 2097152 Then
                    added_value = 1048576
                ElseIf x >= 2097152 And x <= 4194304 Then
                    added_value = 2097152
                ElseIf x >= 4194304 And x <= 8388608 Then
                    added_value = 4194304
                ElseIf x >= 8388608 And x <= 16777216 Then
                    added_value = 8388608
                ElseIf x >= 16777216 And x <= 33554432 Then
                    added_value = 16777216
                ElseIf x >= 33554432 And x <= 67108864 Then
                    added_value = 33554432
                End If
                ' added_value is declared once before the loop and starts at 0. This exit fires
                ' when the first pass matches no range, such as a negative value or one above
                ' 67108864, and then nothing is checked.
                If added_value = 0 Then Exit Do
                Quotient = Int(x / added_value)
                Dim item3 As ListViewItem
                For Each item3 In lst_disk_and_values.Items()
                    ' The subitem text is converted to a number for this comparison, so the text
                    ' "4" equals the Double 4.
                    If Quotient * added_value = item3.SubItems(1).Text Then
                        item3.Checked = True
                    End If
                Next

                x = x Mod added_value

            Loop
            Dim item As ListViewItem
            ' Copies the decoded checks from the value list onto the lock list by letter text.
            ' This step only checks rows; it never unchecks any.
            For Each item In lst_drives_lock.Items()

                For Each item2 As ListViewItem In lst_disk_and_values.CheckedItems()
                    If LCase(Trim(item2.Text)) = LCase(Trim(item.Text)) Then

                        item.Checked = True
                    End If
                Next
            Next
        Catch ex As Exception
            ' Any exception stops decoding where it was and shows the marker text. Checks set
            ' before the exception stay.
            txterr.Text = "er"
        End Try
    End Sub

    ''' <summary>
    ''' Builds the NoViewOnDrive number by summing the bit of each value-list row whose letter is
    ''' checked in the lock list. For example, A and C checked give 1 + 4 = 5. Each letter appears
    ''' once in each list, so no bit is added twice and the sum equals the bitwise OR. With nothing
    ''' checked, 0 is still handed to operations.set_locked_disks.
    ''' </summary>
    Private Sub set_locked_disks()
        Dim disk_no As New Double
        Dim item As New ListViewItem
        For Each item2 As ListViewItem In lst_disk_and_values.Items()

            For Each item3 As ListViewItem In lst_drives_lock.CheckedItems()
                If LCase(Trim(item2.Text)) = LCase(Trim(item3.Text)) Then
                    disk_no = disk_no + Val(item2.SubItems(1).Text)
                End If
            Next
        Next

        operations.set_locked_disks(disk_no)
    End Sub


    ''' <summary>
    ''' Performs the same decode as get_locked_disksin_checked, but for NoDrives: it checks rows of
    ''' lst_disk_val_for_hide and then lst_hide_drives. It also overwrites locked_disk_number.
    ''' </summary>
    Private Sub get_hidden_disks_in_checked()
        Try
            Dim sKeyPath As String = Nothing
            Dim sKeypath2 As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
            Dim regkey2 As RegistryKey = Registry.LocalMachine.OpenSubKey(sKeypath2)
            locked_disk_number = operations.get_reg_value(Registry.LocalMachine, sKeypath2, Trim(LCase("NoDrives")))
            Dim added_value As Double
            Dim x As Double = locked_disk_number
            Dim Quotient As Double
            Do While (x <> 0)
                If x >= 1 And x <= 2 Then
                    added_value = 1
                ElseIf x >= 2 And x <= 4 Then
                    added_value = 2
                ElseIf x >= 4 And x <= 8 Then
                    added_value = 4
                ElseIf x >= 8 And x <= 16 Then
                    added_value = 8
                ElseIf x >= 16 And x <= 32 Then
                    added_value = 16
                ElseIf x >= 32 And x <= 64 Then
                    added_value = 32
                ElseIf x >= 64 And x <= 128 Then
                    added_value = 64
                ElseIf x >= 128 And x <= 256 Then
                    added_value = 128
                ElseIf x >= 256 And x <= 512 Then
                    added_value = 256
                ElseIf x >= 512 And x <= 1024 Then
                    added_value = 512
                ElseIf x >= 1024 And x <= 2048 Then
                    added_value = 1024
                ElseIf x >= 2048 And x <= 4096 Then
                    added_value = 2048
                ElseIf x >= 4096 And x <= 8192 Then
                    added_value = 4096
                ElseIf x >= 8192 And x <= 16384 Then
                    added_value = 8192
                ElseIf x >= 16384 And x <= 32768 Then
                    added_value = 16384
                ElseIf x >= 32768 And x <= 65536 Then
                    added_value = 32768
                ElseIf x >= 65536 And x <= 131072 Then
                    added_value = 65536
                ElseIf x >= 131072 And x <= 262144 Then
                    added_value = 131072
                ElseIf x >= 262144 And x <= 524288 Then
                    added_value = 262144
                ElseIf x >= 524288 And x <= 1048576 Then
                    added_value = 524288
                ElseIf x >= 1048576 And x <= 2097152 Then
                    added_value = 1048576
                ElseIf x >= 2097152 And x <= 4194304 Then
                    added_value = 2097152
                ElseIf x >= 4194304 And x <= 8388608 Then
                    added_value = 4194304
                ElseIf x >= 8388608 And x <= 16777216 Then
                    added_value = 8388608
                ElseIf x >= 16777216 And x <= 33554432 Then
                    added_value = 16777216
                ElseIf x >= 33554432 And x <= 67108864 Then
                    added_value = 33554432
                End If
                If added_value = 0 Then Exit Do
                Quotient = Int(x / added_value)
                Dim item3 As ListViewItem
                For Each item3 In lst_disk_val_for_hide.Items()
                    If Quotient * added_value = item3.SubItems(1).Text Then
                        item3.Checked = True
                    End If
                Next

                x = x Mod added_value

            Loop
            Dim item As ListViewItem
            For Each item In lst_hide_drives.Items()

                For Each item2 As ListViewItem In lst_disk_val_for_hide.CheckedItems()
                    If LCase(Trim(item2.Text)) = LCase(Trim(item.Text)) Then

                        item.Checked = True
                    End If
                Next
            Next
        Catch ex As Exception
            txterr.Text = "er"
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same encoding as set_locked_disks for the hide list. For example, Z alone gives
    ''' 33554432, and A with Z gives 33554433.
    ''' </summary>
    Private Sub set_hidden_disks()
        Dim disk_no As New Double
        Dim item As New ListViewItem
        For Each item2 As ListViewItem In lst_disk_val_for_hide.Items()

            For Each item3 As ListViewItem In lst_hide_drives.CheckedItems()
                If LCase(Trim(item2.Text)) = LCase(Trim(item3.Text)) Then
                    disk_no = disk_no + Val(item2.SubItems(1).Text)
                End If
            Next
        Next

        operations.set_hidden_disks(disk_no)
    End Sub


    ''' <summary>
    ''' Reads the Start value of the USBSTOR service. A value of 3, the on-demand start type, leaves
    ''' the box unchecked; any other number, such as 4 for disabled, checks it. This matches
    ''' but_add_app_Click, where checked means disable_usb. If the read throws, the box keeps its
    ''' previous state and the marker text is shown.
    ''' </summary>
    Sub get_usb_status()
        Try
            Dim sKeyPath As String = Nothing
            Dim sKeypath2 As String = "SYSTEM\CurrentControlSet\services\USBSTOR"
            Dim regkey2 As RegistryKey = Registry.LocalMachine.OpenSubKey(sKeypath2)
            Dim usb_status As Double
            usb_status = operations.get_reg_value(Registry.LocalMachine, sKeypath2, Trim(LCase("Start")))

            If usb_status = 3 Then
                chk_usb_functions.Checked = False

            Else
                chk_usb_functions.Checked = True
            End If
        Catch ex As Exception
            txterr.Text = "fd"

        End Try
    End Sub

    ''' <summary>
    ''' Saves all three settings from the current checks: the lock mask, then the hide mask, then
    ''' USB off or on, and restart_the_explorer comes last after all are handed over. The two
    ''' branches cover both checkbox states. The lists are not reloaded here; the next Enter or Load
    ''' rereads them.
    ''' </summary>
    Private Sub but_add_app_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_add_app.Click
        set_locked_disks()
        set_hidden_disks()
        If chk_usb_functions.Checked = True Then
            operations.disable_usb()
        ElseIf chk_usb_functions.Checked = False Then
            operations.enable_usb()
        End If
        operations.restart_the_explorer()
    End Sub

    ''' <summary>
    ''' Rebuilds the page in the order the steps depend on. All five lists are cleared first because
    ''' the value lists are filled by index and filter_disks appends columns. The letter and value
    ''' lists must exist before get_disks and filter_disks match against them. Decoding comes last
    ''' because it checks rows of both. Unsaved checks are discarded.
    ''' </summary>
    Sub refresh_contents()
        lst_available_disks.Items.Clear()
        lst_drives_lock.Items.Clear()
        lst_hide_drives.Items.Clear()
        lst_disk_and_values.Items.Clear()
        lst_disk_val_for_hide.Items.Clear()
        get_usb_status()
        insert_drive_letters()
        insert_drive_letters_for_hidden()
        insert_drive_letters_in_values()
        insert_drive_letters_in_values_for_hide()
        get_disks()
        filter_disks()
        get_locked_disksin_checked()
        get_hidden_disks_in_checked()
    End Sub

    Private Sub group_main_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter

        ' Rebuilds every list and check from the registry each time focus enters the group (the
        ' panel's only child; Mono raises the group's own Enter at every click inside it).
        ' Unsaved checks are lost.
        refresh_contents()
        lst_available_disks.Items.Clear()
        lst_drives_lock.Items.Clear()
        lst_hide_drives.Items.Clear()
        lst_disk_and_values.Items.Clear()
        lst_disk_val_for_hide.Items.Clear()
        get_usb_status()
        insert_drive_letters()
        insert_drive_letters_for_hidden()
        insert_drive_letters_in_values()
        insert_drive_letters_in_values_for_hide()
        get_disks()
        filter_disks()
        get_locked_disksin_checked()
        get_hidden_disks_in_checked()

    End Sub

    ''' <summary>
    ''' Unchecks every row of both letter lists, then asks operations to delete both drive policy
    ''' values under the local machine key. The USB setting is not touched.
    ''' </summary>
    Sub clear_fileds()
        Dim item As ListViewItem
        Dim item2 As ListViewItem
        For Each item In lst_drives_lock.Items()

            item.Checked = False
        Next

        For Each item2 In lst_hide_drives.Items()

            item2.Checked = False
        Next
        operations.delete_reg_values_local_machine("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrives")
        operations.delete_reg_values_local_machine("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoViewOnDrive")
    End Sub

    ''' <summary>
    ''' Fills the lists and checks from the registry when the page first loads.
    ''' </summary>
    Private Sub lock_hide_disks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        refresh_contents()


    End Sub


    ''' <summary>
    ''' Deletes both drive policies, then rebuilds the page so the lists show what is now stored
    ''' rather than just the cleared boxes. Explorer is restarted last, after the deletes.
    ''' </summary>
    Private Sub but_remove_app_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_remove_app.Click
        clear_fileds()
        refresh_contents()
        operations.restart_the_explorer()
    End Sub
End Class
