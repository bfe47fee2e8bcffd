' Shows and edits the Windows registered owner, organization, version, build number and setup user
' name and company, plus the OEM support information and logo, all read from and written to the
' registry. The Load handler fills the text boxes through get_user_info and get_oem_info, each
' value guarded by its own Try. Apply writes the boxes back through save_oem_info and
' save_user_os_info and then calls restart_the_explorer. Save instead blanks the OEM boxes and
' writes those empty strings. One shared class_lock_hide_disks instance does every registry read
' and write.
Imports Microsoft.Win32
Public Class Oem_info_customize
    ''' <summary>
    ''' All registry reads and writes in this panel go through this single helper instance.
    ''' </summary>
    Dim get_reg_values As New class_lock_hide_disks
    ''' <summary>
    ''' Relative path, always used with Registry.LocalMachine for the six OEM values.
    ''' </summary>
    Dim oem_path As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation"
    'Define a private static variable of the class type
    Private Shared panelInstance As Oem_info_customize

    Public Sub New()
        InitializeComponent()    ' Initialize the control.

    End Sub

    ''' <summary>
    ''' Only the instance created here is stored in panelInstance. Objects built directly with New
    ''' are not tracked by ResizePanel.
    ''' </summary>
    Public Shared Function CreateInstance() As Oem_info_customize
        ' Return a new or existing instance of this panel class.
        If panelInstance Is Nothing Then
            panelInstance = New Oem_info_customize()
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' Does nothing until CreateInstance has run. After that it sizes the stored panel to the
    ''' host's full client size.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If Not panelInstance Is Nothing Then
            panelInstance.Size = New System.Drawing.Size(hostControl.Width, _
                hostControl.Height)
        End If
    End Sub
    ''' <summary>
    ''' Each read has its own Try, so one missing value blanks only its box and the other reads
    ''' still run. Value names are lowercased first, for example "RegisteredOwner" becomes
    ''' "registeredowner". This still matches because Windows registry value names are
    ''' case-insensitive. Install name and company come from the current user's hive. The other four
    ''' values come from the local machine hive.
    ''' </summary>
    Public Sub get_user_info()
        Try
            txt_build_number.Text = get_reg_values.get_reg_value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", Trim(LCase("CurrentBuildNumber")))
        Catch ex As Exception
            txt_build_number.Text = ""
        End Try
        Try
            txt_version.Text = get_reg_values.get_reg_value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", Trim(LCase("CurrentVersion")))
        Catch ex As Exception
            txt_version.Text = ""
        End Try
        Try
            txt_install_name.Text = get_reg_values.get_reg_value(Registry.CurrentUser, "Software\Microsoft\MS Setup (ACME)\User Info", Trim(LCase("DefName")))
        Catch ex As Exception
            txt_install_name.Text = ""
        End Try
        Try
            txt_organition.Text = get_reg_values.get_reg_value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", Trim(LCase("RegisteredOrganization")))
        Catch ex As Exception
            txt_organition.Text = ""
        End Try
        Try
            txtowner.Text = get_reg_values.get_reg_value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", Trim(LCase("RegisteredOwner")))
        Catch ex As Exception
            txtowner.Text = ""
        End Try
        Try
            txt_installed_company.Text = get_reg_values.get_reg_value(Registry.CurrentUser, "Software\Microsoft\MS Setup (ACME)\User Info", Trim(LCase("DefCompany")))
        Catch ex As Exception
            txt_installed_company.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' The Logo value must be read before the picture step, because the picture box takes its path
    ''' from TextBoxlogo.Text.
    ''' </summary>
    Public Sub get_oem_info()
        Try
            TextBoxManufacturer.Text = get_reg_values.get_reg_value(Registry.LocalMachine, oem_path, Trim(LCase("Manufacturer")))
        Catch ex As Exception
            TextBoxManufacturer.Text = ""
        End Try
        Try
            TextBoxModel.Text = get_reg_values.get_reg_value(Registry.LocalMachine, oem_path, Trim(LCase("Model")))
        Catch ex As Exception
            TextBoxModel.Text = ""
        End Try
        Try
            TextBoxSupportHours.Text = get_reg_values.get_reg_value(Registry.LocalMachine, oem_path, Trim(LCase("SupportHours")))
        Catch ex As Exception
            TextBoxSupportHours.Text = ""
        End Try
        Try
            TextBoxSupportPhoneNumber.Text = get_reg_values.get_reg_value(Registry.LocalMachine, oem_path, Trim(LCase("SupportPhone")))
        Catch ex As Exception
            TextBoxSupportPhoneNumber.Text = ""
        End Try
        Try
            TextBoxSupportWebsite.Text = get_reg_values.get_reg_value(Registry.LocalMachine, oem_path, Trim(LCase("SupportURL")))
        Catch ex As Exception
            TextBoxSupportWebsite.Text = ""
        End Try
        Try
            TextBoxlogo.Text = get_reg_values.get_reg_value(Registry.LocalMachine, oem_path, Trim(LCase("Logo")))
        Catch ex As Exception
            TextBoxlogo.Text = ""
        End Try
        ' load the logo
        Try
            ' An empty or unreadable path ends in the Catch, which clears the image location and
            ' leaves the text boxes as they are.
            PictureBoxOemLogo.ImageLocation = TextBoxlogo.Text
        Catch e As System.Exception
            PictureBoxOemLogo.ImageLocation = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Writes all six box contents as REG_SZ strings under the OEM key, using the original
    ''' mixed-case value names. Empty boxes are written as empty strings, and the values are not
    ''' deleted.
    ''' </summary>
    Public Sub save_oem_info()
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "Logo", TextBoxlogo.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "Manufacturer", TextBoxManufacturer.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "Model", TextBoxModel.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "SupportHours", TextBoxSupportHours.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "SupportPhone", TextBoxSupportPhoneNumber.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "SupportURL", TextBoxSupportWebsite.Text, RegistryValueKind.String)

    End Sub
    ''' <summary>
    ''' Reads nothing back. The two version fields are written from whatever the text boxes hold, so
    ''' any edits there also reach the registry.
    ''' </summary>
    Public Sub save_user_os_info()
        ' Save the Organization (RegisteredOrganization), Owner (RegisteredOwner), 
        '   Version (CurrentVersion), Build Number (CurrentBuildNumber) data 
        '   under HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion registry key.
        ' Save the Install Name under HKEY_CURRENT_USER\Software\Microsoft\MS Setup (ACME)\User Info (DefName) registry key.
        Dim user_info_key As String = Nothing
        ' Mono has no account SID (User throws NotImplementedException): the key stays Nothing and
        ' set_regvalue's own Catch skips the two HKEY_USERS copies.
        Try : user_info_key = System.Security.Principal.WindowsIdentity.GetCurrent().User.Value & "\Software\Microsoft\MS Setup (ACME)\User Info" : Catch ex As Exception : End Try
        ' Each setup value is written twice: once through HKEY_CURRENT_USER and once through the
        ' HKEY_USERS subkey named by the account SID. For the signed-in user both paths normally
        ' point to the same key.
        get_reg_values.set_regvalue(Registry.CurrentUser, "Software\Microsoft\MS Setup (ACME)\User Info", "DefName", txt_install_name.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.Users, user_info_key, "DefName", txt_install_name.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.CurrentUser, "Software\Microsoft\MS Setup (ACME)\User Info", "DefCompany", txt_installed_company.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.Users, user_info_key, "DefCompany", txt_installed_company.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner", txtowner.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization", txt_organition.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentVersion", txt_version.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber", txt_build_number.Text, RegistryValueKind.String)
    End Sub
    ''' <summary>
    ''' Resets by overwriting the six OEM values with empty strings, not by removing them. The user
    ''' and OS values are not touched.
    ''' </summary>
    Public Sub save_oem_info_default()
        ' Save the default values of OEMInfo
        TextBoxlogo.Text = ""
        TextBoxManufacturer.Text = ""
        TextBoxModel.Text = ""
        TextBoxSupportHours.Text = ""
        TextBoxSupportPhoneNumber.Text = ""
        TextBoxSupportWebsite.Text = ""
        ' Only Image is cleared here. ImageLocation keeps whatever path it had before.
        PictureBoxOemLogo.Image = Nothing

        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "Logo", TextBoxlogo.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "Manufacturer", TextBoxManufacturer.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "Model", TextBoxModel.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "SupportHours", TextBoxSupportHours.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "SupportPhone", TextBoxSupportPhoneNumber.Text, RegistryValueKind.String)
        get_reg_values.set_regvalue(Registry.LocalMachine, oem_path, "SupportURL", TextBoxSupportWebsite.Text, RegistryValueKind.String)

    End Sub
    ''' <summary>
    ''' Fills the user and OS boxes first, then the OEM boxes and logo, so the panel opens showing
    ''' the current registry state.
    ''' </summary>
    Private Sub Oem_info_customize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        get_user_info()
        get_oem_info()
    End Sub

    ''' <summary>
    ''' A cancelled dialog changes nothing. Choosing a file only updates the box and preview, and
    ''' nothing reaches the registry until Apply runs save_oem_info.
    ''' </summary>
    Private Sub ButtonChangeOemLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeOemLogo.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBoxlogo.Text = OpenFileDialog1.FileName
            PictureBoxOemLogo.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' OEM values are written first, then the user and OS values. restart_the_explorer is called
    ''' only after all these writes have been issued.
    ''' </summary>
    Private Sub ButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        save_oem_info()
        save_user_os_info()
        get_reg_values.restart_the_explorer()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Despite the button name, this clears the OEM fields to empty defaults rather than saving the
    ''' edited values, and then calls restart_the_explorer.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        save_oem_info_default()
        get_reg_values.restart_the_explorer()

    End Sub
End Class
