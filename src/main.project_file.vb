' Persists a calibration project as an XML file and restores it into the form.
' save_project_changes writes the project name and TxtInOut directory, the activated entries of
' all_parameters and all_observations, and the calibration controls. open_project_routine reads
' the same element names back into those shared lists and controls, then mirrors the parameter
' list onto the par1–par11 checkboxes through check_active. Opening also records the project in
' the five recent-project settings and reads file.cio and print.prt from the TxtInOut directory.
' isvalid_project is the flag both paths set, and the open button reads it to decide whether to
' report success.
Imports System.Xml
Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Declarations "

#End Region


#Region "Project Handling"

    '''<summary>
    '''Sub saves the algorithm's parameters for a new project
    '''</summary>
    Sub save_project_changes(ByVal pjpath As String)

        ' The button is relabelled and enabled before the path is checked, so it ends up enabled
        ' even when nothing is saved.
        write_files_button.Text = "Finish Setup"
        write_files_button.Enabled = True
        ' A path made only of spaces counts as empty. In that case no file is written, and the
        ' message below tells which project detail is missing.
        If pjpath.Replace(" ", "") <> "" Then
            Using xml_writer As New XmlTextWriter(pjpath, System.Text.Encoding.UTF8)
            With xml_writer

                Dim i As Integer
                .Formatting = Formatting.Indented
                .WriteStartDocument()
                .WriteStartElement("IPEAT_plus_Project")
                .WriteStartElement("project_id")
                .WriteAttributeString("id", "prj_info")
                .WriteElementString("PrjName", pj_name_var)
                .WriteElementString("TxtInOutDir", txtinout_var)
                .WriteEndElement()

                '''save selected parameters
                .WriteStartElement("selected_parameters")
                .WriteAttributeString("id", "params")
                ' Only activated parameters are written, so deactivated ones are absent from the
                ' file and open_project_routine will leave them deactivated.
                For i = 0 To all_parameters.Count - 1
                    If all_parameters(i).activated = True Then
                        .WriteStartElement("parameter")
                        .WriteAttributeString("name", all_parameters(i).name)
                        .WriteElementString("chgtyp", all_parameters(i).change_type)
                        .WriteElementString("min", all_parameters(i).min)
                        .WriteElementString("max", all_parameters(i).max)
                        .WriteEndElement()
                    End If
                Next
                .WriteEndElement()

                '''save selected observations
                Dim obs_ins As Integer = 0
                ' obs_ins numbers the written instances 0, 1, 2… over activated observations only.
                ' If entries 2 and 5 are the only activated ones, they are saved with ids 0 and 1.
                ' The loader ignores these ids and fills all_observations from position 0 in
                ' document order.
                .WriteStartElement("selected_observations")
                .WriteAttributeString("id", "obs")
                For i = 0 To all_observations.Count - 1
                    If all_observations(i).activated = True Then
                        .WriteStartElement("observation_instance")
                        .WriteAttributeString("id", obs_ins)
                        .WriteElementString("model_object", all_observations(i).model_component)
                        .WriteElementString("object_number", all_observations(i).number)
                        .WriteElementString("obs_file", all_observations(i).file)
                        .WriteElementString("obs_variable", all_observations(i).observation_type)
                        .WriteEndElement()
                        obs_ins += 1
                    End If
                Next

                .WriteEndElement()

                '''save calibration settings
                .WriteStartElement("calibration_settings")
                .WriteAttributeString("id", "settings")

                ' The first checked box wins, in the order nse, r2, rmse, pbias, mae. If none is
                ' checked, checked_obj_function keeps the value it already held.
                If nse_checkbox.Checked Then
                    checked_obj_function = "nse"
                ElseIf r2_checkbox.Checked Then
                    checked_obj_function = "r2"
                ElseIf rmse_checkbox.Checked Then
                    checked_obj_function = "rmse"
                ElseIf pbias_checkbox.Checked Then
                    checked_obj_function = "pbias"
                ElseIf mae_checkbox.Checked Then
                    checked_obj_function = "mae"

                End If

                .WriteElementString("objective_function", checked_obj_function)
                .WriteElementString("total_years_sim", total_sim_years.Text)
                .WriteElementString("starting_year", starting_year.Text)
                .WriteElementString("warm_up", warmup_years.Text)
                ' Combo boxes are stored as SelectedIndex rather than text, so a combo with no
                ' selection writes -1, and the loader assigns that index back.
                .WriteElementString("time_step", timestep_combo.SelectedIndex.ToString)
                .WriteElementString("starting_pars", starting_pars.SelectedIndex.ToString)
                .WriteElementString("pertubation_factor", pertubation_factor.Text)
                .WriteElementString("number_of_runs", number_of_runs.Text)
                .WriteElementString("restart_mechanism", restart_mechanism.SelectedIndex.ToString)
                .WriteEndElement()

            End With
            End Using
            ' This is set only after the writer is disposed, so the flag becomes true only when
            ' the whole file was written without an exception.
            isvalid_project = True
        Else
            If pj_name_var.Replace(" ", "") = "" Then
                show_message("Please, create a project to save changes", Screen_Message_Type.warning)
            Else
                show_message("Please, select a TxtInOut to save changes", Screen_Message_Type.warning)
            End If

            ' PerformClick raises the project_section Click handler as if the user had pressed it.
            project_section.PerformClick()
            isvalid_project = False
        End If

        ' This runs on both branches, so the par checkboxes follow all_parameters whether or not a
        ' file was written.
        check_active(all_parameters)
    End Sub

    Private Sub Open_prj_button_Click(sender As Object, e As EventArgs) Handles open_prj_button.Click
        ' The flag is cleared first, so a true value left over from an earlier save or open cannot
        ' trigger the success message when this open fails.
        isvalid_project = False
        open_project_routine()

        If isvalid_project = True Then
            show_message(open_file_prj_name & " opened successfully", Screen_Message_Type.OK)
        End If
    End Sub
    Public Sub open_project_routine()
        ' check_active only ever ticks boxes, so all eleven are cleared here before the loaded
        ' parameters tick theirs.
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

        Dim obj_function As String
        new_project_routine()
        ' Here txtinout_path.Text holds the project XML path, not the TxtInOut directory; it
        ' becomes project_file_path below.
        If My.Computer.FileSystem.FileExists(txtinout_path.Text) Then



            Dim xml_settings As New XmlReaderSettings()
            ' Because DTDs are ignored and there is no resolver, doctype declarations are skipped
            ' and no external entity or resource is fetched while loading.
            xml_settings.DtdProcessing = DtdProcessing.Ignore
            xml_settings.XmlResolver = Nothing
            Dim doc As XDocument
            Using xml_reader As XmlReader = XmlReader.Create(txtinout_path.Text, xml_settings)
                doc = XDocument.Load(xml_reader)
            End Using
            Dim elem As XElement
            ' Only the first project_id element is used. A missing PrjName or TxtInOutDir child
            ' makes .Value throw on Nothing.
            For Each elem In doc.Descendants("project_id")
                open_file_prj_name = elem.Element("PrjName").Value
                open_file_txtinout_path = elem.Element("TxtInOutDir").Value
                Exit For
            Next

            pj_name_var = open_file_prj_name
            txtinout_var = open_file_txtinout_path
            project_file_path = txtinout_path.Text
            prj_name.Text = open_file_prj_name
            My.Settings.txt_in_out_dir = open_file_txtinout_path


            'parameters: only those in the file stay activated
            For i = 0 To all_parameters.Count - 1
                all_parameters(i).activated = False
            Next
            ' Each saved parameter is matched by its name attribute against all_parameters. Names
            ' with no match are skipped, and a name that appears twice takes the values of its
            ' last occurrence.
            For Each elem In doc.Descendants("parameter")
                For i = 0 To all_parameters.Count - 1
                    If all_parameters(i).name = elem.Attribute("name").Value Then
                        all_parameters(i).activated = True

                        all_parameters(i).change_type = Int(elem.Element("chgtyp").Value)
                        all_parameters(i).min = elem.Element("min").Value
                        all_parameters(i).max = elem.Element("max").Value
                    End If
                Next
            Next


            'observations

            'first, initialize all observations to false
            For i = 0 To all_observations.Count - 1
                all_observations(i).activated = False
            Next
            ' Instances are copied into all_observations(0), (1), … in document order, so the list
            ' must already hold at least as many entries as the file has instances.
            Dim observation_count As Integer = doc.Descendants("observation_instance").Count

            If observation_count > 0 Then
                Dim count_tot As Integer = 0
                For Each elem In doc.Descendants("observation_instance")

                    all_observations(count_tot).activated = True
                    all_observations(count_tot).model_component = Int(elem.Element("model_object").Value)
                    all_observations(count_tot).number = Int(elem.Element("object_number").Value)
                    all_observations(count_tot).file = elem.Element("obs_file").Value
                    all_observations(count_tot).observation_type = Int(elem.Element("obs_variable").Value)

                    count_tot += 1

                Next
                ' should_have_observations and the GUI refresh run only when at least one instance
                ' was read.
                should_have_observations(count_tot)
                update_GUI_obs()
            End If


            ' There is no Exit For here, so when several calibration_settings elements exist, the
            ' last one's values stand.
            For Each elem In doc.Descendants("calibration_settings")

                obj_function = elem.Element("objective_function").Value

                total_sim_years.Text = elem.Element("total_years_sim").Value
                starting_year.Text = elem.Element("starting_year").Value
                warmup_years.Text = elem.Element("warm_up").Value
                ' CType parses the saved index text. A value of -1 clears the selection, and a
                ' value beyond the combo's items makes the assignment throw.
                timestep_combo.SelectedIndex = CType(elem.Element("time_step").Value, Int32)
                starting_pars.SelectedIndex = CType(elem.Element("starting_pars").Value, Int32)
                pertubation_factor.Text = elem.Element("pertubation_factor").Value
                number_of_runs.Text = elem.Element("number_of_runs").Value
                restart_mechanism.SelectedIndex = CType(elem.Element("restart_mechanism").Value, Int32)

            Next

            ' A name that matches none of the five, or no calibration_settings element at all,
            ' leaves the five checkboxes unchanged.
            If obj_function = "nse" Then
                nse_checkbox.Checked = True
                r2_checkbox.Checked = False
                rmse_checkbox.Checked = False
                pbias_checkbox.Checked = False
                mae_checkbox.Checked = False
            ElseIf obj_function = "r2" Then
                nse_checkbox.Checked = False
                r2_checkbox.Checked = True
                rmse_checkbox.Checked = False
                pbias_checkbox.Checked = False
                mae_checkbox.Checked = False
            ElseIf obj_function = "rmse" Then
                nse_checkbox.Checked = False
                r2_checkbox.Checked = False
                rmse_checkbox.Checked = True
                pbias_checkbox.Checked = False
                mae_checkbox.Checked = False
            ElseIf obj_function = "pbias" Then
                nse_checkbox.Checked = False
                r2_checkbox.Checked = False
                rmse_checkbox.Checked = False
                pbias_checkbox.Checked = True
                mae_checkbox.Checked = False
            ElseIf obj_function = "mae" Then
                nse_checkbox.Checked = False
                r2_checkbox.Checked = False
                rmse_checkbox.Checked = False
                pbias_checkbox.Checked = False
                mae_checkbox.Checked = True
            End If


            ' Ticks the par boxes for parameters activated from the file, then refreshes the
            ' parameter view.
            check_active(all_parameters)

            ' The project is marked valid before the TxtInOut files are checked. Either missing
            ' file below sets the flag back to false, but by then the project is already in the
            ' recent list.
            isvalid_project = True

            save_obs_routine()

            My.Settings.txt_in_out_dir = txtinout_var
            project_section.PerformClick()
            add_recent_projects(open_file_prj_name, project_file_path)
            update_GUI_obs()

            ' file.cio and print.prt are checked independently, so a directory missing both shows
            ' two critical message boxes.
            If My.Computer.FileSystem.FileExists(My.Settings.txt_in_out_dir & "\file.cio") Then
                file_cio_file = read_text(My.Settings.txt_in_out_dir & "\file.cio")
            Else
                isvalid_project = False
                MsgBox("Could not find file.cio", MsgBoxStyle.Critical, "Invalid TxtInOut directory!")

            End If

            If My.Computer.FileSystem.FileExists(My.Settings.txt_in_out_dir & "\print.prt") Then
                print_prt_file = read_text(My.Settings.txt_in_out_dir & "\print.prt")

            Else
                isvalid_project = False
                MsgBox("Could not find print.prt", MsgBoxStyle.Critical, "Invalid TxtInOut directory!")
            End If


        Else
            ' Reached when the path does not name an existing file. Nothing is loaded, and this
            ' routine does not change isvalid_project on this path.
            show_message("Please, select a valid project file", Screen_Message_Type.OK)

        End If
    End Sub
    ''' <summary>
    ''' Puts the project at the top of the recent list as "name,path". An entry for the same project
    ''' file is dropped, the others move down, and the oldest past the fifth falls off.
    ''' </summary>
    Sub add_recent_projects(ByVal nm, ByVal pth)
        ' The new entry goes first. Older entries are compared by their ",path" ending, so
        ' reopening the same file under a different project name still replaces its old entry.
        Dim recents As New List(Of String) From {nm & "," & pth}
        For Each entry As String In {My.Settings.recent1, My.Settings.recent2, My.Settings.recent3, My.Settings.recent4, My.Settings.recent5}
            If entry <> "" AndAlso Not entry.EndsWith("," & pth) Then recents.Add(entry)
        Next
        ' Four blanks guarantee that indices 0–4 exist even when every setting was empty. Example:
        ' recent1 "A,p1" and recent2 "B,p2", the others empty; opening B at p2 gives "B,p2",
        ' "A,p1", then three blanks. With five distinct older entries the list holds six, and the
        ' old recent5 is dropped.
        recents.AddRange({"", "", "", ""})
        My.Settings.recent1 = recents(0)
        My.Settings.recent2 = recents(1)
        My.Settings.recent3 = recents(2)
        My.Settings.recent4 = recents(3)
        My.Settings.recent5 = recents(4)
        show_recent_projects()
    End Sub

    Public Sub check_active(ByVal par_list)
        ' Boxes are only set here, never cleared, so callers clear par1–par11 first when they need
        ' a fresh state. The names cn2, esco, epco, percop, dep_imp, usle_k, k_res, alpha,
        ' revap_min, surlag and lat_len map to par1 through par11 in that order.
        For i = 0 To all_parameters.Count - 1
            If all_parameters(i).activated = True Then
                If (all_parameters(i).name = "cn2") Then
                    par1.Checked = True
                End If

                If (all_parameters(i).name = "esco") Then
                    par2.Checked = True
                End If

                If (all_parameters(i).name = "epco") Then
                    par3.Checked = True
                End If

                If (all_parameters(i).name = "percop") Then
                    par4.Checked = True
                End If

                If (all_parameters(i).name = "dep_imp") Then
                    par5.Checked = True
                End If

                If (all_parameters(i).name = "usle_k") Then
                    par6.Checked = True
                End If

                If (all_parameters(i).name = "k_res") Then
                    par7.Checked = True
                End If

                If (all_parameters(i).name = "alpha") Then
                    par8.Checked = True
                End If

                If (all_parameters(i).name = "revap_min") Then
                    par9.Checked = True
                End If

                If (all_parameters(i).name = "surlag") Then
                    par10.Checked = True
                End If

                If (all_parameters(i).name = "lat_len") Then
                    par11.Checked = True
                End If
            End If
        Next
        ' Refreshes the parameter view once, after every matching box has been ticked.
        update_GUI_pars()
    End Sub

#End Region



End Class
