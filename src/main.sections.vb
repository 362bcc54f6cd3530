' Drives the main window's section switching and status messages. A timer counts a status message
' down and hides it, and each navigation click handler shows one section's controls, sets the
' heading, the save button and the next button text, highlights its tab and records which section
' is active in five flags. main_Load places the window, applies the theme colours and icons from
' the settings, and then uses those flags to highlight the active tab again. The mouse handlers
' share mouseOffset and isMouseDown so the form can be dragged. Small helpers save and read text
' files and rebuild the parameter checkboxes and observation list from all_parameters and
' all_observations.
Imports System.IO

Partial Public Class main
    Inherits System.Windows.Forms.Form
    'this file manages the main window GUI, updating it and switching between sections

    'this is for giving a status message in the main window


    Private Sub ticker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ticker.Tick


        ' Each tick lowers messagetimeout by one while the message shows, and the label is hidden
        ' on the first tick that finds it below zero. With timeout 3 the value goes 3→2→1→0→-1,
        ' and the fifth tick hides it and stops the timer, so a message lasts timeout+2 ticks.
        ' While the label is hidden, ticks change nothing.
        If status_message.Visible = True Then
            If messagetimeout < 0 Then
                status_message.Visible = False
                ticker.Stop()
                Return
            End If
            If messagetimeout <= -5 Then
                Return
            End If

            messagetimeout = messagetimeout - 1


        End If

    End Sub
    Sub show_message(ByVal message As String, ByVal timeout As Integer)
        'this is for displaying status messages

        status_message.Visible = True
        ' A new message overwrites the countdown, so it gets its full timeout even if an earlier
        ' message was still showing. A timeout of 0 hides it on the second tick, and a negative
        ' one hides it on the first.
        messagetimeout = timeout
        status_message.Text = message
        ticker.Start()
    End Sub

    Sub write_to(ByVal file_name As String, ByVal text_to_write As String)
        'this is a universal function for saving a string as a text file in the file system
        Try
            ' The append argument is False, so an existing file is overwritten rather than added
            ' to, and a missing file is created.
            My.Computer.FileSystem.WriteAllText(file_name, text_to_write, False)

        Catch ex As Exception
            ' The message names the failure and stops here. The caller is not told that nothing
            ' was written.
            MsgBox("The file " & Path.GetFileName(file_name) & " could not be saved" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "File not saved")
        End Try

    End Sub
    ''' <summary>
    ''' There is no Try here, unlike write_to, so a missing or unreadable file raises its exception
    ''' to the caller. file_name is untyped and is passed straight to ReadAllText.
    ''' </summary>
    Function read_text(ByVal file_name) As String
        'this is a universal function for reading files and returning them as a string
        Return My.Computer.FileSystem.ReadAllText(file_name)

    End Function

    ''' <summary>
    ''' Switches to the parameter page. Like the other three section handlers, it hides the project
    ''' page, shows exactly one save button, recolours the navigation tabs and sets exactly one
    ''' active flag.
    ''' </summary>
    Private Sub param_section_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles param_section.Click
        'this is stuff for switching the main window GUI to its paramater-editing form
        'it is just a whole heap of GUI updates

        project_name_label.Visible = False
        current_txt_in_out.Visible = False
        current_proj_heading_label.Visible = False
        txt_dir_label_start.Visible = False
        project_file_name.Visible = False

        ' Resets the new and open project buttons to plain system colours, so any highlight they
        ' had on the project page is not kept when they are shown again.
        new_project_button.ForeColor = SystemColors.ControlText
        new_project_button.BackColor = SystemColors.ControlLight
        new_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder
        open_project_button.ForeColor = SystemColors.ControlText
        open_project_button.BackColor = SystemColors.ControlLight
        open_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder

        heading_title.Text = "Chose Parameters and  Set Ranges"
        txt_label.Visible = False
        prj_name_label.Visible = False
        save_proj.Visible = False

        ' Only the save button for the current section is visible, so the save action always
        ' matches the page on screen.
        save_par.Visible = True
        save_obs.Visible = False
        save_cal_settings.Visible = False
        write_files_button.Visible = False


        next_button.Text = "Next"
        ' Among the four section handlers, only the parameter page calls update_GUI_pars, and it
        ' runs before the parameter list and ranges are made visible below.
        update_GUI_pars()

        txtinout_path.Visible = False
        prj_name.Visible = False 'Project Name
        browse_button.Visible = False 'browse button
        open_prj_button.Visible = False
        header_plus.Visible = False
        header_text.Visible = False
        slogan_p1.Visible = False
        slogan_p2.Visible = False
        new_project_button.Visible = False
        open_project_button.Visible = False
        recent_group_box.Visible = False


        par_list.Visible = True
        par_ranges.Visible = True
        obs_group.Visible = False
        cal_settings_group.Visible = False
        run_group.Visible = False
        graphical_updates_chart.Visible = False

        ' Every tab is set to the accent colour and only this section's tab gets theme_colour, so
        ' the highlight does not depend on which tab was active before.
        nav_pane.BackColor = accent_colour
        button_strip.BackColor = accent_colour
        project_section.BackColor = accent_colour
        param_section.BackColor = theme_colour
        observations_section.BackColor = accent_colour
        settings_section.BackColor = accent_colour
        run_section.BackColor = accent_colour

        ' main_Load reads these flags to highlight the right tab again after the colours are set,
        ' so exactly one must be True at a time.
        prj_section_active = False
        par_section_active = True
        obs_section_active = False
        set_section_active = False
        run_section_active = False
    End Sub


    ''' <summary>
    ''' Switches to the observation import page, following the same steps as param_section_Click but
    ''' showing obs_group and save_obs.
    ''' </summary>
    Private Sub observations_section_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles observations_section.Click
        'switches the GUI to the observation data importing section
        project_name_label.Visible = False
        current_txt_in_out.Visible = False
        current_proj_heading_label.Visible = False
        txt_dir_label_start.Visible = False
        project_file_name.Visible = False

        new_project_button.ForeColor = SystemColors.ControlText
        new_project_button.BackColor = SystemColors.ControlLight
        new_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder
        open_project_button.ForeColor = SystemColors.ControlText
        open_project_button.BackColor = SystemColors.ControlLight
        open_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder

        heading_title.Text = "Import Observation Data"
        txt_label.Visible = False
        prj_name_label.Visible = False
        save_proj.Visible = False

        save_par.Visible = False
        save_obs.Visible = True
        save_cal_settings.Visible = False
        write_files_button.Visible = False

        next_button.Text = "Next"
        txtinout_path.Visible = False
        prj_name.Visible = False 'Project Name
        browse_button.Visible = False 'browse button
        open_prj_button.Visible = False
        header_plus.Visible = False
        header_text.Visible = False
        slogan_p1.Visible = False
        slogan_p2.Visible = False
        new_project_button.Visible = False
        open_project_button.Visible = False
        recent_group_box.Visible = False
        par_list.Visible = False
        par_ranges.Visible = False
        obs_group.Visible = True
        cal_settings_group.Visible = False
        run_group.Visible = False
        graphical_updates_chart.Visible = False

        ' Marks obs_1 as activated on every visit to this section.
        obs_1.activated = True

        nav_pane.BackColor = accent_colour
        button_strip.BackColor = accent_colour
        project_section.BackColor = accent_colour
        param_section.BackColor = accent_colour
        observations_section.BackColor = theme_colour
        settings_section.BackColor = accent_colour
        run_section.BackColor = accent_colour


        prj_section_active = False
        par_section_active = False
        obs_section_active = True
        set_section_active = False
        run_section_active = False

        write_files_button.Visible = False

    End Sub

    ''' <summary>
    ''' Switches to the calibration settings page, showing cal_settings_group and save_cal_settings.
    ''' </summary>
    Private Sub settings_section_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settings_section.Click
        'this is just a whole heap of GUI updates
        project_name_label.Visible = False
        current_txt_in_out.Visible = False
        current_proj_heading_label.Visible = False
        txt_dir_label_start.Visible = False
        project_file_name.Visible = False

        new_project_button.ForeColor = SystemColors.ControlText
        new_project_button.BackColor = SystemColors.ControlLight
        new_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder
        open_project_button.ForeColor = SystemColors.ControlText
        open_project_button.BackColor = SystemColors.ControlLight
        open_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder

        heading_title.Text = "Specify Callibration Settings"
        txt_label.Visible = False
        prj_name_label.Visible = False
        save_proj.Visible = False

        save_par.Visible = False
        save_obs.Visible = False
        save_cal_settings.Visible = True
        write_files_button.Visible = False

        next_button.Text = "Next"
        txtinout_path.Visible = False
        prj_name.Visible = False 'Project Name
        browse_button.Visible = False 'browse button
        open_prj_button.Visible = False
        header_plus.Visible = False
        header_text.Visible = False
        slogan_p1.Visible = False
        slogan_p2.Visible = False
        new_project_button.Visible = False
        open_project_button.Visible = False
        recent_group_box.Visible = False
        par_list.Visible = False
        par_ranges.Visible = False
        obs_group.Visible = False
        cal_settings_group.Visible = True
        run_group.Visible = False
        graphical_updates_chart.Visible = False

        nav_pane.BackColor = accent_colour
        button_strip.BackColor = accent_colour
        project_section.BackColor = accent_colour
        param_section.BackColor = accent_colour
        observations_section.BackColor = accent_colour
        settings_section.BackColor = theme_colour
        run_section.BackColor = accent_colour

        prj_section_active = False
        par_section_active = False
        obs_section_active = False
        set_section_active = True
        run_section_active = False
    End Sub

    ''' <summary>
    ''' Switches to the run page. It differs from the other sections in that the next button reads
    ''' "Run", write_files_button is shown and the progress chart is made visible.
    ''' </summary>
    Private Sub run_section_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles run_section.Click
        'this is just a whole heap of GUI updates
        project_name_label.Visible = False
        current_txt_in_out.Visible = False
        current_proj_heading_label.Visible = False
        txt_dir_label_start.Visible = False
        project_file_name.Visible = False

        new_project_button.ForeColor = SystemColors.ControlText
        new_project_button.BackColor = SystemColors.ControlLight
        new_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder
        open_project_button.ForeColor = SystemColors.ControlText
        open_project_button.BackColor = SystemColors.ControlLight
        open_project_button.FlatAppearance.BorderColor = SystemColors.ActiveBorder

        heading_title.Text = "Run and Monitor Calibration Progress"
        txt_label.Visible = False
        prj_name_label.Visible = False
        save_proj.Visible = False

        save_par.Visible = False
        save_obs.Visible = False
        save_cal_settings.Visible = False
        ' This is the only section handler that shows write_files_button.
        write_files_button.Visible = True

        next_button.Text = "Run"
        txtinout_path.Visible = False
        prj_name.Visible = False 'Project Name
        browse_button.Visible = False 'browse button
        open_prj_button.Visible = False
        header_plus.Visible = False
        header_text.Visible = False
        slogan_p1.Visible = False
        slogan_p2.Visible = False
        new_project_button.Visible = False
        open_project_button.Visible = False
        recent_group_box.Visible = False
        par_list.Visible = False
        par_ranges.Visible = False
        obs_group.Visible = False
        cal_settings_group.Visible = False
        run_group.Visible = True
        graphical_updates_chart.Visible = True

        nav_pane.BackColor = accent_colour
        button_strip.BackColor = accent_colour
        project_section.BackColor = accent_colour
        param_section.BackColor = accent_colour
        observations_section.BackColor = accent_colour
        settings_section.BackColor = accent_colour
        run_section.BackColor = theme_colour

        prj_section_active = False
        par_section_active = False
        obs_section_active = False
        set_section_active = False
        run_section_active = True
    End Sub

    'FOLLOWING CODE ALLOWS FORM TO BE MOVEABLE

    Private Sub main_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Stores the negated click point inside the control, so that adding it to the screen
        ' cursor position gives the form's top-left corner. A click at (30,10) with the cursor at
        ' screen (530,310) later yields Location (500,300).
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mouseOffset = New Point(-e.X, -e.Y)
            isMouseDown = True
        End If
    End Sub
    ''' <summary>
    ''' Same as main_MouseDown, but for the title bar group box. It shares mouseOffset and
    ''' isMouseDown with the form handlers, so a drag started here is moved by either MouseMove
    ''' handler.
    ''' </summary>
    Private Sub title_bar_gb_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mouseOffset = New Point(-e.X, -e.Y)
            isMouseDown = True
        End If
    End Sub

    Private Sub main_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            ' MousePosition is in screen coordinates, unlike e.X and e.Y, so the form follows the
            ' cursor even when the cursor moves faster than the form.
            Dim mousePos As Point = Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub
    Private Sub title_bar_gb_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If isMouseDown Then
            Dim mousePos As Point = Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub main_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Only a left button release ends the drag, matching the left button press that started
        ' it.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub
    Private Sub title_bar_gb_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Shares isMouseDown with main_MouseUp, so releasing over either control stops the drag.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        version_label.Text = My.Settings.version
        ' RestoreDirectory returns the process's current directory to where it was after the
        ' dialog closes, so a chosen save folder does not change relative paths used elsewhere.
        save_file_dialog.Filter = "IPEAT Project (*.ipj)|*.ipj"
        save_file_dialog.RestoreDirectory = True
        Dim startupLocation As New Point
        ' My.Computer.Screen is the primary screen. The X and Y results are Doubles assigned to
        ' Integer fields and are rounded. On a 1920x1080 screen, X = 960-420 = 540 and Y =
        ' 540-228.5-100 = 211.5, which rounds to 212.
        startupLocation.X = My.Computer.Screen.Bounds.Size.Width / 2 - 420
        startupLocation.Y = My.Computer.Screen.Bounds.Size.Height / 2 - 228.5 - 100
        Me.Location = startupLocation

        ' Runs before any theme colours are assigned below, so anything it colours with
        ' theme_colour or accent_colour sees the values those fields held beforehand.
        new_project_routine()

        ' The theme match is exact and case-sensitive. Any setting other than "blue" or "black",
        ' including an empty one, falls through to the crimson and pink theme.
        If My.Settings.theme = "blue" Then
            theme_colour = Color.MidnightBlue
            accent_colour = Color.LightSteelBlue


            'SETS STUFF UP CORRECTLY FOR DIFFERENT THEME COLOURS

            project_panel.BackgroundImage = My.Resources.home_icon_blue
            edit_par_pannel.BackgroundImage = My.Resources.edit_icon_blue
            observed_panel.BackgroundImage = My.Resources.observations_icon_blue
            cal_set_pannel.BackgroundImage = My.Resources.settings_icon_blue
            cal_pannel.BackgroundImage = My.Resources.parameters_icon_blue
            settings_window.BackgroundImage = My.Resources.settings_icon_main_blue


        ElseIf My.Settings.theme = "black" Then

            theme_colour = Color.Black
            accent_colour = Color.FromArgb(64, 64, 64)
            project_panel.BackgroundImage = My.Resources.home_icon_black
            edit_par_pannel.BackgroundImage = My.Resources.edit_icon_black
            observed_panel.BackgroundImage = My.Resources.observations_icon_black
            cal_set_pannel.BackgroundImage = My.Resources.settings_icon_dark
            cal_pannel.BackgroundImage = My.Resources.parameters_icon_black
            settings_window.BackgroundImage = My.Resources.settings_icon_main_black

        Else

            theme_colour = Color.Crimson
            accent_colour = Color.Pink
            project_panel.BackgroundImage = My.Resources.home_icon_red
            edit_par_pannel.BackgroundImage = My.Resources.edit_icon_red
            observed_panel.BackgroundImage = My.Resources.observations_icon_red
            cal_set_pannel.BackgroundImage = My.Resources.settings_icon_red
            cal_pannel.BackgroundImage = My.Resources.parameters_icon_red
            settings_window.BackgroundImage = My.Resources.settings_icon_main_red

        End If

        ' Paints every tab in the accent colour first, and the flag checks below then give only
        ' the active section theme_colour, the same result each section handler produces.
        nav_pane.BackColor = accent_colour
        button_strip.BackColor = accent_colour
        project_section.BackColor = accent_colour
        param_section.BackColor = accent_colour
        observations_section.BackColor = accent_colour
        settings_section.BackColor = accent_colour
        run_section.BackColor = accent_colour


        ' These checks are independent Ifs, so if more than one flag were True, each flagged tab
        ' would be highlighted.
        If prj_section_active = True Then
            project_section.BackColor = theme_colour
        End If
        If par_section_active = True Then
            param_section.BackColor = theme_colour
        End If
        If obs_section_active = True Then
            observations_section.BackColor = theme_colour
        End If
        If set_section_active = True Then
            settings_section.BackColor = theme_colour
        End If
        If run_section_active = True Then
            run_section.BackColor = theme_colour
        End If

        'change fore and back colors of labels that move over accent colour
        title_label.BackColor = accent_colour
        version_label.BackColor = accent_colour
        project_panel.BackColor = accent_colour
        edit_par_pannel.BackColor = accent_colour
        observed_panel.BackColor = accent_colour
        cal_set_pannel.BackColor = accent_colour
        cal_pannel.BackColor = accent_colour
        plus_label.BackColor = accent_colour

        ' Headings and labels use theme_colour as text colour, so their text contrasts with the
        ' accent strips for each theme.
        heading_title.ForeColor = theme_colour
        version_label.ForeColor = theme_colour
        title_label.ForeColor = theme_colour
        plus_label.ForeColor = theme_colour
        header_text.ForeColor = theme_colour
        header_plus.ForeColor = theme_colour
        slogan_p2.ForeColor = theme_colour
        project_file_name.ForeColor = theme_colour
        txt_dir_label_start.ForeColor = theme_colour
        status_message.ForeColor = theme_colour
        obj_fun_label.ForeColor = theme_colour
        cal_period_label.ForeColor = theme_colour
        side_accent.BackColor = accent_colour
        ' Called last, after all colours and icons are set.
        show_recent_projects()

    End Sub
    ''' <summary>
    ''' Clears all twelve parameter checkboxes. refresh_active uses it before re-checking the ones
    ''' that are activated.
    ''' </summary>
    Sub uncheck_all_pars()
        par1.Checked = False
        par2.Checked = False
        par3.Checked = False
        par4.Checked = False
        par5.Checked = False
        par6.Checked = False
        par7.Checked = False
        par8.Checked = False
        par9.Checked = False
        par10.Checked = False
        par11.Checked = False
        par12.Checked = False

    End Sub
    Sub refresh_active(ByVal par_list_object, ByVal pass_read_check)

        ' Rebuilds the parameter listing from scratch, so calling this again does not add
        ' duplicate entries for parameters already shown.
        reset_par_listing()

        ' When pass_read_check is True, the checkboxes are cleared and then set again below, so
        ' they end up matching exactly the activated entries in all_parameters.
        If pass_read_check = True Then
            uncheck_all_pars()
        End If

        ' Each activated parameter is added to the GUI in the order it appears in all_parameters,
        ' whether or not its name matches a checkbox.
        For i = 0 To all_parameters.Count - 1

            If all_parameters.Item(i).activated = True Then 'if the parameter is activated in all_parameters array.list
                add_par_GUI(all_parameters.Item(i))
                If pass_read_check = True Then

                    ' Maps parameter names to checkboxes with case-sensitive exact matches. No
                    ' name here sets par12, so par12 ends unchecked whenever pass_read_check is
                    ' True.
                    If all_parameters.Item(i).name = "cn2" Then
                        par1.Checked = True
                    End If
                    If all_parameters.Item(i).name = "esco" Then
                        par2.Checked = True
                    End If
                    If all_parameters.Item(i).name = "epco" Then
                        par3.Checked = True
                    End If
                    If all_parameters.Item(i).name = "percop" Then
                        par4.Checked = True
                    End If
                    If all_parameters.Item(i).name = "dep_imp" Then
                        par5.Checked = True
                    End If
                    If all_parameters.Item(i).name = "usle_k" Then
                        par6.Checked = True
                    End If
                    If all_parameters.Item(i).name = "k_res" Then
                        par7.Checked = True
                    End If
                    If all_parameters.Item(i).name = "alpha" Then
                        par8.Checked = True
                    End If
                    If all_parameters.Item(i).name = "revap_min" Then
                        par9.Checked = True
                    End If
                    If all_parameters.Item(i).name = "surlag" Then
                        par10.Checked = True
                    End If
                    If all_parameters.Item(i).name = "lat_len" Then
                        par11.Checked = True
                    End If
                End If
            End If

        Next


    End Sub

    ''' <summary>
    ''' Unlike refresh_active, nothing is cleared first. Each activated observation is passed to
    ''' add_remove_observed again on every call.
    ''' </summary>
    Sub refresh_observed(ByVal obs_object_list)

        For i = 0 To all_observations.Count - 1

            ' Only activated observations are passed on, so inactive entries in all_observations
            ' are left untouched by this refresh.
            If all_observations.Item(i).activated = True Then 'if the observation is activated in all_observations array.list
                add_remove_observed(all_observations.Item(i))

            End If

        Next


    End Sub


End Class
