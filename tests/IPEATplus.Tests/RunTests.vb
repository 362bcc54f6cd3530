''' <summary>
''' Drives the calibration engine from the run page and checks that the chart follows it, that Stop
''' ends its process and that a missing engine is reported. SetUp opens a project with cn2 and one
''' observation, writes the run files and stores the engine path in the settings. The engine
''' executable is expected next to the test assembly. ChartTests calls refresh_chart directly
''' against a best-objective file, with and without that file present.
''' </summary>
Public Class RunTests
    ''' <summary>
    ''' Opens a project with one parameter and one observation, writes its files with Finish Setup
    ''' and points the engine setting at engine.
    ''' </summary>
    Private Shared Sub SetUp(ByVal form As main, ByVal engine As String)
        ' Four dated values with no header row.
        Dim csv As String = NewCsv("01/01/1981,2.5", "02/01/1981,4", "03/01/1981,3.5", "04/01/1981,1")
        ' Twenty runs, so the first test expects one chart point for each run from 1 to 20.
        OpenProject(form, NewProjectFile("run", "<selected_parameters><parameter name=""cn2""><chgtyp>0</chgtyp><min>-20</min><max>20</max></parameter></selected_parameters>" &
                     "<selected_observations><observation_instance><model_object>0</model_object><object_number>1</object_number><obs_file>" & csv &
                     "</obs_file><obs_variable>1</obs_variable></observation_instance></selected_observations>", 20))
        form.run_section.PerformClick()
        form.write_files_button.PerformClick()
        ' The engine path is read from the settings, so changing it later switches the executable
        ' that the next Run starts.
        My.Settings("engine_path") = engine
    End Sub

    Private Shared ReadOnly engine As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IPEAT_plus_cal.exe")

    <Fact>
    Public Sub Run_follows_the_engine_on_the_chart_until_it_finishes()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 SetUp(form, engine)
                 Dim clock As Stopwatch = Stopwatch.StartNew()
                 ' Run must return within a second, meaning the engine does not block the UI
                 ' thread, and the button shows Stop while it runs.
                 form.next_button.PerformClick()
                 Assert.InRange(clock.ElapsedMilliseconds, 0, 999)
                 Assert.Equal("Stop", form.next_button.Text)
                 WaitFor(Function() form.status_message.Text.StartsWith("Model evaluation"))
                 WaitFor(Function() form.status_message.Text = "IPEAT+ Finished running...", 60)
                 Assert.Equal("Run", form.next_button.Text)
                 Dim points = form.graphical_updates_chart.Series("R2").Points
                 Assert.Equal(Enumerable.Range(1, 20).Select(Function(i) CSng(i)), points.Select(Function(p) p.X))
                 ' Zip pairs each point with the next one; no Y may rise above the one before it.
                 Assert.True(points.Zip(points.Skip(1), Function(a, b) b.Y <= a.Y).All(Function(falling) falling))
                 Assert.True(points.First().Y > 0)
             End Sub)
    End Sub

    <Fact>
    Public Sub Stop_kills_the_engine_and_a_missing_engine_is_reported()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 SetUp(form, engine)
                 form.next_button.PerformClick()
                 ' Waits for three points so the engine is really running; cmd is kept so the test
                 ' can check that its process exits within five seconds of Stop.
                 WaitFor(Function() form.graphical_updates_chart.Series("R2").Points.Count >= 3)
                 Dim running As Process = form.cmd
                 form.next_button.PerformClick()
                 Assert.Equal({"IPEAT Stopped...", "Run"}, {form.status_message.Text, form.next_button.Text})
                 Assert.True(running.WaitForExit(5000))

                 ' A path in a new empty folder, so the executable cannot be found.
                 My.Settings("engine_path") = IO.Path.Combine(NewFolder(), "IPEAT_plus_cal.exe")
                 Using log = Answer()
                     form.next_button.PerformClick()
                     Assert.Equal("Cannot start Calibration|Could not find executable" & vbCrLf & "IPEAT_plus_cal.exe", log.Seen.First())
                 End Using
             End Sub)
    End Sub
End Class

Public Class ChartTests
    <Fact>
    Public Sub Refresh_chart_plots_run_and_value_of_each_line_and_falls_back_without_a_file()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 ' An empty folder with no IPEAT_ParaOBJbest.out makes the chart fall back to two
                 ' points at zero and an X axis that ends at 20.
                 My.Settings.txt_in_out_dir = NewFolder()
                 form.refresh_chart()
                 Dim chart = form.graphical_updates_chart
                 Assert.Equal({New PointF(1, 0), New PointF(2, 0)}, chart.Series("R2").Points)
                 Assert.Equal(20.0, chart.ChartAreas("ChartArea1").AxisX.Maximum)

                 ' A header row followed by run and value pairs; the last row is spaced
                 ' differently, so parsing must not depend on column positions.
                 IO.File.WriteAllText(IO.Path.Combine(My.Settings.txt_in_out_dir, "IPEAT_ParaOBJbest.out"),
                                      "  RUN      OBJ_BEST" & vbCrLf & "     1     0.5" & vbCrLf & "     2     0.25" & vbCrLf & "    3   0.125" & vbCrLf)
                 form.refresh_chart()
                 Assert.Equal({New PointF(1, 0.5F), New PointF(2, 0.25F), New PointF(3, 0.125F)}, chart.Series("R2").Points)
                 Assert.Equal("Number Of runs", chart.ChartAreas("ChartArea1").AxisX.Title)
             End Sub)
    End Sub
End Class
