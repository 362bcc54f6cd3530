' Runs the configured calibration engine as a hidden child process and turns its console output
' into a status line and a live chart of the objective value per run, and it also drives the start
' page where a project is created or opened. run_swat_plus starts the process and the charter
' timer. Every output or error line arrives on a background thread in Async_Data_Received, which
' hands it to the UI thread for Sync_Output and refresh_chart. refresh_chart rereads the
' best-objective file from My.Settings.txt_in_out_dir on each line, so that setting must point at
' the run directory before the engine starts. The start-page handlers share one path box and one
' browse button between a new-project mode and an open-project mode, told apart by whether
' prj_name is visible, and Save_proj_Click ends by clicking project_section to redraw the summary.
Imports System.Globalization
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Launches the engine with all three standard streams redirected and no console window. The
    ''' working directory is switched first, and with UseShellExecute off the child inherits it, so
    ''' the engine runs inside the TxtInOut directory.
    ''' </summary>
    Private Sub run_swat_plus()


        next_button.Text = "Stop"
        flash_status.Text = " Running SWAT+"
        flash_status.Visible = True
        flasher.Start()

        My.Computer.FileSystem.CurrentDirectory = My.Settings.txt_in_out_dir
        Dim output_encoding As Encoding = Nothing
        Try
            ' Stops any earlier engine still held in cmd; the exception raised when cmd was never
            ' started or has already exited is swallowed so a new run can begin.
            cmd.Kill()
        Catch ex As Exception

        End Try
        status_message.Text = ""
        psi = New System.Diagnostics.ProcessStartInfo(My.Settings.engine_path)
        ' Console programs on Windows write in the OEM code page, so both redirected streams are
        ' decoded with the OEM page of the current UI culture to keep non-ASCII text readable.
        output_encoding = Encoding.GetEncoding(CultureInfo.CurrentUICulture.TextInfo.OEMCodePage)
        'Redirect the output to a stream
        With psi
            .UseShellExecute = False
            .RedirectStandardError = True
            .RedirectStandardOutput = True
            .RedirectStandardInput = True
            .CreateNoWindow = True
            .StandardOutputEncoding = output_encoding
            .StandardErrorEncoding = output_encoding
        End With

        'create new instance of the process
        cmd = New System.Diagnostics.Process() With {.StartInfo = psi, .EnableRaisingEvents = True}

        'ceate handlers
        AddHandler cmd.ErrorDataReceived, AddressOf Async_Data_Received
        ' Standard output and standard error share one handler, so lines from either stream feed
        ' the same status line and chart refresh.
        AddHandler cmd.OutputDataReceived, AddressOf Async_Data_Received
        'Start the process
        Try
            ' The charter timer is started before the process, so refresh_trigger starts counting
            ' down as soon as the run does.
            start_graphical_updates()
            cmd.Start()
        Catch ex As Exception
            MsgBox("Could not find executable" & vbNewLine & "IPEAT_plus_cal.exe", MsgBoxStyle.Critical, "Cannot start Calibration")
            Exit Sub
        End Try

        'start Asynchronous reading of Data
        cmd.BeginOutputReadLine()
        ' The asynchronous reads begin only after Start succeeded; from here each line raises
        ' Async_Data_Received on a thread-pool thread, not the UI thread.
        cmd.BeginErrorReadLine()
        flash_status.Visible = False
        flasher.Start()
    End Sub
    Public Sub start_graphical_updates()

        charter.Start()

    End Sub
    ''' <summary>
    ''' Runs off the UI thread, so every control access goes through Me.Invoke, which blocks until
    ''' the UI thread has run the delegate. The chart is redrawn for every line in both branches;
    ''' the branch only decides whether refresh_trigger, which charter_Tick counts down, is set back
    ''' to 7 once it has reached zero or below.
    ''' </summary>
    Private Sub Async_Data_Received(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        Me.Invoke(New InvokeWithString(AddressOf Sync_Output), e.Data)
        If refresh_trigger <= 0 Then
            Me.Invoke(New MethodInvoker(AddressOf refresh_chart))
            refresh_trigger = 7
        Else
            Me.Invoke(New MethodInvoker(AddressOf refresh_chart))
        End If

    End Sub
    'call from the thread safe delegate
    Private Sub Sync_Output(ByVal text As String)
        status_message.Visible = True
        ' e.Data is Nothing when a stream closes, and a VB string compared with = Nothing is also
        ' true when empty, so both cases are skipped. Lines of only spaces are skipped next, which
        ' leaves the last meaningful message on screen.
        If Not (text = Nothing) Then
            If Not (text.Replace(" ", "") = "") Then
                status_message.Text = text
            End If
        End If
    End Sub
    Private Sub flasher_Tick(sender As Object, e As EventArgs) Handles flasher.Tick
        If flash_status.Visible = True Then
            flash_status.Visible = False
        Else
            flash_status.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Only decrements the counter; Async_Data_Received is where it is read and reset, so it keeps
    ''' falling below zero between output lines.
    ''' </summary>
    Private Sub charter_Tick(sender As Object, e As EventArgs) Handles charter.Tick
        refresh_trigger -= 1
    End Sub

    ''' <summary>
    ''' Rebuilds the whole chart from the best-objective file on every call rather than appending to
    ''' it, after first checking for the engine's pause message. Any failure while reading or
    ''' plotting, such as a missing file or a line with too few fields, falls to the Catch, which
    ''' draws a flat two-point line.
    ''' </summary>
    Public Sub refresh_chart()
        ' When the engine prints its pause prompt the run is treated as finished: the next
        ' button's click handler runs, the process is killed, and current_last_number goes back to
        ' 10 so the next run's axis starts small.
        If status_message.Text.StartsWith("Fortran Pause") Then
            next_button.PerformClick()

            Try
                cmd.Kill()
            Catch ex As Exception

            End Try
            status_message.Text = "IPEAT+ Finished running..."
            status_message.Visible = True
            flash_status.Text = ""
            current_last_number = 10
        End If
        Try
            ' The output file is copied and the copy is read, so parsing works on a snapshot taken
            ' at this moment.
            FileCopy(My.Settings.txt_in_out_dir & "\IPEAT_ParaOBJbest.out", My.Settings.txt_in_out_dir & "\tmp.ipt")
            ' Split on carriage return only, so with CR LF line ends every element after the first
            ' begins with the leftover line feed.
            Dim data_array() As String = read_text(My.Settings.txt_in_out_dir & "\tmp.ipt").Split(vbCr)
            ' The first element and the last one (the remainder after the final line end) are not
            ' counted. Example: one heading line and three run lines, each ending in CR LF, split
            ' into five elements, giving 3 runs at indexes 1 to 3.
            Dim num_of_calibrations As Integer = data_array.Count - 2

            ' VB array bounds are upper bounds, so these arrays hold n+1 slots and the loop fills
            ' them from index 1.
            Dim run_numbers(num_of_calibrations) As Integer
            Dim objective_values(num_of_calibrations) As Double
            Dim counter As Integer
            ' An empty file splits into one element, giving -1 runs and empty arrays, so this
            ' assignment throws and the Catch draws the flat line.
            run_numbers(0) = 0
            counter = 1
            graphical_updates_chart.Series.Clear()
            ' The title follows checked_obj_function; a value matching none of the cases leaves
            ' the previous title in place.
            If checked_obj_function = "nse" Then
                graphical_updates_chart.Titles(0).Text = "Evolution Of 1-NSE"
            ElseIf checked_obj_function = "r2" Then
                graphical_updates_chart.Titles(0).Text = "Evolution Of 1-r2"
            ElseIf checked_obj_function = "rmse" Then
                graphical_updates_chart.Titles(0).Text = "Evolution Of 1-RMSE"
            ElseIf checked_obj_function = "pbias" Then
                graphical_updates_chart.Titles(0).Text = "Evolution Of 1-PBIAS"
            ElseIf checked_obj_function = "mae" Then
                graphical_updates_chart.Titles(0).Text = "Evolution Of 1-MSE"
            End If
            graphical_updates_chart.Series.Add("R2")
            graphical_updates_chart.Series("R2").ChartType = SeriesChartType.Line
            ' The axis limit grows by at most one step per call, and only when the run count
            ' passes it: +10 below 20, +30 from 20 to 49, +50 after that. Starting from 10, a
            ' count of 15 lifts it to 20, then 25 lifts it to 50 and 60 lifts it to 100. While the
            ' count stays within the limit, the axis keeps whatever the last call set.
            If num_of_calibrations > current_last_number Then
                If current_last_number < 20 Then
                    current_last_number += 10
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = current_last_number
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 0
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 5
                ElseIf current_last_number > 19 And current_last_number < 50 Then
                    current_last_number += 30
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = current_last_number
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 0
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 5
                Else
                    current_last_number += 50
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = current_last_number
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 0
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 10
                End If
            End If
            ' These checks go in descending order, so the smallest bound that still holds sets the
            ' maximum. The minimum and interval are then replaced below, leaving a 100-run window
            ' ending at that bound. For 350 runs the axis spans 250 to 400. Above 5000 runs the
            ' maximum is the number of runs.
            If num_of_calibrations > 100 Then
                If num_of_calibrations <= 5000 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 5000
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 1000
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 20
                Else
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = num_of_calibrations
                End If

                If num_of_calibrations <= 1000 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 1000
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 800
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 20
                End If

                If num_of_calibrations <= 900 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 900
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 700
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 20
                End If
                If num_of_calibrations <= 800 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 800
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 600
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 20
                End If
                If num_of_calibrations <= 700 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 700
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 500
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 20
                End If
                If num_of_calibrations <= 600 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 600
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 400
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 20
                End If
                If num_of_calibrations <= 500 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 500
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 300
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 100
                End If
                If num_of_calibrations <= 400 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 400
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 200
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 50
                End If
                If num_of_calibrations <= 300 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 300
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 150
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 25
                End If

                If num_of_calibrations <= 200 Then
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 200
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 100
                    graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 25
                End If

                ' The window start is set 100 below the run count, so the axis spans from n-100 up
                ' to the bound picked above and is at least 100 wide; for 150 runs it spans 50 to
                ' 200.
                graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = num_of_calibrations - 100
                graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 20
            End If

            graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Title = "Number Of runs"
            If checked_obj_function = "nse" Then
                graphical_updates_chart.ChartAreas("ChartArea1").AxisY.Title = "Objective funtion: min(1-NSE)"
            ElseIf checked_obj_function = "r2" Then
                graphical_updates_chart.ChartAreas("ChartArea1").AxisY.Title = "Objective funtion: min(1-R2)"
            ElseIf checked_obj_function = "rmse" Then
                graphical_updates_chart.ChartAreas("ChartArea1").AxisY.Title = "Objective funtion: min(1-RMSE)"
            ElseIf checked_obj_function = "pbias" Then
                graphical_updates_chart.ChartAreas("ChartArea1").AxisY.Title = "Objective funtion: min(1-PBIAS)"
            ElseIf checked_obj_function = "mae" Then
                graphical_updates_chart.ChartAreas("ChartArea1").AxisY.Title = "Objective funtion: min(1-MSE)"
            End If
            ' Reading starts one past the axis minimum, so only runs inside the visible window are
            ' plotted: indexes 1 to n when the minimum is 0, the last 100 lines once n exceeds
            ' 100. k is a Double because the minimum is, and it is converted to Integer when it is
            ' used as an index.
            For k As Double = graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum + 1 To num_of_calibrations
                Dim this_line As String = data_array(k)
                ' Each pass turns pairs of spaces into single ones and so roughly halves every
                ' gap; six passes bring a gap of up to 64 spaces down to one.
                For i As Integer = 0 To 5
                    this_line = this_line.Replace("  ", " ")
                Next
                ' After collapsing, field 0 holds what precedes the first space (the leftover line
                ' feed), field 1 is the run number and field 2 is the objective value. Val reads
                ' the leading number and gives 0 for non-numeric text, so a malformed value plots
                ' at zero, while a missing field throws into the Catch.
                Dim run_number As Double = Val(this_line.Split(" ")(1))
                Dim objective_value As Double = Val(this_line.Split(" ")(2))
                ' run_numbers holds Integers, so a fractional run number is rounded when stored,
                ' and that rounded value is the X plotted.
                run_numbers(counter) = run_number
                objective_values(counter) = objective_value

                graphical_updates_chart.Series("R2").Points.AddXY(run_numbers(counter), objective_values(counter))
                ' Update forces a redraw after each point is added.
                graphical_updates_chart.Update()
                counter += 1
            Next
        Catch ex As Exception
            ' Resets the axis to 0..20 and plots two zero points so the chart area is still drawn
            ' without data; current_last_number is left as it was.
            graphical_updates_chart.Series.Clear()
            graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Title = "number of runs"
            graphical_updates_chart.ChartAreas("ChartArea1").AxisY.Title = "Objective funtion"
            graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Minimum = 0
            graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Maximum = 20
            graphical_updates_chart.ChartAreas("ChartArea1").AxisX.Interval = 5
            graphical_updates_chart.Series.Add("R2")
            graphical_updates_chart.Series("R2").ChartType = SeriesChartType.Line
            graphical_updates_chart.Series("R2").Points.AddXY(1, 0)
            graphical_updates_chart.Series("R2").Points.AddXY(2, 0)
            graphical_updates_chart.Update()
        End Try


    End Sub

    Private Sub Minimise_button_Click(sender As Object, e As EventArgs) Handles minimise_button.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub Close_button_Click(sender As Object, e As EventArgs) Handles close_button.Click
        Me.Close()

    End Sub


    Private Sub Slogan_p2_Click(sender As Object, e As EventArgs) Handles slogan_p2.Click

    End Sub

    ''' <summary>
    ''' Shows the open project's summary only when isvalid_project is set, using
    ''' open_file_txtinout_path and open_file_prj_name, which Save_proj_Click fills before clicking
    ''' this section.
    ''' </summary>
    Private Sub Project_section_Click(sender As Object, e As EventArgs) Handles project_section.Click
        If isvalid_project Then
            project_name_label.Visible = True
            current_txt_in_out.Visible = True
            current_proj_heading_label.Visible = True
            txt_dir_label_start.Visible = True

            project_file_name.Visible = True
            ' Count on a String counts its characters. Paths over 70 characters become the first
            ' 40, a 7-character ellipsis and the last 23, so a 100-character path shows as 70
            ' characters with its start and final folders visible.
            If open_file_txtinout_path.Count > 70 Then
                dir_label_text = Strings.Left(open_file_txtinout_path, 40) & "  ...  " & Strings.Right(open_file_txtinout_path, 23)
            Else
                dir_label_text = open_file_txtinout_path
            End If
            txt_dir_label_start.Text = dir_label_text
            project_file_name.Text = open_file_prj_name
        Else
            project_name_label.Visible = False
            current_txt_in_out.Visible = False
            current_proj_heading_label.Visible = False
            txt_dir_label_start.Visible = False

            project_file_name.Visible = False
        End If
        ' The entry controls of both the new-project and the open-project modes are hidden, so
        ' returning here closes whichever input form was half filled.
        save_proj.Visible = False
        txtinout_path.Visible = False
        browse_button.Visible = False
        prj_name.Visible = False
        open_prj_button.Visible = False
        heading_title.Text = ""
        txt_label.Visible = False
        prj_name_label.Visible = False
        save_par.Visible = False
        save_obs.Visible = False
        save_cal_settings.Visible = False
        write_files_button.Visible = False

        next_button.Visible = True
        next_button.Text = "Next"

        'call routine to populate GUI inputs


        update_GUI_pars()
        header_plus.Visible = True
        header_text.Visible = True

        slogan_p1.Visible = True

        slogan_p2.Visible = True
        new_project_button.Visible = True
        open_project_button.Visible = True
        recent_group_box.Visible = True
        par_list.Visible = False
        par_ranges.Visible = False
        obs_group.Visible = False
        cal_settings_group.Visible = False
        run_group.Visible = False
        graphical_updates_chart.Visible = False
        ' The colours mark the project section as selected, and the five flags below make it the
        ' only active section.
        nav_pane.BackColor = accent_colour
        button_strip.BackColor = accent_colour

        project_section.BackColor = theme_colour
        param_section.BackColor = accent_colour
        observations_section.BackColor = accent_colour
        settings_section.BackColor = accent_colour
        run_section.BackColor = accent_colour

        prj_section_active = True
        par_section_active = False
        obs_section_active = False
        set_section_active = False
        run_section_active = False

    End Sub


    ''' <summary>
    ''' One button serves both start-page modes: while the project name box is visible a folder is
    ''' picked for a new project, otherwise a .ipj project file is picked. A chosen folder is
    ''' written to My.Settings.txt_in_out_dir at once, before any save.
    ''' </summary>
    Private Sub Browse_button_Click(sender As Object, e As EventArgs) Handles browse_button.Click
        chose_file.Filter = "IPEAT Project (*.ipj)|*.ipj"
        chose_file.Title = "Open IPEAT+ Project"
        If prj_name.Visible = True Then
            If Folder_Selection.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtinout_path.Text = Folder_Selection.SelectedPath
                My.Settings.txt_in_out_dir = Folder_Selection.SelectedPath

            End If
        Else
            If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtinout_path.Text = chose_file.FileName
                open_path = chose_file.FileName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the start page in new-project mode: clears both inputs, resets defaults through
    ''' new_project_routine, unchecks the eleven parameter boxes, and shows the folder and name
    ''' inputs while hiding the open button.
    ''' </summary>
    Private Sub New_project_button_Click(sender As Object, e As EventArgs) Handles new_project_button.Click
        'initialise defaults
        txt_label.Text = "TxtInOut Directory:"
        ' Clearing the path fires Txtinout_path_TextChanged, which disables the open button.
        txtinout_path.Text = ""

        prj_name.Text = ""

        new_project_routine()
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


        check_active(all_parameters)

        txtinout_path.Text = ""
        prj_name.Text = ""
        project_name_label.Visible = False
        current_txt_in_out.Visible = False
        current_proj_heading_label.Visible = False
        txt_dir_label_start.Visible = False
        project_file_name.Visible = False
        new_project_button.FlatAppearance.BorderColor = accent_colour

        open_project_button.ForeColor = SystemColors.ControlText
        open_project_button.BackColor = SystemColors.ControlLight
        open_project_button.FlatAppearance.BorderColor = System.Drawing.SystemColors.ActiveBorder
        txt_label.Visible = True
        prj_name_label.Visible = True

        save_proj.Visible = True
        txtinout_path.Visible = True
        browse_button.Visible = True
        prj_name.Visible = True
        open_prj_button.Visible = False

        If txtinout_path.Text <> "" Then
            If prj_name.Text <> "" Then
                save_proj.Enabled = True

            Else
                save_proj.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' With an empty path the save button keeps whatever state it had; it is only switched when a
    ''' path is present, and enabled once a name is also given. The open button follows the path box
    ''' alone.
    ''' </summary>
    Private Sub Txtinout_path_TextChanged(sender As Object, e As EventArgs) Handles txtinout_path.TextChanged
        If txtinout_path.Text <> "" Then
            If prj_name.Text <> "" Then
                save_proj.Enabled = True
            Else
                save_proj.Enabled = False
            End If
        End If
        If txtinout_path.Text <> "" Then
            open_prj_button.Enabled = True
        Else
            open_prj_button.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the path handler: save is enabled only when both boxes hold text, and is left
    ''' alone while the path is empty.
    ''' </summary>
    Private Sub Prj_name_TextChanged(sender As Object, e As EventArgs) Handles prj_name.TextChanged
        If txtinout_path.Text <> "" Then
            If prj_name.Text <> "" Then
                save_proj.Enabled = True
            Else
                save_proj.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to open-project mode, where the path box holds a project file and the name input
    ''' and save button are hidden.
    ''' </summary>
    Private Sub Open_project_button_Click(sender As Object, e As EventArgs) Handles open_project_button.Click
        txt_label.Text = "          Project File:"
        txtinout_path.Text = ""

        project_name_label.Visible = False
        current_txt_in_out.Visible = False
        current_proj_heading_label.Visible = False
        txt_dir_label_start.Visible = False
        project_file_name.Visible = False
        new_project_button.ForeColor = SystemColors.ControlText
        new_project_button.BackColor = SystemColors.ControlLight
        new_project_button.FlatAppearance.BorderColor = System.Drawing.SystemColors.ActiveBorder
        open_project_button.FlatAppearance.BorderColor = accent_colour

        txt_label.Visible = True
        prj_name_label.Visible = False
        txtinout_path.Visible = True
        prj_name.Visible = False
        save_proj.Visible = False
        browse_button.Visible = True
        open_prj_button.Visible = True

        ' The path was cleared above, so this leaves the open button disabled until a file is
        ' chosen.
        If txtinout_path.Text <> "" Then
            open_prj_button.Enabled = True
        Else
            open_prj_button.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the whole calibration setup to defaults before validating, so a failed check or a
    ''' cancelled save dialog still leaves those defaults in place with isvalid_project False.
    ''' </summary>
    Private Sub Save_proj_Click(sender As Object, e As EventArgs) Handles save_proj.Click
        isvalid_project = False
        'get all the defaults:
        new_project_routine()
        'actually deactivate all parameters
        For i As Integer = 0 To all_parameters.Count - 1
            all_parameters(i).activated = False
        Next
        check_active(all_parameters)
        nse_checkbox.Checked = True
        r2_checkbox.Checked = False
        rmse_checkbox.Checked = False
        pbias_checkbox.Checked = False
        mae_checkbox.Checked = False

        ' Defaults for a new project: 7 simulated years from 1979 with 2 warm-up years, a
        ' perturbation factor of 0.2 and 100 runs.
        total_sim_years.Text = "7"
        starting_year.Text = "1979"
        warmup_years.Text = "2"
        timestep_combo.SelectedIndex = 0
        starting_pars.SelectedIndex = 0
        pertubation_factor.Text = "0.2"
        number_of_runs.Text = "100"
        restart_mechanism.SelectedIndex = 0

        For i As Integer = 0 To all_observations.Count - 1
            If all_observations(i).activated = True Then
                all_observations(i).activated = False
            End If
        Next

        ' Checks run in order and stop at the first failure: a blank path (spaces only), a missing
        ' directory, then a blank project name.
        If txtinout_path.Text.Replace(" ", "") = "" Then
            show_message("Please, select a valid TxtInOut directory", 2)
        ElseIf System.IO.Directory.Exists(txtinout_path.Text) = False Then
            show_message("Selected directory does not exist!", 2)
        ElseIf prj_name.Text.Replace(" ", "") = "" Then
            show_message("Please, select a valid project name", 2)
        Else
            'check for existence of critical files such as; file.cio
            If My.Computer.FileSystem.FileExists(txtinout_path.Text & "\file.cio") = True Then
                file_cio_file = read_text(txtinout_path.Text & "\file.cio")
            Else
                isvalid_project = False
                MsgBox("Could not find file.cio", MsgBoxStyle.Critical, "Invalid TxtInOut directory!")
                Exit Sub
            End If
            'print.prt file
            If My.Computer.FileSystem.FileExists(txtinout_path.Text & "\print.prt") = True Then
                print_prt_file = read_text(txtinout_path.Text & "\print.prt")
            Else
                isvalid_project = False
                MsgBox("Could not find print.prt", MsgBoxStyle.Critical, "Invalid TxtInOut directory!")
                Exit Sub
            End If


            pj_name_var = prj_name.Text
            txtinout_var = txtinout_path.Text
            save_file_dialog.RestoreDirectory = True
            save_file_dialog.FileName = pj_name_var
            ' Only a confirmed save dialog makes the project valid; cancelling leaves
            ' isvalid_project False.
            If save_file_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                project_file_path = save_file_dialog.FileName
                save_file_dialog.OverwritePrompt = True
                save_file_dialog.Title = "Save IPEAT+ Project"
                save_file_dialog.AddExtension = True

                'to save the changes save them to the file
                save_project_changes(project_file_path)
                show_message("New project, " & pj_name_var & ", has been saved sucessfuly." & vbNewLine & "Click 'Next' to continue...", 5)
                ' The open_file values and isvalid_project must be set before project_section is
                ' clicked, because its handler reads them to show the new project's summary.
                open_file_txtinout_path = txtinout_var
                open_file_prj_name = prj_name.Text
                isvalid_project = True
                check_active(all_parameters)
                project_section.PerformClick()
                ' This setting is the directory that run_swat_plus switches into and refresh_chart
                ' reads from.
                My.Settings.txt_in_out_dir = txtinout_var
            End If
        End If
    End Sub

End Class
