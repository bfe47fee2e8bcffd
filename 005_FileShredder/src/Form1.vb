''' <summary>
''' Switches the panels container between the delete-files view and the delete-folder view, and
''' disables itself while select_type is shown. Each link sets its own colour to Fuchsia and the
''' other link's to Black. It then clears panels, adds the view's CreateInstance and hands panels to
''' that view's ResizePanel. The view is therefore already inside the container when ResizePanel
''' runs.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts on the files panel, matching the designer's Fuchsia highlight on link_files.
        panels.Controls.Clear()
        panels.Controls.Add(delete_files_panel.CreateInstance)
        delete_files_panel.ResizePanel(panels)
    End Sub

    Private Sub link_files_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_files.LinkClicked
        link_files.LinkColor = Color.Fuchsia
        link_folder.LinkColor = Color.Black
        ' Without Clear, each click would add another view to panels.
        panels.Controls.Clear()
        panels.Controls.Add(delete_files_panel.CreateInstance)
        delete_files_panel.ResizePanel(panels)
    End Sub

    Private Sub link_folder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_folder.LinkClicked
        link_files.LinkColor = Color.Black
        link_folder.LinkColor = Color.Fuchsia
        panels.Controls.Clear()
        panels.Controls.Add(delete_folder.CreateInstance)
        delete_folder.ResizePanel(panels)
    End Sub

    Private Sub link_filter_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_filter.LinkClicked
        ' select_type's Cancel Filter shows this window again and enables it.
        Me.Enabled = False
        select_type.Show()
    End Sub

End Class
