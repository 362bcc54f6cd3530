''' <summary>
''' Tests creating, validating, opening, saving and reopening projects through the main form's
''' buttons, as well as the recent-projects list kept in My.Settings. The harness writes project
''' files into fresh TxtInOut folders, and each test opens them as a user would. Results are then
''' read from the form's controls, its parameter list and private fields, or from the XML file
''' itself. Answer answers and logs modal message boxes, so a failed validation does not leave the
''' UI thread stuck in a dialog.
''' </summary>
Public Class ProjectTests
    ''' <summary>
    ''' Builds XML for one parameter (esco, change type 0, 0.2 to 0.8) and one observation (object
    ''' type 2, number 3, variable 1) that reads the given CSV.
    ''' </summary>
    Private Shared Function Observation(ByVal csv As String) As String
        Return "<selected_parameters id=""params""><parameter name=""esco""><chgtyp>0</chgtyp><min>0.2</min><max>0.8</max></parameter></selected_parameters>" &
            "<selected_observations id=""obs""><observation_instance id=""0""><model_object>2</model_object><object_number>3</object_number>" &
            "<obs_file>" & csv & "</obs_file><obs_variable>1</obs_variable></observation_instance></selected_observations>"
    End Function

    <Fact>
    Public Sub New_project_writes_the_project_file_with_default_settings()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim folder As String = NewTxtInOut()
                 Dim ipj As String = IO.Path.Combine(folder, "alpha.ipj")
                 form.new_project_button.PerformClick()
                 form.txtinout_path.Text = folder
                 form.prj_name.Text = "alpha"
                 ' The save dialog is answered by typing ipj into its name box and pressing Save,
                 ' so the file lands where the test then loads it.
                 Using Answer(ChooseFile(form.save_file_dialog, ipj))
                     form.save_proj.PerformClick()
                 End Using
                 Dim doc As XDocument = XDocument.Load(ipj)
                 Assert.Equal({"alpha", folder}, {doc.Descendants("PrjName").Single().Value, doc.Descendants("TxtInOutDir").Single().Value})
                 Dim settings As XElement = doc.Descendants("calibration_settings").Single()
                 ' The harness reset the settings, so these are the program's defaults: nse, 1979,
                 ' seven years with two of warm-up, 100 runs and a perturbation of 0.2.
                 Assert.Equal({"nse", "1979", "7", "2", "100", "0.2"}, {"objective_function", "starting_year", "total_years_sim", "warm_up", "number_of_runs", "pertubation_factor"}.Select(Function(n) settings.Element(n).Value))
                 Assert.True(form.project_file_name.Visible)
                 Assert.Equal({"alpha", folder}, {form.project_file_name.Text, form.txt_dir_label_start.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub New_project_checks_the_folder_then_the_name_then_the_model_files()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim empty As String = NewFolder()
                 Dim no_print As String = NewTxtInOut()
                 IO.File.Delete(IO.Path.Combine(no_print, "print.prt"))
                 ' Makes one New Project attempt and returns the status text followed by every
                 ' message box as "title|text", so each case is checked whichever channel reports
                 ' it.
                 Dim save = Function(path As String, name As String) As String
                                form.new_project_button.PerformClick()
                                form.txtinout_path.Text = path
                                form.prj_name.Text = name
                                Using log = Answer()
                                    form.save_proj.PerformClick()
                                    Return form.status_message.Text & String.Join(";", log.Seen)
                                End Using
                            End Function
                 ' The order is fixed: a blank path, then a missing folder (caught before the
                 ' blank name), then the name, then file.cio, then print.prt; the empty folder
                 ' lacks both files but only file.cio is reported.
                 Assert.Equal("Please, select a valid TxtInOut directory", save("   ", "alpha"))
                 Assert.Equal("Selected directory does not exist!", save(IO.Path.Combine(empty, "none"), " "))
                 Assert.Equal("Please, select a valid project name", save(empty, " "))
                 Assert.Equal("Invalid TxtInOut directory!|Could not find file.cio", save(empty, "alpha"))
                 Assert.Equal("Invalid TxtInOut directory!|Could not find print.prt", save(no_print, "alpha"))
                 ' Field reads the private flag; after five refused attempts, no project counts as
                 ' valid.
                 Assert.False(Field(form, "isvalid_project"))
             End Sub)
    End Sub

    <Fact>
    Public Sub Open_existing_brings_back_parameters_observations_and_settings()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile("beta", Observation(NewCsv("date,flow", "01/01/1981,2.5", "02/01/1981,3")))
                 OpenProject(form, ipj)
                 Assert.Equal("beta opened successfully", form.status_message.Text)
                 Assert.Equal("beta", form.project_file_name.Text)
                 Dim esco As main.parameter = Parameter(form, "esco")
                 ' Turning activated into 1.0 or 0.0 lets the flag and the three numbers be
                 ' compared as one array.
                 Assert.Equal({1.0, 0.0, 0.2, 0.8}, {If(esco.activated, 1.0, 0.0), esco.change_type, esco.min, esco.max})
                 Assert.True(form.par2.Checked)
                 ' model_object 2 reloads as "HRU" and obs_variable 1 as "Flow"; the second
                 ' observation row stays hidden because the project holds only one.
                 Assert.Equal({"HRU", "3", "Flow"}, {form.object_type_1.Text, form.object_number_1.Text, form.observation_type_1.Text})
                 Assert.False(form.observation_file_2.Visible)
                 Assert.Equal({"1979", "7", "2", "100"}, {form.starting_year.Text, form.total_sim_years.Text, form.warmup_years.Text, form.number_of_runs.Text})
                 Assert.True(form.nse_checkbox.Checked)
             End Sub)
    End Sub

    <Fact>
    Public Sub Open_refuses_a_project_whose_folder_lacks_file_cio()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile()
                 ' Without file.cio, opening raises exactly one message box and does not reach the
                 ' success message.
                 IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(ipj), "file.cio"))
                 Using log = Answer()
                     OpenProject(form, ipj)
                     Assert.Equal({"Invalid TxtInOut directory!|Could not find file.cio"}, log.Seen)
                 End Using
                 Assert.False(Field(form, "isvalid_project"))
                 Assert.NotEqual("demo opened successfully", form.status_message.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Project_file_round_trip_keeps_parameters_observations_and_settings()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile("gamma")
                 Dim csv_file As String = NewCsv("date,flow", "01/01/1981,2.5", "02/01/1981,3")
                 OpenProject(form, ipj)
                 form.param_section.PerformClick()
                 form.par1.Checked = True
                 form.max_1.Text = "35"
                 form.save_par.PerformClick()
                 form.observations_section.PerformClick()
                 form.object_type_1.SelectedIndex = 1
                 form.object_number_1.Text = "7"
                 form.observation_file_1.Text = csv_file
                 form.save_obs.PerformClick()
                 form.settings_section.PerformClick()
                 form.r2_checkbox.Checked = True
                 form.starting_year.Text = "2000"
                 form.total_sim_years.Text = "10"
                 form.timestep_combo.SelectedIndex = 1
                 form.save_cal_settings.PerformClick()

                 ' A fresh form first opens a project with only z active, so reopening gamma has
                 ' to replace z and not just add to an empty list.
                 form = OpenMain()
                 Dim other As String = NewProjectFile("other", "<selected_parameters><parameter name=""z""><chgtyp>1</chgtyp><min>1</min><max>2</max></parameter></selected_parameters>")
                 OpenProject(form, other)
                 OpenProject(form, ipj)
                 Assert.Equal({"cn2"}, form.all_parameters.Cast(Of main.parameter)().Where(Function(p) p.activated).Select(Function(p) p.name))
                 ' min keeps cn2's default of -20, while max carries the saved 35.
                 Assert.Equal({-20.0, 35.0}, {Parameter(form, "cn2").min, Parameter(form, "cn2").max})
                 Assert.Equal({"Landscape Unit", "7", csv_file}, {form.object_type_1.Text, form.object_number_1.Text, form.observation_file_1.Text})
                 ' The private obs_1 series shows that the CSV was parsed again on open, its first
                 ' flow being 2.5.
                 Dim flows As Dictionary(Of String, Double) = Field(form, "obs_1").flow_ts
                 Assert.Equal(2.5, flows.Values.First())
                 Assert.True(form.r2_checkbox.Checked)
                 Assert.False(form.nse_checkbox.Checked)
                 ' Timestep index 1 reloads as "Monthly"; ticking r2 replaced nse as the
                 ' objective.
                 Assert.Equal({"2000", "10", "Monthly"}, {form.starting_year.Text, form.total_sim_years.Text, form.timestep_combo.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub Recent_projects_are_listed_newest_first_open_and_close_up()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim first As String = NewProjectFile("first")
                 Dim second As String = NewProjectFile("second")
                 OpenProject(form, first)
                 OpenProject(form, second)
                 ' Each entry is stored as name, comma, path, with the newest in recent1.
                 Assert.Equal({"second,", "first,"}, {My.Settings.recent1.Substring(0, 7), My.Settings.recent2.Substring(0, 6)})
                 Assert.True(form.recent_bu_2.Visible And form.rr2.Visible And Not form.recent_bu_3.Visible)
                 ' A recent button shows the name, four spaces and then the path.
                 Assert.Equal("first    " & first, form.recent_bu_2.Text)

                 form.recent_bu_2.PerformClick()
                 Assert.Equal("first", form.project_file_name.Text)
                 Assert.Equal("first," & first, My.Settings.recent1)

                 ' rr1 removes the top entry, and the list closes up through recent_ticker, so the
                 ' settings are read only after that timer stops.
                 form.rr1.PerformClick()
                 WaitFor(Function() Not form.recent_ticker.Enabled)
                 Assert.Equal({"second," & second, ""}, {My.Settings.recent1, My.Settings.recent2})
                 Assert.False(form.recent_bu_2.Visible)

                 ' A new My.Forms instance shows that the list is rebuilt from the stored settings
                 ' when the form loads.
                 My.MyProject.Forms.main = Nothing
                 form = My.MyProject.Forms.main
                 form.Show()
                 Assert.True(form.recent_bu_1.Visible)
                 Assert.Equal("second    " & second, form.recent_bu_1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Recent_list_moves_a_reopened_project_to_the_top_and_keeps_five()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 ' Opens p1 to p6 and then p4 again: five entries are kept newest first, p4 moves
                 ' to the top without a duplicate, and p1 drops off.
                 Dim files = Enumerable.Range(1, 6).Select(Function(i) NewProjectFile("p" & i)).ToList()
                 files.ForEach(Sub(ipj) OpenProject(form, ipj))
                 OpenProject(form, files(3))
                 Assert.Equal({"p4", "p6", "p5", "p3", "p2"}, {My.Settings.recent1, My.Settings.recent2, My.Settings.recent3, My.Settings.recent4, My.Settings.recent5}.Select(Function(r) r.Split(","c)(0)))
             End Sub)
    End Sub
End Class

Public Class SetNewTxtInOutTests
    <Fact>
    Public Sub Change_button_opens_the_dialog_which_stores_the_chosen_folder()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile()
                 OpenProject(form, ipj)
                 Assert.True(form.set_new_dir.Visible)
                 form.set_new_dir.PerformClick()
                 Pump()
                 Dim dialog As set_new_txt = My.MyProject.Forms.set_new_txt
                 Assert.True(dialog.Visible)
                 ' The dialog starts on the folder of the open project.
                 Assert.Equal(IO.Path.GetDirectoryName(ipj), dialog.path_.Text)
                 For Each button As Button In {dialog.browse, dialog.save_button}
                     ' Both buttons must lie inside the client area, or the user could not reach
                     ' them.
                     Assert.True(dialog.ClientRectangle.Contains(button.Bounds), button.Name & " lies outside the dialog")
                 Next
                 Dim other As String = NewFolder()
                 ' The folder dialog is answered by setting its selected path and returning OK, so
                 ' browse copies other into path_.
                 Using Answer(ChooseFolder(dialog.Folder_Selection, other))
                     dialog.browse.PerformClick()
                 End Using
                 Assert.Equal(other, dialog.path_.Text)
                 ' Saving stores the folder in txt_in_out_dir and disposes the dialog; set_new_dir
                 ' then hides once the parameter section is chosen.
                 dialog.save_button.PerformClick()
                 Assert.Equal(other, My.Settings.txt_in_out_dir)
                 Assert.True(dialog.IsDisposed)
                 form.param_section.PerformClick()
                 Assert.False(form.set_new_dir.Visible)
             End Sub)
    End Sub
End Class
