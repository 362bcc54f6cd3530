' Handles the observation and calibration setup on the main form. Nine fixed rows of controls show
' the entries of all_observations by rank: row k belongs to the k-th entry whose activated flag is
' True. The add and remove buttons copy the rows into the entries, flip one activated flag, and
' then show or hide rows again through update_visible_obs and obs_line_visible. save_obs_routine
' checks that every active entry has an existing file, then reads each CSV into the entry's
' flow_ts dictionary and saves the project. The remaining handlers keep the five metric checkboxes
' mutually exclusive, store the calibration years, and supply small lookups from codes to labels.
Imports System.Globalization


Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows or hides the six controls of one row (add/remove button, type, browse button, file
    ''' box, object number, object type) according to state. should_have_observations runs before
    ''' the Select, so it runs for any line_number. A line_number outside 1 to 9 matches no Case and
    ''' changes no control.
    ''' </summary>
    Sub obs_line_visible(ByVal line_number As Integer, ByVal state As Boolean)

        Call should_have_observations(line_number)

        Select Case line_number
            Case 1

                If state = True Then
                    obs_add_remove_1.Visible = True : observation_type_1.Visible = True
                    obs_browse_1.Visible = True : observation_file_1.Visible = True

                    object_number_1.Visible = True : object_type_1.Visible = True

                Else
                    obs_add_remove_1.Visible = False : observation_type_1.Visible = False
                    obs_browse_1.Visible = False : observation_file_1.Visible = False
                    object_number_1.Visible = False : object_type_1.Visible = False
                End If

            Case 2

                If state = True Then
                    obs_add_remove_2.Visible = True : observation_type_2.Visible = True

                    obs_browse_2.Visible = True : observation_file_2.Visible = True
                    object_number_2.Visible = True : object_type_2.Visible = True


                Else
                    obs_add_remove_2.Visible = False : observation_type_2.Visible = False
                    obs_browse_2.Visible = False : observation_file_2.Visible = False

                    object_number_2.Visible = False : object_type_2.Visible = False
                End If

            Case 3

                If state = True Then
                    obs_add_remove_3.Visible = True : observation_type_3.Visible = True
                    obs_browse_3.Visible = True : observation_file_3.Visible = True
                    object_number_3.Visible = True : object_type_3.Visible = True
                Else
                    obs_add_remove_3.Visible = False : observation_type_3.Visible = False
                    obs_browse_3.Visible = False : observation_file_3.Visible = False
                    object_number_3.Visible = False : object_type_3.Visible = False

                End If

            Case 4

                If state = True Then
                    obs_add_remove_4.Visible = True : observation_type_4.Visible = True
                    obs_browse_4.Visible = True : observation_file_4.Visible = True
                    object_number_4.Visible = True : object_type_4.Visible = True

                Else
                    obs_add_remove_4.Visible = False : observation_type_4.Visible = False
                    obs_browse_4.Visible = False : observation_file_4.Visible = False
                    object_number_4.Visible = False : object_type_4.Visible = False

                End If
            Case 5

                If state = True Then
                    obs_add_remove_5.Visible = True : observation_type_5.Visible = True
                    obs_browse_5.Visible = True : observation_file_5.Visible = True
                    object_number_5.Visible = True : object_type_5.Visible = True
                Else
                    obs_add_remove_5.Visible = False : observation_type_5.Visible = False
                    obs_browse_5.Visible = False : observation_file_5.Visible = False
                    object_number_5.Visible = False : object_type_5.Visible = False

                End If

            Case 6

                If state = True Then
                    obs_add_remove_6.Visible = True : observation_type_6.Visible = True
                    obs_browse_6.Visible = True : observation_file_6.Visible = True
                    object_number_6.Visible = True : object_type_6.Visible = True
                Else
                    obs_add_remove_6.Visible = False : observation_type_6.Visible = False
                    obs_browse_6.Visible = False : observation_file_6.Visible = False
                    object_number_6.Visible = False : object_type_6.Visible = False

                End If

            Case 7

                If state = True Then
                    obs_add_remove_7.Visible = True : observation_type_7.Visible = True
                    obs_browse_7.Visible = True : observation_file_7.Visible = True
                    object_number_7.Visible = True : object_type_7.Visible = True
                Else
                    obs_add_remove_7.Visible = False : observation_type_7.Visible = False
                    obs_browse_7.Visible = False : observation_file_7.Visible = False
                    object_number_7.Visible = False : object_type_7.Visible = False

                End If

            Case 8

                If state = True Then
                    obs_add_remove_8.Visible = True : observation_type_8.Visible = True
                    obs_browse_8.Visible = True : observation_file_8.Visible = True
                    object_number_8.Visible = True : object_type_8.Visible = True
                Else
                    obs_add_remove_8.Visible = False : observation_type_8.Visible = False
                    obs_browse_8.Visible = False : observation_file_8.Visible = False
                    object_number_8.Visible = False : object_type_8.Visible = False

                End If
            Case 9

                If state = True Then
                    obs_add_remove_9.Visible = True : observation_type_9.Visible = True
                    obs_browse_9.Visible = True : observation_file_9.Visible = True
                    object_number_9.Visible = True : object_type_9.Visible = True
                Else
                    obs_add_remove_9.Visible = False : observation_type_9.Visible = False
                    obs_browse_9.Visible = False : observation_file_9.Visible = False
                    object_number_9.Visible = False : object_type_9.Visible = False

                End If
        End Select




    End Sub
    ''' <summary>
    ''' Activates one more observation slot and relays out the rows. Nothing new is allocated here:
    ''' an existing inactive entry in all_observations is reused.
    ''' </summary>
    Public Sub add_obs()
        ' The rows' entries are kept in their observations before the rows are laid out anew.
        Call should_have_observations(9) : save_obs_data = True : Call update_GUI_obs() : save_obs_data = False
        ' Activates only the first inactive entry in list order, so added rows fill gaps left by
        ' earlier removals. If every entry is already active, the loop ends without a change and
        ' the row count stays the same.
        For obs_number = 0 To all_observations.Count - 1

            If all_observations(obs_number).activated = False Then
                all_observations(obs_number).activated = True
                Exit For
            End If

        Next
        Call update_visible_obs()
    End Sub
    ''' <summary>
    ''' Counts the active entries and shows that many rows from the top, hiding the rest. Rows are
    ''' matched to entries by rank, not by list index. With entries 0, 2 and 5 active, rows 1 to 3
    ''' are shown and show entries 0, 2 and 5.
    ''' </summary>
    Public Sub update_visible_obs()
        Dim active_obs As Integer = 0
        For obs_number = 0 To all_observations.Count - 1

            If all_observations(obs_number).activated = True Then
                active_obs = active_obs + 1
            End If


        Next


        ' A count of 0, or more than 9, matches no Case, so every row keeps the visibility it
        ' already had.
        Select Case active_obs

            Case 1
                Call obs_line_visible(1, True) : Call obs_line_visible(2, False) : Call obs_line_visible(3, False) : Call obs_line_visible(4, False) : Call obs_line_visible(5, False) : Call obs_line_visible(6, False) : Call obs_line_visible(7, False) : Call obs_line_visible(8, False) : Call obs_line_visible(9, False)
            Case 2
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, False) : Call obs_line_visible(4, False) : Call obs_line_visible(5, False) : Call obs_line_visible(6, False) : Call obs_line_visible(7, False) : Call obs_line_visible(8, False) : Call obs_line_visible(9, False)

            Case 3
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, True) : Call obs_line_visible(4, False) : Call obs_line_visible(5, False) : Call obs_line_visible(6, False) : Call obs_line_visible(7, False) : Call obs_line_visible(8, False) : Call obs_line_visible(9, False)
            Case 4
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, True) : Call obs_line_visible(4, True) : Call obs_line_visible(5, False) : Call obs_line_visible(6, False) : Call obs_line_visible(7, False) : Call obs_line_visible(8, False) : Call obs_line_visible(9, False)
            Case 5
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, True) : Call obs_line_visible(4, True) : Call obs_line_visible(5, True) : Call obs_line_visible(6, False) : Call obs_line_visible(7, False) : Call obs_line_visible(8, False) : Call obs_line_visible(9, False)
            Case 6
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, True) : Call obs_line_visible(4, True) : Call obs_line_visible(5, True) : Call obs_line_visible(6, True) : Call obs_line_visible(7, False) : Call obs_line_visible(8, False) : Call obs_line_visible(9, False)
            Case 7
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, True) : Call obs_line_visible(4, True) : Call obs_line_visible(5, True) : Call obs_line_visible(6, True) : Call obs_line_visible(7, True) : Call obs_line_visible(8, False) : Call obs_line_visible(9, False)
            Case 8
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, True) : Call obs_line_visible(4, True) : Call obs_line_visible(5, True) : Call obs_line_visible(6, True) : Call obs_line_visible(7, True) : Call obs_line_visible(8, True) : Call obs_line_visible(9, False)

            Case 9
                Call obs_line_visible(1, True) : Call obs_line_visible(2, True) : Call obs_line_visible(3, True) : Call obs_line_visible(4, True) : Call obs_line_visible(5, True) : Call obs_line_visible(6, True) : Call obs_line_visible(7, True) : Call obs_line_visible(8, True) : Call obs_line_visible(9, True)
        End Select

        ' Runs after the visibility changes, so refresh_observed sees the updated activated flags.
        Call refresh_observed(all_observations)
    End Sub
    ''' <summary>
    ''' Deactivates the entry whose rank among the active entries equals index_value, which is the
    ''' row number clicked. Ranks counted after the match only go up, so at most one entry is
    ''' switched off. An index_value greater than the active count switches off none. index_value
    ''' has no declared type and is compared as given.
    ''' </summary>
    Public Sub remove_obs_index(ByVal index_value)
        Call should_have_observations(9) : save_obs_data = True : Call update_GUI_obs() : save_obs_data = False
        Dim active_obs As Integer = 0
        For obs_number = 0 To all_observations.Count - 1

            If all_observations(obs_number).activated = True Then
                active_obs = active_obs + 1

                ' Example: with entries 0, 2 and 5 active and index_value 2, active_obs becomes 2
                ' at obs_number 2, so entry 2 is deactivated. The rows then close up, and entry 5
                ' moves to row 2.
                If active_obs = index_value Then
                    all_observations(obs_number).activated = False
                End If
            End If


        Next

        Call update_visible_obs()
    End Sub
    ''' <summary>
    ''' Row 1's button only adds, never removes. The other eight buttons remove their own row.
    ''' </summary>
    Private Sub obs_add_remove_1_Click(sender As Object, e As EventArgs) Handles obs_add_remove_1.Click

        Call add_obs()
        Call refresh_observed(all_observations)
        ' The first update_GUI_obs runs with save_obs_data True and the second with it False. The
        ' flag must be reset between the calls, because both calls go through the same routine and
        ' the flag is what tells them apart.
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()


        ' The extra-lines indicator shows only while row 9 is visible, that is, only when
        ' update_visible_obs counted nine active entries.
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub

    Private Sub obs_add_remove_2_Click(sender As Object, e As EventArgs) Handles obs_add_remove_2.Click
        ' Row k passes k, its position among activated entries, as remove_obs_index expects.
        Call remove_obs_index(2)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub


    Private Sub obs_add_remove_3_Click(sender As Object, e As EventArgs) Handles obs_add_remove_3.Click
        Call remove_obs_index(3)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub


    Private Sub obs_add_remove_4_Click(sender As Object, e As EventArgs) Handles obs_add_remove_4.Click
        Call remove_obs_index(4)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub

    Private Sub obs_add_remove_5_Click(sender As Object, e As EventArgs) Handles obs_add_remove_5.Click
        Call remove_obs_index(5)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub

    Private Sub obs_add_remove_6_Click(sender As Object, e As EventArgs) Handles obs_add_remove_6.Click
        Call remove_obs_index(6)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub

    Private Sub obs_add_remove_7_Click(sender As Object, e As EventArgs) Handles obs_add_remove_7.Click
        Call remove_obs_index(7)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub

    Private Sub obs_add_remove_8_Click(sender As Object, e As EventArgs) Handles obs_add_remove_8.Click
        Call remove_obs_index(8)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub

    Private Sub obs_add_remove_9_Click(sender As Object, e As EventArgs) Handles obs_add_remove_9.Click
        Call remove_obs_index(9)
        Call refresh_observed(all_observations)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()
        If observation_type_9.Visible = True Then
            more_observation_lines.Visible = True
        Else
            more_observation_lines.Visible = False
        End If
    End Sub

    Private Sub save_obs_Click(sender As Object, e As EventArgs) Handles save_obs.Click
        Call save_obs_routine()
        Call show_message("Saved observation settings...", Screen_Message_Type.OK)
    End Sub
    ''' <summary>
    ''' Saves the observation settings in two passes over the active entries. The first pass only
    ''' checks that each file exists, so a missing file is reported before any file is read. The
    ''' second pass parses the files. save_project_changes is reached only if no pass exits early.
    ''' </summary>
    Sub save_obs_routine()

        status_message.Visible = True
        Call should_have_observations(9)
        save_obs_data = True : Call update_GUI_obs() : save_obs_data = False : Call update_GUI_obs()

        ' Validation pass. On the first active entry whose file is missing, the routine stops with
        ' a message naming that entry's component and number.
        For obs_number = 0 To all_observations.Count - 1

            If all_observations(obs_number).activated = True Then

                Dim comp_type As String = ""

                ' Maps model_component 0, 1 and 2 to labels for the messages. Any other value
                ' leaves comp_type empty, so the message shows only the number.
                Select Case all_observations(obs_number).model_component
                    Case 0
                        comp_type = "Reach"
                    Case 1
                        comp_type = "Landscape Unit"
                    Case 2
                        comp_type = "HRU"

                End Select

                If My.Computer.FileSystem.FileExists(all_observations(obs_number).file) = False Then
                    MsgBox("Please select observations file" + vbCrLf + "for" + " " + comp_type + " " + all_observations(obs_number).number.ToString, MsgBoxStyle.Exclamation, "Missing Observation File")
                    Exit Sub
                End If
            End If
        Next


        ' Loading pass. flow_ts is not cleared here, so dates missing from a file keep any value
        ' loaded into that dictionary before.
        For obs_number = 0 To all_observations.Count - 1

            If all_observations(obs_number).activated = True Then

                Dim comp_type As String = ""

                Select Case all_observations(obs_number).model_component
                    Case 0
                        comp_type = "Reach"
                    Case 1
                        comp_type = "Landscape Unit"
                    Case 2
                        comp_type = "HRU"

                End Select

                If My.Computer.FileSystem.FileExists(all_observations(obs_number).file) = True Then


                    Try
                        ' The whole file is read at once. Any error while reading it goes to the
                        ' outer Catch, not the per-line Catch.
                        Dim file_lines() As String = IO.File.ReadAllLines(all_observations(obs_number).file)

                        For Each line_row In file_lines
                            ' A line without a comma, such as a blank line, throws in the status
                            ' text below and is skipped by the empty Catch, like a header row.
                            Try
                                status_message.Text = "Formating Observations       | Date                     Observation                      " + comp_type + " " + all_observations(obs_number).number.ToString + ControlChars.NewLine + "                                                                  " + line_row.Split(",")(0) + "    " + line_row.Split(",")(1)
                                Application.DoEvents()

                                Dim entry_day As DateTime

                                ' Dates must be day first. For example, 05/03/2001 matches
                                ' dd/MM/yyyy, 5/3/2001 matches d/M/yyyy and 05-03-2001 matches
                                ' dd-MM-yyyy, all giving 5 March 2001. A value such as 2001-03-05
                                ' matches none, so the line is skipped silently.
                                Dim formats() As String = New String() {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy"}

                                ' InvariantInfo makes parsing independent of the machine's
                                ' regional settings. Only the first comma field is the date;
                                ' fields after the second are ignored.
                                entry_day = DateTime.ParseExact(line_row.Split(",")(0), formats, DateTimeFormatInfo.InvariantInfo, DateTimeStyles.None)

                                ' Only entries with observation_type 1 are stored. Lines for other
                                ' types are still parsed and shown in the status text, but they
                                ' put nothing into flow_ts.
                                If all_observations(obs_number).observation_type = 1 Then

                                    ' The key is entry_day.ToString, which formats the date with
                                    ' the current culture. Code that looks up flow_ts must
                                    ' therefore build its keys the same way. If a file repeats a
                                    ' date, the later line overwrites the earlier value. The value
                                    ' is kept as the raw text of the second field, without any
                                    ' number conversion.
                                    If all_observations(obs_number).flow_ts.ContainsKey(entry_day.ToString) Then

                                        all_observations(obs_number).flow_ts.item(entry_day.ToString) = line_row.Split(",")(1)
                                    Else
                                        all_observations(obs_number).flow_ts.add(entry_day.ToString, line_row.Split(",")(1))
                                    End If

                                End If

                            Catch ex As Exception
                            End Try

                        Next
                    Catch ex As Exception
                        ' Any error reading the file shows this message and leaves the routine.
                        ' Entries loaded earlier in this pass keep their new values, but the
                        ' project is not saved.
                        MsgBox("Selected File is in use, please" + vbCrLf + "close programs using the file", MsgBoxStyle.Exclamation, "Could Not Acess File")
                        Exit Sub
                    End Try

                Else

                    MsgBox("Please select observations file" + vbCrLf + "for" + " " + comp_type + " " + all_observations(obs_number).number.ToString, MsgBoxStyle.Exclamation, "Missing Observation File")
                    Exit Sub

                End If

            End If


        Next


        ' Reached only when every active entry's file existed and was read without an outer error.
        Call save_project_changes(project_file_path)


    End Sub

    ''' <summary>
    ''' Each browse handler resets the filter and title because all nine rows share the chose_file
    ''' dialog. Only an OK result writes the path into the row's text box; Cancel leaves the earlier
    ''' text unchanged.
    ''' </summary>
    Private Sub obs_browse_1_Click(sender As Object, e As EventArgs) Handles obs_browse_1.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"

        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_1.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_2_Click(sender As Object, e As EventArgs) Handles obs_browse_2.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_2.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_3_Click(sender As Object, e As EventArgs) Handles obs_browse_3.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_3.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_4_Click(sender As Object, e As EventArgs) Handles obs_browse_4.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_4.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_5_Click(sender As Object, e As EventArgs) Handles obs_browse_5.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_5.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_6_Click(sender As Object, e As EventArgs) Handles obs_browse_6.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_6.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_7_Click(sender As Object, e As EventArgs) Handles obs_browse_7.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_7.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_8_Click(sender As Object, e As EventArgs) Handles obs_browse_8.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_8.Text = chose_file.FileName

        End If
    End Sub

    Private Sub obs_browse_9_Click(sender As Object, e As EventArgs) Handles obs_browse_9.Click
        chose_file.Filter = "Comma Separated (*.csv)|*.csv"
        chose_file.Title = "Chose Observations File"
        If chose_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            observation_file_9.Text = chose_file.FileName

        End If
    End Sub

    ''' <summary>
    ''' The five metric handlers together keep at most one of nse, r2, rmse, pbias and mae True,
    ''' with its checkbox checked to match.
    ''' </summary>
    Private Sub nse_checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles nse_checkbox.CheckedChanged
        If nse_checkbox.Checked = True Then
            nse = True


            ' Unchecking another box raises that box's own CheckedChanged event, whose Else branch
            ' clears its flag as well. The flag assignments below give the same result directly.
            rmse_checkbox.Checked = False
            r2_checkbox.Checked = False
            pbias_checkbox.Checked = False
            mae_checkbox.Checked = False


            rmse = False
            r2 = False
            pbias = False
            mae = False

        Else
            ' Unchecking the selected box clears its flag only, so it is possible to have no
            ' metric selected at all.
            nse = False

        End If

    End Sub

    Private Sub r2_checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles r2_checkbox.CheckedChanged
        If r2_checkbox.Checked = True Then
            r2 = True


            rmse_checkbox.Checked = False
            nse_checkbox.Checked = False
            pbias_checkbox.Checked = False
            mae_checkbox.Checked = False


            rmse = False
            nse = False
            pbias = False
            mae = False


        Else
            r2 = False

        End If
    End Sub

    Private Sub rmse_checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles rmse_checkbox.CheckedChanged
        If rmse_checkbox.Checked = True Then
            rmse = True


            r2_checkbox.Checked = False
            nse_checkbox.Checked = False
            pbias_checkbox.Checked = False
            mae_checkbox.Checked = False

            r2 = False
            nse = False
            pbias = False
            mae = False
        Else

            rmse = False
        End If
    End Sub

    Private Sub pbias_checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles pbias_checkbox.CheckedChanged
        If pbias_checkbox.Checked = True Then
            pbias = True


            r2_checkbox.Checked = False
            nse_checkbox.Checked = False
            rmse_checkbox.Checked = False
            mae_checkbox.Checked = False

            r2 = False
            nse = False
            rmse = False
            mae = False

        Else
            pbias = False

        End If
    End Sub

    Private Sub mae_checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles mae_checkbox.CheckedChanged
        If mae_checkbox.Checked = True Then
            mae = True


            r2_checkbox.Checked = False
            nse_checkbox.Checked = False
            rmse_checkbox.Checked = False
            pbias_checkbox.Checked = False

            r2 = False
            nse = False
            rmse = False
            pbias = False
        Else
            mae = False
        End If
    End Sub

    ''' <summary>
    ''' Validates and stores the calibration years, then saves the project.
    ''' </summary>
    Private Sub save_cal_settings_Click(sender As Object, e As EventArgs) Handles save_cal_settings.Click

        ' Val turns empty or non-numeric text into 0. For example, a total of 10 with warmup 10
        ' gives 0 and is rejected. An empty starting_year is not caught by this check, only by the
        ' next one.
        If Val(total_sim_years.Text) - Val(warmup_years.Text) < 1 Then
            Call show_message("The lenth of warm up duration should be " + vbCrLf + "greater than total number of simulation years", Screen_Message_Type.OK)
            Exit Sub
        End If
        ' When a box is empty, the year fields keep their old values. The project is still saved
        ' at the end, after either branch.
        If starting_year.Text = "" Or warmup_years.Text = "" Or total_sim_years.Text = "" Then
            MsgBox("Fill all boxes to save" + vbCrLf + "calibration data", MsgBoxStyle.Exclamation, "Empty Entries")
        Else
            status_message.Text = "Saved"
            year_start = Val(starting_year.Text)
            year_warmup = Val(warmup_years.Text)
            year_simulated = Val(total_sim_years.Text)
            ' The compared range starts after the warmup and ends at the last simulated year.
            ' Example: start 2000, warmup 2 and total 10 give "2002 to 2009".
            actual_sim_range = (year_start + year_warmup).ToString + " to " + (year_start + year_simulated - 1).ToString

            ' Warmup values above 1 use the plural "years"; a warmup of 0 or 1 uses "year".
            If year_warmup > 1 Then
                Call show_message("The first " + year_warmup.ToString + " years will be used for model warmup" + vbCrLf + "Only years from " + actual_sim_range + " will be compared to observations", Screen_Message_Type.OK)
            Else
                Call show_message("The first " + year_warmup.ToString + " year will be used for model warmup" + vbCrLf + "Only years from " + actual_sim_range + " will be compared to observations", Screen_Message_Type.OK)
            End If
        End If
        Call save_project_changes(project_file_path)

    End Sub

    ''' <summary>
    ''' The three year boxes clear status_message on any edit, so the "Saved" text only stays until
    ''' the inputs change.
    ''' </summary>
    Private Sub total_sim_years_TextChanged(sender As Object, e As EventArgs) Handles total_sim_years.TextChanged
        status_message.Text = ""
    End Sub

    Private Sub starting_year_TextChanged(sender As Object, e As EventArgs) Handles starting_year.TextChanged
        status_message.Text = ""
    End Sub

    Private Sub warmup_years_TextChanged(sender As Object, e As EventArgs) Handles warmup_years.TextChanged
        status_message.Text = ""
    End Sub

    ''' <summary>
    ''' Maps change_type 0 and 1 to the codes "pctchg" and "abschg"; any other value gives an empty
    ''' string. param is late-bound and must have a change_type member.
    ''' </summary>
    Function get_change_type(ByVal param)

        Dim operation_type As String = ""

        If param.change_type = 0 Then
            operation_type = "pctchg"
        ElseIf param.change_type = 1 Then
            operation_type = "abschg"
        End If

        Return (operation_type)

    End Function

    ''' <summary>
    ''' Creates the folder only when it is missing. Directory.CreateDirectory also creates any
    ''' missing parent folders along the path.
    ''' </summary>
    Sub Create_directory(ByVal path As String)

        If IO.Directory.Exists(path) = False Then
            IO.Directory.CreateDirectory(path)
        End If

    End Sub

    ''' <summary>
    ''' Passes straight to the Visual Basic runtime FileCopy. No errors are handled here, so any IO
    ''' exception reaches the caller.
    ''' </summary>
    Sub Copy_file(ByVal source As String, ByVal destination As String)

        FileCopy(source, destination)

    End Sub

    ''' <summary>
    ''' Maps object codes 0, 1 and 2 to Reach, LSU and HRU; any other code gives an empty string.
    ''' Code 1 gets the short label LSU here, while save_obs_routine's messages use Landscape Unit.
    ''' </summary>
    Function get_object_type(ByVal type_value As Integer)
        Dim type_name As String = ""

        If type_value = 0 Then
            type_name = "Reach"
        ElseIf type_value = 1 Then
            type_name = "LSU"

        ElseIf type_value = 2 Then
            type_name = "HRU"
        End If

        Return (type_name)

    End Function

    ''' <summary>
    ''' Maps observation codes 0 to 3 to flow, ET, crop_yield and NO3; any other code gives an empty
    ''' string. The result is returned as Object holding a String, because no return type is
    ''' declared.
    ''' </summary>
    Function get_observation_type(ByVal type_value As Integer)

        Dim type_name As String = ""


        If type_value = 0 Then
            type_name = "flow"
        ElseIf type_value = 1 Then
            type_name = "ET"

        ElseIf type_value = 2 Then
            type_name = "crop_yield"
        ElseIf type_value = 3 Then
            type_name = "NO3"
        End If

        Return (type_name)

    End Function


End Class
