''' <summary>
''' Presents three theme choices (blue, black and red), saves the chosen name to My.Settings.theme
''' and repaints the main form to match. On load the stored name decides which box starts checked.
''' Each CheckedChanged handler clears the other two boxes whenever its own box becomes checked, so
''' at most one stays checked. Confirming derives a theme colour, an accent colour and icon images
''' from the saved name. It then paints navigation areas and labels on main and highlights the
''' active sections. Cancelling closes the dialog without saving anything.
''' </summary>
Public Class settings

    Private Sub Settings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Any stored value other than blue or black selects red.
        If My.Settings.theme = "blue" Then
            Me.blue_theme.Checked = True
        ElseIf My.Settings.theme = "black" Then
            Me.black_theme.Checked = True
        Else
            Me.red_theme.Checked = True
        End If


    End Sub

    Private Sub black_theme_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles black_theme.CheckedChanged
        ' Acts only when the box becomes checked. Clearing the other boxes raises their handlers,
        ' which then do nothing because those boxes are unchecked.
        If black_theme.Checked = True Then
            Me.red_theme.Checked = False
            Me.blue_theme.Checked = False
        End If
    End Sub

    Private Sub blue_theme_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles blue_theme.CheckedChanged
        If blue_theme.Checked = True Then
            Me.red_theme.Checked = False
            Me.black_theme.Checked = False
        End If
    End Sub

    Private Sub red_theme_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles red_theme.CheckedChanged
        If red_theme.Checked = True Then
            Me.blue_theme.Checked = False
            Me.black_theme.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing the setting or touching main, so any change made to the boxes is
    ''' discarded.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' If neither blue nor black is checked, red is saved whether or not red_theme is checked.
        ' This matches the fallback used on load.
        If blue_theme.Checked = True Then
            My.Settings.theme = "blue"
        ElseIf black_theme.Checked = True Then
            My.Settings.theme = "black"
        Else
            My.Settings.theme = "red"
        End If

        ' Branches on the saved name rather than on the boxes, so the applied colours always agree
        ' with what was stored.
        If My.Settings.theme = "blue" Then
            main.theme_colour = Color.MidnightBlue
            main.accent_colour = Color.LightSteelBlue
            main.project_panel.BackgroundImage = My.Resources.home_icon_blue
            main.edit_par_pannel.BackgroundImage = My.Resources.edit_icon_blue
            main.observed_panel.BackgroundImage = My.Resources.observations_icon_blue
            main.cal_set_pannel.BackgroundImage = My.Resources.settings_icon_blue
            main.cal_pannel.BackgroundImage = My.Resources.parameters_icon_blue
            main.settings_window.BackgroundImage = My.Resources.settings_icon_main_blue
        ElseIf My.Settings.theme = "black" Then
            main.theme_colour = Color.Black
            ' Dark grey at full opacity, given as explicit ARGB values.
            main.accent_colour = Color.FromArgb(255, 64, 64, 64)
            main.project_panel.BackgroundImage = My.Resources.home_icon_black
            main.edit_par_pannel.BackgroundImage = My.Resources.edit_icon_black
            main.observed_panel.BackgroundImage = My.Resources.observations_icon_black
            main.cal_set_pannel.BackgroundImage = My.Resources.settings_icon_dark
            main.cal_pannel.BackgroundImage = My.Resources.parameters_icon_black
            main.settings_window.BackgroundImage = My.Resources.settings_icon_main_black
        Else
            main.theme_colour = Color.Crimson
            main.accent_colour = Color.Pink
            main.project_panel.BackgroundImage = My.Resources.home_icon_red
            main.edit_par_pannel.BackgroundImage = My.Resources.edit_icon_red
            main.observed_panel.BackgroundImage = My.Resources.observations_icon_red
            main.cal_set_pannel.BackgroundImage = My.Resources.settings_icon_red
            main.cal_pannel.BackgroundImage = My.Resources.parameters_icon_red
            main.settings_window.BackgroundImage = My.Resources.settings_icon_main_red
        End If

        ' Every section is first reset to the accent colour, so a section highlighted earlier
        ' loses its highlight. This must come before the checks below, or the active sections
        ' would be overwritten.
        main.nav_pane.BackColor = main.accent_colour
        main.button_strip.BackColor = main.accent_colour
        main.project_section.BackColor = main.accent_colour
        main.param_section.BackColor = main.accent_colour
        main.observations_section.BackColor = main.accent_colour
        main.settings_section.BackColor = main.accent_colour
        main.run_section.BackColor = main.accent_colour

        ' Each flag is checked on its own, so every section whose flag is true gets the theme
        ' colour.
        If main.prj_section_active Then
            main.project_section.BackColor = main.theme_colour
        End If

        If main.par_section_active Then
            main.param_section.BackColor = main.theme_colour
        End If

        If main.obs_section_active Then
            main.observations_section.BackColor = main.theme_colour
        End If

        If main.set_section_active Then
            main.settings_section.BackColor = main.theme_colour
        End If

        If main.run_section_active Then
            main.run_section.BackColor = main.theme_colour
        End If

        ' Panels and labels in the header and navigation get the accent as their back colour,
        ' while the text elements after them take the theme colour as their fore colour.
        main.title_label.BackColor = main.accent_colour
        main.version_label.BackColor = main.accent_colour
        main.project_panel.BackColor = main.accent_colour
        main.edit_par_pannel.BackColor = main.accent_colour
        main.observed_panel.BackColor = main.accent_colour
        main.cal_set_pannel.BackColor = main.accent_colour
        main.cal_pannel.BackColor = main.accent_colour
        main.plus_label.BackColor = main.accent_colour
        main.heading_title.ForeColor = main.theme_colour
        main.version_label.ForeColor = main.theme_colour
        main.title_label.ForeColor = main.theme_colour
        main.plus_label.ForeColor = main.theme_colour
        main.header_text.ForeColor = main.theme_colour
        main.header_plus.ForeColor = main.theme_colour
        main.slogan_p2.ForeColor = main.theme_colour
        main.project_file_name.ForeColor = main.theme_colour
        main.txt_dir_label_start.ForeColor = main.theme_colour
        main.status_message.ForeColor = main.theme_colour
        main.obj_fun_label.ForeColor = main.theme_colour
        main.cal_period_label.ForeColor = main.theme_colour
        main.side_accent.BackColor = main.accent_colour

        ' Closes only after main has been fully repainted. The dialog keeps no state of its own.
        Me.Close()
    End Sub


End Class
