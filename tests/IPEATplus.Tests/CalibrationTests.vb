''' <summary>
''' Drives the main form through its buttons and fields and checks what it shows and writes:
''' observation rows that are added, removed and saved, calibration settings with their single
''' objective choice and warm-up check, and the engine files that Finish Setup writes next to the
''' project file. Each test body runs inside OnUI and opens a new form with OpenMain, and most tests
''' then load a project made by NewProjectFile through OpenProject before clicking a section button.
''' Messages the form raises are caught inside an Answer block, and the assertions read each one as
''' a caption and a text joined by a bar. Saved results are checked both in the form's fields and by
''' loading the project file as XML.
''' </summary>
Public Class ObservationTests
    <Fact>
    Public Sub Rows_are_added_and_removed_and_save_reads_each_file()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile()
                 OpenProject(form, ipj)
                 form.observations_section.PerformClick()
                 Assert.True(form.observation_file_1.Visible)
                 ' Two clicks on the first row's button bring up rows 2 and 3.
                 form.obs_add_remove_1.PerformClick()
                 form.obs_add_remove_1.PerformClick()
                 Assert.True(form.observation_file_3.Visible)
                 form.object_number_1.Text = "1,004"
                 ' The header line and the blank line are not read as values: only 2.5 and 3 end
                 ' up in obs_1's flow series.
                 form.observation_file_1.Text = NewCsv("date,flow", "01/01/1981,2.5", "", "02/01/1981,3")
                 ' Index 2 of the object type list reads back as "HRU".
                 form.object_type_2.SelectedIndex = 2
                 form.object_number_2.Text = "9"
                 form.observation_type_2.SelectedIndex = 1
                 ' The date is read day first, so 05/03/1982 becomes 5 March 1982, and its key is
                 ' that DateTime's ToString(), as the check on second shows.
                 form.observation_file_2.Text = NewCsv("05/03/1982,7")
                 form.obs_add_remove_3.PerformClick()
                 Assert.False(form.observation_file_3.Visible)
                 ' The first row's "1,004" already reads "1004" here, before any save.
                 Assert.Equal({"1004", "HRU", "9"}, {form.object_number_1.Text, form.object_type_2.Text, form.object_number_2.Text})

                 Using log = Answer()
                     form.save_obs.PerformClick()
                     Assert.Empty(log.Seen)
                 End Using
                 Dim first As Dictionary(Of String, Double) = Field(form, "obs_1").flow_ts
                 Dim second As Dictionary(Of String, Double) = Field(form, "obs_2").flow_ts
                 Assert.Equal({2.5, 3.0}, first.Values)
                 Assert.Equal(7.0, second(New DateTime(1982, 3, 5).ToString()))
                 ' Only two object_number elements are saved, so the removed third row leaves
                 ' nothing in the project file.
                 Assert.Equal({"1004", "9"}, XDocument.Load(ipj).Descendants("object_number").Select(Function(n) n.Value))
             End Sub)
    End Sub

    <Fact>
    Public Sub Rows_stop_at_nine()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 form.observations_section.PerformClick()
                 For i As Integer = 1 To 9
                     form.obs_add_remove_1.PerformClick()
                 Next
                 ' Nine clicks reach row 9, and the extra line marker then shows as well.
                 Assert.True(form.observation_file_9.Visible)
                 Assert.True(form.more_observation_lines.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub Save_refuses_a_missing_file_and_a_non_number()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 OpenProject(form, NewProjectFile())
                 form.observations_section.PerformClick()
                 Using log = Answer()
                     form.save_obs.PerformClick()
                     form.observation_file_1.Text = "/no/such/file.csv"
                     form.save_obs.PerformClick()
                     form.obs_add_remove_1.PerformClick()
                     form.object_number_2.Text = "9"
                     form.observation_file_1.Text = NewCsv("01/01/1981,2")
                     form.object_number_1.Text = "x1"
                     form.save_obs.PerformClick()
                     ' Both the empty file box and the path that does not exist give the same
                     ' message, so the first two entries collapse to one.
                     Assert.Equal({"Missing Observation File|Please select observations file" & vbCrLf & "for Reach 1"}, log.Seen.Take(2).Distinct())
                     Assert.EndsWith("|One or more of the values" & vbCrLf & "entered are not valid", log.Seen(2))
                     ' After the refused save, the first box reads 1 rather than x1.
                     Assert.Equal({"1", "9"}, {form.object_number_1.Text, form.object_number_2.Text})
                 End Using
             End Sub)
    End Sub
End Class

Public Class CalibrationSettingsTests
    <Fact>
    Public Sub Objectives_act_as_one_choice_and_save_stores_the_period()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile()
                 OpenProject(form, ipj)
                 form.settings_section.PerformClick()
                 form.r2_checkbox.Checked = True
                 ' Checking R2 clears NSE, so only one objective is ever chosen.
                 Assert.False(form.nse_checkbox.Checked)
                 form.starting_year.Text = "2000"
                 form.total_sim_years.Text = "10"
                 form.warmup_years.Text = "2"
                 form.save_cal_settings.PerformClick()
                 ' Comparison starts after the warm-up, 2000 + 2 = 2002, and ends at the last
                 ' simulated year, 2000 + 10 - 1 = 2009.
                 Assert.Equal("The first 2 years will be used for model warmup" & vbCrLf & "Only years from 2002 to 2009 will be compared to observations", form.status_message.Text)
                 Dim saved As XElement = XDocument.Load(ipj).Descendants("calibration_settings").Single()
                 Assert.Equal({"r2", "2000", "10", "2"}, {"objective_function", "starting_year", "total_years_sim", "warm_up"}.Select(Function(n) saved.Element(n).Value))
             End Sub)
    End Sub

    <Fact>
    Public Sub Save_refuses_a_warm_up_as_long_as_the_period_and_an_empty_box()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile()
                 OpenProject(form, ipj)
                 form.settings_section.PerformClick()
                 Dim before As String = IO.File.ReadAllText(ipj)
                 form.warmup_years.Text = "7"
                 form.save_cal_settings.PerformClick()
                 Assert.StartsWith("The lenth of warm up duration", form.status_message.Text)
                 ' A refused warm-up leaves the project file byte for byte as it was.
                 Assert.Equal(before, IO.File.ReadAllText(ipj))
                 form.warmup_years.Text = "2"
                 form.starting_year.Text = ""
                 Using log = Answer()
                     form.save_cal_settings.PerformClick()
                     Assert.Equal("Empty Entries", log.Seen.Single().Split("|"c)(0))
                 End Using
             End Sub)
    End Sub
End Class

Public Class FinishSetupTests
    <Fact>
    Public Sub Finish_setup_writes_the_engine_files_into_the_txtinout_folder()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim csv As String = NewCsv("date,flow", "01/01/1981,2.5", "01/01/1980,9")
                 Dim ipj As String = NewProjectFile("demo", "<selected_parameters><parameter name=""cn2""><chgtyp>0</chgtyp><min>-20</min><max>20</max></parameter>" &
                     "<parameter name=""esco""><chgtyp>1</chgtyp><min>0.1</min><max>0.9</max></parameter></selected_parameters>" &
                     "<selected_observations><observation_instance><model_object>0</model_object><object_number>3</object_number><obs_file>" & csv &
                     "</obs_file><obs_variable>1</obs_variable></observation_instance></selected_observations>")
                 Dim folder As String = IO.Path.GetDirectoryName(ipj)
                 OpenProject(form, ipj)
                 form.run_section.PerformClick()
                 form.write_files_button.PerformClick()
                 Dim read = Function(name As String) IO.File.ReadAllLines(IO.Path.Combine(folder, name))

                 ' Change type 0 is written as pctchg and change type 1 as abschg.
                 Assert.Equal({"   2", "cn2            pctchg     -20     20", "esco           abschg     0.1    0.9"}, read("parameters.cal").Skip(1).Where(Function(l) l.Trim() <> "" And Not l.StartsWith("NAME")))
                 Assert.Contains("1979         0      1985", String.Join(" ", read("time.sim")))
                 Dim control As String() = read("IPEAT_Control.set")
                 Assert.Equal({"0.2", "100"}, {control(1).Split(" "c)(0), control(2).Split(" "c)(0)})
                 Assert.Equal({"3", "1", "1"}, {control(12).Trim(), control(14).Trim(), control(18).Trim()})
                 Dim observed As String() = read("IPEAT_ObsDay3.set")
                 ' The file has one header line plus one line for each day from 1981 to 1985, with
                 ' 366 days for 1984, so the 1980 value in the csv has no line here.
                 Assert.Equal(1 + 365 + 365 + 366 + 365 + 365, observed.Length)
                 Assert.StartsWith("1981" & vbTab & " 1" & vbTab & " 1" & vbTab & "   2.5", observed(1))
                 ' Days without an observation get -99.
                 Assert.StartsWith("1985" & vbTab & "12" & vbTab & "31" & vbTab & "   -99", observed.Last())
                 Dim cal As String() = read("calibration.cal")
                 ' The count on the second line of calibration.cal equals the number of lines
                 ' after the first three.
                 Assert.Equal(CInt(cal(1)), cal.Length - 3)
                 Dim para As String() = read("IPEAT_Para.set")
                 ' The count on the second line of IPEAT_Para.set equals the number of lines after
                 ' the first four, and the lines that end in " 1" are the two selected parameters.
                 Assert.Equal(CInt(para(1)), para.Length - 4)
                 Assert.Equal({"cn2", "esco"}, para.Skip(4).Where(Function(l) l.EndsWith(" 1")).Select(Function(l) l.Split(" "c)(0)))
                 Assert.Contains("calibration.cal", read("file.cio").Single(Function(l) l.StartsWith("chg")))
                 Assert.Equal("channel_sd y y y y", String.Join(" ", read("print.prt").Single(Function(l) l.StartsWith("channel_sd")).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)))
                 Assert.Equal("Setup Done", form.write_files_button.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Finish_setup_needs_a_folder_and_run_needs_finish_setup()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 form.run_section.PerformClick()
                 Using log = Answer()
                     form.write_files_button.PerformClick()
                     form.next_button.PerformClick()
                     ' Without a folder, Finish Setup refuses first, and Run then refuses because
                     ' no files were written.
                     Assert.Equal({"No TxtInOut Folder Selected", "Files not writen"}, log.Seen.Select(Function(s) s.Split("|"c)(0)))
                 End Using
                 Assert.Equal("Run", form.next_button.Text)
             End Sub)
    End Sub
End Class
