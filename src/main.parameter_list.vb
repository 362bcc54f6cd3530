' Fills and maintains the main form's parameter and observation panel: fixed rows of controls are
' filled from observation and parameter objects, parameter activation flags follow their
' checkboxes, numeric key input is filtered, and the Next/Run/Stop button moves through the
' sections or starts and stops a run. Observation rows and parameter labels are filled
' first-free-slot, using per-row flags or empty label text to mark a free slot, so they must be
' reset before being refilled. Checkboxes 1 to 11 route through change_check_state_par, and
' checkboxes 12 to 18 record their text in cur_par_name; both then call update_GUI_pars.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the observation into the first row whose line_N_should_have_obs flag is set, checking
    ''' rows 1 to 9 in order, and clears that flag so the next call moves on to the next flagged
    ''' row. Example: with only rows 2 and 5 flagged, the first call fills row 2, the second fills
    ''' row 5, and a third does nothing. The argument is late-bound, so it must expose
    ''' model_component, number, file and observation_type. model_component and observation_type are
    ''' used directly as combo-box indexes, so they must be within each combo's item range.
    ''' </summary>
    Sub add_remove_observed(ByVal observed_instance As Object)
        If line_1_should_have_obs Then
            line_1_should_have_obs = False
            ' The flag is cleared before the controls are written, so the row counts as filled
            ' even if one of the following assignments throws.
            object_type_1.SelectedIndex = observed_instance.model_component
            object_number_1.Text = observed_instance.number.ToString
            observation_file_1.Text = observed_instance.file
            observation_type_1.SelectedIndex = observed_instance.observation_type
        ElseIf line_2_should_have_obs Then
            line_2_should_have_obs = False
            object_type_2.SelectedIndex = observed_instance.model_component
            object_number_2.Text = observed_instance.number.ToString
            observation_file_2.Text = observed_instance.file
            observation_type_2.SelectedIndex = observed_instance.observation_type
        ElseIf line_3_should_have_obs Then
            line_3_should_have_obs = False
            object_type_3.SelectedIndex = observed_instance.model_component
            object_number_3.Text = observed_instance.number.ToString
            observation_file_3.Text = observed_instance.file
            observation_type_3.SelectedIndex = observed_instance.observation_type
        ElseIf line_4_should_have_obs Then
            line_4_should_have_obs = False
            object_type_4.SelectedIndex = observed_instance.model_component
            object_number_4.Text = observed_instance.number.ToString
            observation_file_4.Text = observed_instance.file
            observation_type_4.SelectedIndex = observed_instance.observation_type
        ElseIf line_5_should_have_obs Then
            line_5_should_have_obs = False
            object_type_5.SelectedIndex = observed_instance.model_component
            object_number_5.Text = observed_instance.number.ToString
            observation_file_5.Text = observed_instance.file
            observation_type_5.SelectedIndex = observed_instance.observation_type
        ElseIf line_6_should_have_obs Then
            line_6_should_have_obs = False
            object_type_6.SelectedIndex = observed_instance.model_component
            object_number_6.Text = observed_instance.number.ToString
            observation_file_6.Text = observed_instance.file
            observation_type_6.SelectedIndex = observed_instance.observation_type
        ElseIf line_7_should_have_obs Then
            line_7_should_have_obs = False
            object_type_7.SelectedIndex = observed_instance.model_component
            object_number_7.Text = observed_instance.number.ToString
            observation_file_7.Text = observed_instance.file
            observation_type_7.SelectedIndex = observed_instance.observation_type
        ElseIf line_8_should_have_obs Then
            line_8_should_have_obs = False
            object_type_8.SelectedIndex = observed_instance.model_component
            object_number_8.Text = observed_instance.number.ToString
            observation_file_8.Text = observed_instance.file
            observation_type_8.SelectedIndex = observed_instance.observation_type
        ElseIf line_9_should_have_obs Then
            line_9_should_have_obs = False
            object_type_9.SelectedIndex = observed_instance.model_component
            object_number_9.Text = observed_instance.number.ToString
            observation_file_9.Text = observed_instance.file
            observation_type_9.SelectedIndex = observed_instance.observation_type
        End If
    End Sub
    ''' <summary>
    ''' A label with empty Text counts as free, and the name goes into the first free label of the
    ''' 13. Once all 13 hold text, further calls change nothing. A parameter whose name is empty
    ''' leaves its label looking free, so the next call writes over that same slot.
    ''' </summary>
    Sub add_par_GUI(ByVal show_parameter As Object)
        If label_par_1.Text = "" Then
            label_par_1.Text = show_parameter.name
        ElseIf label_par_2.Text = "" Then
            label_par_2.Text = show_parameter.name
        ElseIf label_par_3.Text = "" Then
            label_par_3.Text = show_parameter.name
        ElseIf label_par_4.Text = "" Then
            label_par_4.Text = show_parameter.name
        ElseIf label_par_5.Text = "" Then
            label_par_5.Text = show_parameter.name
        ElseIf label_par_6.Text = "" Then
            label_par_6.Text = show_parameter.name
        ElseIf label_par_7.Text = "" Then
            label_par_7.Text = show_parameter.name
        ElseIf label_par_8.Text = "" Then
            label_par_8.Text = show_parameter.name
        ElseIf label_par_9.Text = "" Then
            label_par_9.Text = show_parameter.name
        ElseIf label_par_10.Text = "" Then
            label_par_10.Text = show_parameter.name
        ElseIf label_par_11.Text = "" Then
            label_par_11.Text = show_parameter.name
        ElseIf label_par_12.Text = "" Then
            label_par_12.Text = show_parameter.name
        ElseIf label_par_13.Text = "" Then
            label_par_13.Text = show_parameter.name
            ' The hint appears only when the 13th and last label gets filled, so it shows once per
            ' listing until reset_par_listing empties the labels again.
            show_message("Click 'More Parameters' to list all selected parameters", Screen_Message_Type.OK)
        End If
    End Sub
    ''' <summary>
    ''' Empties all 13 labels so add_par_GUI starts again at label 1. Without this step before a
    ''' rebuild, new names are placed after the old ones, or are dropped once every label is full.
    ''' </summary>
    Sub reset_par_listing()
        label_par_1.Text = ""
        label_par_2.Text = ""
        label_par_3.Text = ""
        label_par_4.Text = ""
        label_par_5.Text = ""
        label_par_6.Text = ""
        label_par_7.Text = ""
        label_par_8.Text = ""
        label_par_9.Text = ""
        label_par_10.Text = ""
        label_par_11.Text = ""
        label_par_12.Text = ""
        label_par_13.Text = ""
    End Sub
    ''' <summary>
    ''' Only runs when activ is True. A checkbox toggled while activate_deactivate is False leaves the
    ''' parameter's activated flag unchanged. Numbers outside 1 to 11 match no Case and do nothing.
    ''' </summary>
    Sub change_check_state_par(ByVal par_check As Integer, ByVal activ As Boolean)
        If activ Then
            ' Each number ties one checkbox to one parameter object, and its activated flag is set
            ' to match Checked.
            Select Case par_check
                Case 1
                    If par1.Checked Then
                        cn2.activated = True
                    Else
                        cn2.activated = False
                    End If
                    ' refresh_active runs after every single change, so any state it derives from
                    ' all_parameters is updated one checkbox at a time.
                    refresh_active(all_parameters, False)
                Case 2
                    If par2.Checked Then
                        esco.activated = True
                    Else
                        esco.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 3
                    If par3.Checked Then
                        epco.activated = True
                    Else
                        epco.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 4
                    If par4.Checked Then
                        percop.activated = True
                    Else
                        percop.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 5
                    If par5.Checked Then
                        dep_imp.activated = True
                    Else
                        dep_imp.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 6
                    If par6.Checked Then
                        usle_k.activated = True
                    Else
                        usle_k.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 7
                    If par7.Checked Then
                        k_res.activated = True
                    Else
                        k_res.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 8
                    If par8.Checked Then
                        alpha.activated = True
                    Else
                        alpha.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 9
                    If par9.Checked Then
                        revap_min.activated = True
                    Else
                        revap_min.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 10
                    If par10.Checked Then
                        surlag.activated = True
                    Else
                        surlag.activated = False
                    End If
                    refresh_active(all_parameters, False)
                Case 11
                    If par11.Checked Then
                        lat_len.activated = True
                    Else
                        lat_len.activated = False
                    End If
                    refresh_active(all_parameters, False)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Handlers 1 to 11 pass the current activate_deactivate value. When Checked is set while that
    ''' value is False, the checkbox changes but the parameter flags do not; update_GUI_pars runs in
    ''' both cases.
    ''' </summary>
    Private Sub par1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par1.CheckedChanged
        change_check_state_par(1, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par2.CheckedChanged
        change_check_state_par(2, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par3.CheckedChanged
        change_check_state_par(3, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par4.CheckedChanged
        change_check_state_par(4, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par5.CheckedChanged
        change_check_state_par(5, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par6.CheckedChanged
        change_check_state_par(6, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par7.CheckedChanged
        change_check_state_par(7, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par8.CheckedChanged
        change_check_state_par(8, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par9.CheckedChanged
        change_check_state_par(9, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par10.CheckedChanged
        change_check_state_par(10, activate_deactivate)
        update_GUI_pars()
    End Sub
    Private Sub par11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par11.CheckedChanged
        change_check_state_par(11, activate_deactivate)
        update_GUI_pars()
    End Sub
    ''' <summary>
    ''' Checkboxes 12 to 18 do not touch activation flags. Only a change to Checked = True records
    ''' the box's text as cur_par_name. Unchecking leaves cur_par_name as it was but still refreshes
    ''' the GUI.
    ''' </summary>
    Private Sub par12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par12.CheckedChanged
        If par12.Checked Then cur_par_name = par12.Text
        update_GUI_pars()
    End Sub
    Private Sub par13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par13.CheckedChanged
        If par13.Checked Then cur_par_name = par13.Text
        update_GUI_pars()
    End Sub
    Private Sub par14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par14.CheckedChanged
        If par14.Checked Then cur_par_name = par14.Text
        update_GUI_pars()
    End Sub
    Private Sub par15_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par15.CheckedChanged
        If par15.Checked Then cur_par_name = par15.Text
        update_GUI_pars()
    End Sub
    Private Sub par16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par16.CheckedChanged
        If par16.Checked Then cur_par_name = par16.Text
        update_GUI_pars()
    End Sub
    Private Sub par17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par17.CheckedChanged
        If par17.Checked Then cur_par_name = par17.Text
        update_GUI_pars()
    End Sub
    Private Sub par18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles par18.CheckedChanged
        If par18.Checked Then cur_par_name = par18.Text
        update_GUI_pars()
    End Sub
    ''' <summary>
    ''' The set_new_dir button is shown and hidden together with the directory label.
    ''' </summary>
    Private Sub txt_dir_label_start_VisibleChanged(sender As Object, e As EventArgs) Handles txt_dir_label_start.VisibleChanged
        set_new_dir.Visible = txt_dir_label_start.Visible
    End Sub
    ''' <summary>
    ''' Loads the stored txt_in_out_dir setting into the dialog's path box before showing it. Show
    ''' does not wait for the dialog, so this handler returns at once.
    ''' </summary>
    Private Sub set_new_dir_Click(sender As System.Object, e As System.EventArgs) Handles set_new_dir.Click
        My.Forms.set_new_txt.path_.Text = My.Settings.txt_in_out_dir
        My.Forms.set_new_txt.Show()
    End Sub
    ''' <summary>
    ''' Parameter limits go through the save path only while par_list is visible. save_limits is
    ''' True only for the length of that one update_GUI_pars call, so later refreshes do not save.
    ''' The project file is saved whether or not the list is visible.
    ''' </summary>
    Private Sub save_par_Click(sender As System.Object, e As System.EventArgs) Handles save_par.Click
        If par_list.Visible Then
            show_message("Saved parameter settings...", Screen_Message_Type.OK)
            save_limits = True
            update_GUI_pars()
            save_limits = False
        End If
        save_project_changes(project_file_path)
    End Sub
    ''' <summary>
    ''' The button text sets the mode: "Stop" means a run is in progress, and any other text,
    ''' together with run_section_active, starts a run. After that, the section checks at the end
    ''' may move the view to the next section.
    ''' </summary>
    Private Sub next_button_Click(sender As System.Object, e As System.EventArgs) Handles next_button.Click
        status_message.Text = ""
        If next_button.Text = "Stop" Then
            ' Any exception from Kill is discarded, so the status updates below still run if the
            ' process has already ended or never started.
            Try
                cmd.Kill()
            Catch ex As Exception
            End Try
            status_message.Text = "IPEAT Stopped..."
            status_message.Visible = True
            flash_status.Text = ""
            ' current_last_number is set to 10 on every stop path and before each run.
            current_last_number = 10
        End If
        ' The Stop branch above does not change the text, so in a stop this test fails and the
        ' ElseIf below restores "Run" and stops charter.
        If run_section_active And Not next_button.Text = "Stop" Then
            current_last_number = 10
            refresh_chart()
            cal_settings_group.Enabled = False
            ' While write_files_button still reads "Finish Setup", the run is refused and
            ' cal_settings_group stays disabled from the line above.
            If write_files_button.Text = "Finish Setup" Then
                MsgBox("Click 'Finish Setup' to" & vbCrLf & _
                        "write calibration files first", MsgBoxStyle.Information, "Files not writen")
            Else
                cal_settings_group.Enabled = True
                graphical_updates_chart.Visible = True
                status_message.Visible = True
                ' The completion message is shown only after run_swat_plus returns.
                run_swat_plus()
                show_message("Finnished running IPEAT+", 2)
            End If
        ElseIf next_button.Text = "Stop" Then
            next_button.Text = "Run"
            charter.Stop()
            graphical_updates_chart.Visible = True
            current_last_number = 10
            status_message.Visible = True
        End If
        ' Each active section clicks the button of the next one: project to parameters, parameters
        ' to observations, observations to settings, and settings to run. The checks are in
        ' reverse order, so a flag changed by one PerformClick is never tested again in the same
        ' call.
        If set_section_active Then
            run_section.PerformClick()
        End If
        If obs_section_active Then
            settings_section.PerformClick()
        End If
        If par_section_active Then
            observations_section.PerformClick()
        End If
        If prj_section_active Then
            param_section.PerformClick()
        End If

    End Sub
    ''' <summary>
    ''' Blocks every key except digits, control keys such as Backspace, '.' and '-'. Placement is
    ''' not checked, so the text can still be non-numeric, for example "1.2.3" or "--5".
    ''' </summary>
    Private Sub min_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_1.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    ''' <summary>
    ''' min_2 to min_11 repeat the same filter as min_1.
    ''' </summary>
    Private Sub min_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_2.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_3.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_4.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_5.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_6.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_7.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_8.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_9.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_10.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    Private Sub min_11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_11.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." And e.KeyChar <> "-" Then e.Handled = True
    End Sub
    ''' <summary>
    ''' All the max boxes plus min_12 and min_13 reuse min_1's filter, so any change to
    ''' min_1_KeyPress applies to them as well.
    ''' </summary>
    Private Sub max_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles max_1.KeyPress, max_2.KeyPress, max_3.KeyPress, max_4.KeyPress, max_5.KeyPress, max_6.KeyPress, max_7.KeyPress, max_8.KeyPress, max_9.KeyPress, max_10.KeyPress, max_11.KeyPress, max_12.KeyPress, max_13.KeyPress, min_12.KeyPress, min_13.KeyPress
        min_1_KeyPress(sender, e)
    End Sub
End Class
