''' <summary>
''' Lets the user pick a folder, stores it in the txt_in_out_dir setting and returns to the main
''' form, which it shows on load and again before closing.
''' </summary>
Public Class set_new_txt

    Private Sub save_button_Click(sender As System.Object, e As System.EventArgs) Handles save_button.Click
        My.Settings.txt_in_out_dir = path_.Text
        If (My.Settings.title_bar_text <> "") Then
            main.Text = My.Settings.title_bar_text + "    -    " + My.Settings.txt_in_out_dir
        End If
        main.Show()
        Me.Close()
    End Sub

    Private Sub browse_Click(sender As System.Object, e As System.EventArgs) Handles browse.Click

        If Folder_Selection.ShowDialog() = DialogResult.OK Then
            path_.Text = Folder_Selection.SelectedPath
            ' Written at once, so the setting changes even if Save is never pressed.
            My.Settings.txt_in_out_dir = Folder_Selection.SelectedPath

        End If
    End Sub

    Private Sub set_new_txt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 787
        Me.Height = 100


        main.Show()
        main.update_GUI_pars()
    End Sub
End Class
