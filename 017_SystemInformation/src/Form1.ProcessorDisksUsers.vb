' Fills three list views on the form with processor, disk and user-account details read through
' WMI queries. The processor and disk lists use fixed row layouts, where each row is one property
' and each device found adds one subitem column across the rows. The user list is rebuilt from
' scratch as a block of rows per account. disk_drive_info calls clear_values on the disk list and
' fills rows 0 to 14, while cd_rom_info clears nothing and adds to rows 15 to 17 of the same list,
' so running cd_rom_info again without disk_drive_info first keeps adding CD-ROM columns.
Imports System.Management
Imports System.Drawing.Graphics
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub processor_info()
        clear_values(lst_about_processor)
        ' Rows 0 to 14 must already exist in the list. Each processor found appends one more
        ' column to every row; running this again first clears the old columns.
        Dim searcher1 As New ManagementObjectSearcher(New SelectQuery("Win32_processor"))
        For Each queryObj As ManagementObject In searcher1.Get
            ' Every row index here is tied to one WMI property, so the rows must be laid out in
            ' this order. Rows 0 to 14 must line up with the properties read below.
            lst_about_processor.Items(0).SubItems.Add(queryObj("name")).ToString 'processor name
            lst_about_processor.Items(1).SubItems.Add(queryObj("description")).ToString 'process desc
            lst_about_processor.Items(2).SubItems.Add(queryObj("architecture")).ToString 'architecture
            lst_about_processor.Items(3).SubItems.Add(queryObj("version")).ToString 'version
            lst_about_processor.Items(4).SubItems.Add(queryObj("numberofcores")).ToString 'number of cores
            lst_about_processor.Items(5).SubItems.Add(queryObj("numberoflogicalprocessors")).ToString 'no of logical processors
            ' Row 6 gets the literal text "Other" for every processor rather than a value read
            ' from WMI.
            lst_about_processor.Items(6).SubItems.Add("Other") 'processor type
            lst_about_processor.Items(7).SubItems.Add(queryObj("socketdesignation")).ToString 'socket designation
            lst_about_processor.Items(8).SubItems.Add(queryObj("ProcessorID")).ToString 'processor Id
            lst_about_processor.Items(9).SubItems.Add(queryObj("Manufacturer")).ToString 'manufacturer
            lst_about_processor.Items(10).SubItems.Add(queryObj("maxclockspeed")).ToString 'maxclock speed
            lst_about_processor.Items(11).SubItems.Add(queryObj("currentclockspeed")).ToString 'current clock speed
            lst_about_processor.Items(12).SubItems.Add(queryObj("extclock")).ToString 'extclock
            lst_about_processor.Items(13).SubItems.Add(queryObj("addresswidth")).ToString 'address width
            lst_about_processor.Items(14).SubItems.Add(queryObj("datawidth")).ToString 'data width
        Next
    End Sub
    ''' <summary>
    ''' Appends one column per CD-ROM drive to rows 15 to 17 of the disk list, which must already
    ''' exist. These columns sit after the disk-drive columns in the same rows.
    ''' </summary>
    Sub cd_rom_info()

        Dim searcher4 As New ManagementObjectSearcher(New SelectQuery("Win32_cdromdrive"))
        For Each queryObj As ManagementObject In searcher4.Get
            lst_about_disks.Items(15).SubItems.Add(queryObj("name").ToString) 'name
            lst_about_disks.Items(16).SubItems.Add(queryObj("manufacturer").ToString) 'manufacturer
            lst_about_disks.Items(17).SubItems.Add(queryObj("mediatype").ToString) 'mediatype
        Next
    End Sub
    Sub disk_drive_info()
        clear_values(lst_about_disks)
        Dim Size As String
        Dim searcher3 As New ManagementObjectSearcher(New SelectQuery("Win32_diskdrive"))
        For Each queryObj As ManagementObject In searcher3.Get
            ' The byte count is divided by 1073741824 (1024 cubed) and floored, so a disk
            ' reporting 500107862016 bytes gives 465.76, which is stored as "465". The result is
            ' kept as text in Size for row 7.
            Size = Math.Floor((queryObj("size") / 1073741824)) 'GB
            lst_about_disks.Items(0).SubItems.Add(queryObj("caption").ToString) 'caption
            lst_about_disks.Items(1).SubItems.Add(queryObj("manufacturer").ToString) 'manufacturer
            lst_about_disks.Items(2).SubItems.Add(queryObj("index").ToString) 'index
            lst_about_disks.Items(3).SubItems.Add(queryObj("mediatype").ToString) 'mediatype
            ' Convert.ToString turns a property that comes back as Nothing into an empty string. A
            ' disk that reports no value here still gets a cell, and later columns stay aligned
            ' with their disks.
            lst_about_disks.Items(4).SubItems.Add(Convert.ToString(queryObj("serialnumber"))) 'serialnumber
            lst_about_disks.Items(5).SubItems.Add(Convert.ToString(queryObj("signature"))) 'signature
            lst_about_disks.Items(6).SubItems.Add(Convert.ToString(queryObj("partitions"))) 'partitions
            lst_about_disks.Items(7).SubItems.Add(Size.ToString) 'size
            lst_about_disks.Items(8).SubItems.Add(Convert.ToString(queryObj("totalheads"))) 'total heads
            lst_about_disks.Items(9).SubItems.Add(Convert.ToString(queryObj("totaltracks"))) 'total tracks
            lst_about_disks.Items(10).SubItems.Add(Convert.ToString(queryObj("totalsectors"))) 'total sectors
            lst_about_disks.Items(11).SubItems.Add(Convert.ToString(queryObj("totalcylinders"))) 'total clinders
            lst_about_disks.Items(12).SubItems.Add(Convert.ToString(queryObj("bytespersector"))) 'bytes per sector
            lst_about_disks.Items(13).SubItems.Add(Convert.ToString(queryObj("sectorspertrack"))) ' secotors pertrack
            lst_about_disks.Items(14).SubItems.Add(Convert.ToString(queryObj("trackspercylinder"))) 'tracks per cylinder
        Next
    End Sub

    ''' <summary>
    ''' Unlike the other two lists, this list is cleared entirely and rebuilt. Each account adds a
    ''' name row, ten indented detail rows and one blank row, so twelve rows per account.
    ''' </summary>
    Sub user_info()
        lst_about_users.Items.Clear()
        ' Assigning the image list lets the ImageKey strings below resolve. Each key must name an
        ' image in ImageList1, or that row shows no icon.
        lst_about_users.SmallImageList = ImageList1
        Dim searcher2 As New ManagementObjectSearcher(New SelectQuery("Win32_useraccount"))
        For Each queryObj As ManagementObject In searcher2.Get
            With lst_about_users.Items.Add(queryObj("name"))
                .ImageKey = "ico_user.ico"
            End With

            ' The leading spaces indent the label under the account name row. The value goes into
            ' the second column.
            With lst_about_users.Items.Add("   Description")
                .SubItems.Add(queryObj("Description"))
                .ImageKey = "info.ico"
            End With
            With lst_about_users.Items.Add("   SID")
                .SubItems.Add(queryObj("SID"))
                .ImageKey = "info.ico"
            End With

            With lst_about_users.Items.Add("   Domain Name")
                .SubItems.Add(queryObj("Domain"))
                .ImageKey = "info.ico"
            End With

            ' From here on, rows get the question icon instead of the info icon. The text rows
            ' above use the info icon, and the status and yes/no rows below use the question icon.
            With lst_about_users.Items.Add("   Status")
                .SubItems.Add(queryObj("Status"))
                .ImageKey = "ico_question.ico"
            End With

            With lst_about_users.Items.Add("   Disabled")
                .SubItems.Add(queryObj("Disabled"))
                .ImageKey = "ico_question.ico"
            End With

            With lst_about_users.Items.Add("   Lock Out")
                .SubItems.Add(queryObj("LockOut"))
                .ImageKey = "ico_question.ico"
            End With

            With lst_about_users.Items.Add("   Local Account")
                .SubItems.Add(queryObj("LocalAccount"))
                .ImageKey = "ico_question.ico"
            End With

            With lst_about_users.Items.Add("   Password Changeable")
                .SubItems.Add(queryObj("PasswordChangeable"))
                .ImageKey = "ico_question.ico"
            End With

            With lst_about_users.Items.Add("   Password Expires")
                .SubItems.Add(queryObj("PasswordExpires"))
                .ImageKey = "ico_question.ico"
            End With

            With lst_about_users.Items.Add("   Password Required")
                .SubItems.Add(queryObj("PasswordRequired"))
                .ImageKey = "ico_question.ico"
            End With
            ' An empty row separates one account's block from the next.
            lst_about_users.Items.Add("")
        Next
    End Sub

End Class
