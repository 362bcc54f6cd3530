Partial Public Class main
    Inherits System.Windows.Forms.Form

    Private Sub min_1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles min_1.TextChanged

    End Sub

    ''' <summary>
    ''' Syncs each flagged row with its matching activated observation. Row k pairs with the k-th
    ''' entry of all_observations whose activated is True, counting in list order. With activated
    ''' flags F, T, T, F, T, row 1 maps to index 1, row 2 to index 2 and row 3 to index 4.
    ''' save_obs_data picks the direction: True copies the row's controls into the observation, and
    ''' False loads the observation into the controls.
    ''' </summary>
    Public Sub update_GUI_obs()
        ' Reset to zero before each row's scan. It counts the activated entries seen so far for
        ' whichever row is being handled.
        Dim nb_obs_found As Integer

        ' should_have_observations sets these flags, and each one is cleared here before its scan,
        ' so a flag is acted on only once. Call should_have_observations again before the next
        ' update. If fewer than k observations are activated, row k is left untouched, but its
        ' flag is still cleared.
        If line_1_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_1_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                ' Only activated entries advance the count, so deactivated ones in between never
                ' take a row.
                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 1 Then

                    ' save_obs_data is shared by all nine rows and a failed parse leaves it set, so
                    ' later rows are still saved. Each row that fails shows the warning.
                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        ' The stored number is the one TryParse read.
                        Dim converted As Double
                        ' TryParse follows the current culture, so "1,234" stores 1234 where the
                        ' comma groups thousands. Int rounds toward negative infinity, so "12.7"
                        ' stores 12 and "-3.5" stores -4. Exponent forms also pass: "1e3" stores
                        ' 1000. An empty box fails the check.
                        If Double.TryParse(object_number_1.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_1.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_1.Text
                            ' SelectedIndex is -1 when no item is chosen, and that -1 is stored as
                            ' is, here and for model_component above.
                            all_observations(i).observation_type = observation_type_1.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            ' On failure the observation keeps its previous number, object type,
                            ' file and observation type.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_1.SelectedIndex = all_observations(i).model_component
                        ' Setting Text and SelectedIndex raises the controls' change handlers
                        ' while this scan is still running.
                        object_number_1.Text = all_observations(i).number.ToString
                        observation_file_1.Text = all_observations(i).file
                        ' Assigning SelectedIndex throws ArgumentOutOfRangeException for a value
                        ' below -1 or past the last item. Stored indexes must fit the combo's
                        ' items, and the model_component assignment above follows the same rule.
                        observation_type_1.SelectedIndex = all_observations(i).observation_type

                    End If
                    ' Stops at the first entry where the count reaches 1. Without this,
                    ' deactivated entries that follow would match as well, since the count stays
                    ' at 1 until the next activated entry, and they would be written or read in
                    ' turn.
                    Exit For
                End If
            Next
        End If


        ' Same steps as row 1, taking the second activated observation.
        If line_2_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_2_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 2 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_2.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_2.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_2.Text
                            all_observations(i).observation_type = observation_type_2.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_2.SelectedIndex = all_observations(i).model_component
                        object_number_2.Text = all_observations(i).number.ToString
                        observation_file_2.Text = all_observations(i).file
                        observation_type_2.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Same steps as row 1, taking the third activated observation.
        If line_3_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_3_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 3 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_3.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_3.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_3.Text
                            all_observations(i).observation_type = observation_type_3.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_3.SelectedIndex = all_observations(i).model_component
                        object_number_3.Text = all_observations(i).number.ToString
                        observation_file_3.Text = all_observations(i).file
                        observation_type_3.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Same steps as row 1, taking the fourth activated observation.
        If line_4_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_4_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 4 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_4.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_4.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_4.Text
                            all_observations(i).observation_type = observation_type_4.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_4.SelectedIndex = all_observations(i).model_component
                        object_number_4.Text = all_observations(i).number.ToString
                        observation_file_4.Text = all_observations(i).file
                        observation_type_4.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Same steps as row 1, taking the fifth activated observation.
        If line_5_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_5_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 5 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_5.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_5.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_5.Text
                            all_observations(i).observation_type = observation_type_5.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_5.SelectedIndex = all_observations(i).model_component
                        object_number_5.Text = all_observations(i).number.ToString
                        observation_file_5.Text = all_observations(i).file
                        observation_type_5.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Same steps as row 1, taking the sixth activated observation.
        If line_6_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_6_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 6 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_6.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_6.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_6.Text
                            all_observations(i).observation_type = observation_type_6.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_6.SelectedIndex = all_observations(i).model_component
                        object_number_6.Text = all_observations(i).number.ToString
                        observation_file_6.Text = all_observations(i).file
                        observation_type_6.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Same steps as row 1, taking the seventh activated observation.
        If line_7_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_7_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 7 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_7.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_7.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_7.Text
                            all_observations(i).observation_type = observation_type_7.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_7.SelectedIndex = all_observations(i).model_component
                        object_number_7.Text = all_observations(i).number.ToString
                        observation_file_7.Text = all_observations(i).file
                        observation_type_7.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Same steps as row 1, taking the eighth activated observation.
        If line_8_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_8_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 8 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_8.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_8.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_8.Text
                            all_observations(i).observation_type = observation_type_8.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_8.SelectedIndex = all_observations(i).model_component
                        object_number_8.Text = all_observations(i).number.ToString
                        observation_file_8.Text = all_observations(i).file
                        observation_type_8.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Same steps as row 1, taking the ninth activated observation.
        If line_9_should_have_obs = True Then

            ' Assume no obs has been found yet.
            line_9_should_have_obs = False

            ' We won't have found an observations yet
            nb_obs_found = 0

            ' Spin through all of observations until we find/don't find one we should have
            For i = 0 To all_observations.Count - 1

                If all_observations(i).activated = True Then
                    nb_obs_found += 1
                End If

                ' Display or record the data for that one
                If nb_obs_found = 9 Then

                    If save_obs_data = True Then

                        ' We can use the data currently in the controls to save to all_observations(i)

                        Dim converted As Double
                        If Double.TryParse(object_number_9.Text, converted) Then
                            ' Parse succeeded, and the number in the string has been
                            ' stored as a double in variable converted.
                            all_observations(i).model_component = object_type_9.SelectedIndex
                            all_observations(i).number = Int(converted)
                            all_observations(i).file = observation_file_9.Text
                            all_observations(i).observation_type = observation_type_9.SelectedIndex
                        Else
                            ' Parse failed.  Could not store the string value as a double.
                            MsgBox("One or more of the values" & vbCrLf & _
                                       "entered are not valid", MsgBoxStyle.Exclamation)
                        End If

                    Else

                        ' We have to use the data saved in all_observations(n) to populate the controls

                        object_type_9.SelectedIndex = all_observations(i).model_component
                        object_number_9.Text = all_observations(i).number.ToString
                        observation_file_9.Text = all_observations(i).file
                        observation_type_9.SelectedIndex = all_observations(i).observation_type

                    End If
                    Exit For
                End If
            Next
        End If

        ' Runs on every call, even when no row flag was set.
        update_visible_obs()


    End Sub

    ''' <summary>
    ''' Marks rows 1 through line_num to be synced and clears the rest. With line_num 4, rows 1 to 4
    ''' are set and rows 5 to 9 cleared. A value outside 1 to 9, such as 0 or 10, matches no Case
    ''' and leaves all nine flags as they were. update_GUI_obs consumes these flags and clears each
    ''' one it finds set, so this must be called before every update that should touch the rows.
    ''' </summary>
    Public Sub should_have_observations(ByVal line_num As Integer)
        ' Always need to update this routine if changes are made on the MODFLOW_specific_data Tab

        Select Case line_num
            Case 1
                line_1_should_have_obs = True
                line_2_should_have_obs = False
                line_3_should_have_obs = False
                line_4_should_have_obs = False
                line_5_should_have_obs = False
                line_6_should_have_obs = False
                line_7_should_have_obs = False
                line_8_should_have_obs = False
                line_9_should_have_obs = False

            Case 2
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = False
                line_4_should_have_obs = False
                line_5_should_have_obs = False
                line_6_should_have_obs = False
                line_7_should_have_obs = False
                line_8_should_have_obs = False
                line_9_should_have_obs = False

            Case 3
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = True
                line_4_should_have_obs = False
                line_5_should_have_obs = False
                line_6_should_have_obs = False
                line_7_should_have_obs = False
                line_8_should_have_obs = False
                line_9_should_have_obs = False

            Case 4
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = True
                line_4_should_have_obs = True
                line_5_should_have_obs = False
                line_6_should_have_obs = False
                line_7_should_have_obs = False
                line_8_should_have_obs = False
                line_9_should_have_obs = False

            Case 5
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = True
                line_4_should_have_obs = True
                line_5_should_have_obs = True
                line_6_should_have_obs = False
                line_7_should_have_obs = False
                line_8_should_have_obs = False
                line_9_should_have_obs = False

            Case 6
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = True
                line_4_should_have_obs = True
                line_5_should_have_obs = True
                line_6_should_have_obs = True
                line_7_should_have_obs = False
                line_8_should_have_obs = False
                line_9_should_have_obs = False

            Case 7
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = True
                line_4_should_have_obs = True
                line_5_should_have_obs = True
                line_6_should_have_obs = True
                line_7_should_have_obs = True
                line_8_should_have_obs = False
                line_9_should_have_obs = False

            Case 8
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = True
                line_4_should_have_obs = True
                line_5_should_have_obs = True
                line_6_should_have_obs = True
                line_7_should_have_obs = True
                line_8_should_have_obs = True
                line_9_should_have_obs = False

            Case 9
                line_1_should_have_obs = True
                line_2_should_have_obs = True
                line_3_should_have_obs = True
                line_4_should_have_obs = True
                line_5_should_have_obs = True
                line_6_should_have_obs = True
                line_7_should_have_obs = True
                line_8_should_have_obs = True
                line_9_should_have_obs = True

        End Select
    End Sub
End Class
