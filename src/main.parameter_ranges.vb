Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Syncs each slot's change-type, min and max fields with all_parameters. Each of the thirteen
    ''' slots is keyed by its label text. An empty label hides the slot's three fields. Otherwise
    ''' save_limits sets the direction: when set, values go from the fields to the list; when clear,
    ''' from the list to the fields. Slots are handled independently, in order 1 to 13.
    ''' </summary>
    Public Sub update_GUI_pars()

        ' Reset on every call. Only the slot 1 load loop adds to it, and it adds once per list
        ' entry, not per match. It therefore ends at all_parameters.Count when label_par_1 has
        ' text and save_limits is clear, and at 0 otherwise.
        parameter_count_for_cb = 0

        ' When par_section_active is False this block is skipped and par_ranges keeps whatever
        ' visibility it had. The thirteen slot blocks below still run either way, so fields are
        ' loaded or saved even while another section is active.
        If par_section_active Then

            ' Each outcome of this test sets par_ranges.Visible to True, so while the parameter
            ' section is active the panel is shown whether none or all of par1 to par18 are
            ' checked.
            If par1.Checked Or par2.Checked Or par3.Checked Or par4.Checked Or par5.Checked Or par6.Checked Or par7.Checked Or par8.Checked Or par9.Checked Or par10.Checked Or par11.Checked Or par12.Checked Or par13.Checked Or par14.Checked Or par15.Checked Or par16.Checked Or par17.Checked Or par18.Checked Then
                ' If at least one parameter selected

                Me.par_ranges.Visible = True

            Else
                ' if no parameters are selected
                Me.par_ranges.Visible = True

            End If


        End If


        ' An empty label means the slot holds no parameter, so its inputs are hidden and nothing
        ' is read or written for it.
        If label_par_1.Text = "" Then
            ' Only visibility changes here. The combo selection and the min and max text stay in
            ' the hidden controls. If label_par_1 gets a name again, those old values reappear
            ' until a load pass with a matching entry, and editing_par_limits False, overwrites
            ' them.
            chg_1.Visible = False
            min_1.Visible = False
            max_1.Visible = False
        Else
            ' save_par_Click sets save_limits True around its call, while the checkbox handlers
            ' call with it False. A checkbox change therefore reloads the fields from the list
            ' rather than storing what was typed. With an empty all_parameters either loop runs
            ' zero times, so nothing is read or written.
            If save_limits Then
                ' The loop does not stop at the first match, so every entry whose name equals the
                ' label gets the same change type and limits. If no entry matches, the list is
                ' left unchanged.
                For i As Integer = 0 To all_parameters.Count - 1

                    ' Equality is on the whole string, so a label reading cn2 does not match an
                    ' entry named cn2 followed by a space.
                    If all_parameters(i).name = label_par_1.Text Then

                        ' SelectedIndex is -1 when nothing is chosen in the combo box, and that -1
                        ' is stored as it is.
                        all_parameters(i).change_type = chg_1.SelectedIndex
                        ' Val reads the leading numeric part, stops at the first character it
                        ' cannot use, and takes only '.' as a decimal separator. Val("2.5 mm")
                        ' gives 2.5, and Val("abc") and Val("") give 0, so blank or non-numeric
                        ' entries are saved as 0.
                        all_parameters(i).min = Val(min_1.Text)
                        ' The KeyPress filter on these boxes lets through text such as "1.2.3" or
                        ' "3-". Val turns these into 1.2 and 3, so the stored number can differ
                        ' from the text on screen until a later load pass rewrites the field.
                        all_parameters(i).max = Val(max_1.Text)

                    End If
                Next
            Else

                ' In the load direction each field is overwritten from the list. Anything typed
                ' since the last save is replaced here unless editing_par_limits is set.
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_1.Text Then
                        ' While editing_par_limits is set, stored values are not copied back, so
                        ' whatever is in the fields stays. With several matching entries, the last
                        ' one in the list is what ends up shown.
                        If editing_par_limits = False Then
                            ' Assigning an index outside the combo box's item range throws
                            ' ArgumentOutOfRangeException, while -1 clears the selection.
                            chg_1.SelectedIndex = all_parameters(i).change_type
                            ' The values shown are the ones Val stored on the last save, so a
                            ' field showing 0 can come from a blank or non-numeric entry saved
                            ' earlier.
                            min_1.Text = all_parameters(i).min.ToString
                            ' Neither direction compares min with max, so a pair such as min 5 and
                            ' max 1 is stored and shown as entered.
                            max_1.Text = all_parameters(i).max.ToString
                        End If
                    End If

                    ' Example: with 25 entries in all_parameters the counter ends at 25 whether
                    ' one, several or no entries carry the name in label_par_1.
                    parameter_count_for_cb = parameter_count_for_cb + 1

                Next
            End If
            ' Shown after both branches, so a labelled slot is visible even when no entry carries
            ' its name; in that case its fields keep their previous contents.
            chg_1.Visible = True
            ' Visibility is set on every call. The checkbox handlers call this method after each
            ' change, so a slot whose label add_par_GUI has just filled appears on the next such
            ' call.
            min_1.Visible = True
            max_1.Visible = True
        End If

        ' Slots 2 to 13 repeat slot 1 with their own label, combo box and text boxes, except that
        ' they never change parameter_count_for_cb.
        If label_par_2.Text = "" Then
            ' When labels are set only through reset_par_listing and add_par_GUI, they fill in
            ' order from 1. An empty label_par_2 then means labels 3 to 13 are empty too, and
            ' every later slot is hidden as well.
            chg_2.Visible = False
            min_2.Visible = False
            max_2.Visible = False
        Else
            ' Slots are saved in order, so if two labels carry the same name, the later slot's
            ' fields are written last and are what the list keeps. For example, if label_par_1 and
            ' label_par_2 both read esco, slot 2's values are stored.
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_2.Text Then

                        all_parameters(i).change_type = chg_2.SelectedIndex
                        all_parameters(i).min = Val(min_2.Text)
                        all_parameters(i).max = Val(max_2.Text)


                    End If

                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    ' On load, two slots with the same label both receive the values of the same
                    ' matching entry.
                    If all_parameters(i).name = label_par_2.Text Then
                        If editing_par_limits = False Then
                            chg_2.SelectedIndex = all_parameters(i).change_type
                            min_2.Text = all_parameters(i).min.ToString
                            max_2.Text = all_parameters(i).max.ToString
                        End If
                    End If

                Next
            End If

            chg_2.Visible = True
            min_2.Visible = True
            max_2.Visible = True
        End If

        If label_par_3.Text = "" Then
            chg_3.Visible = False
            min_3.Visible = False
            max_3.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_3.Text Then

                        ' Example: label_par_3 is esco, chg_3 is on index 1, min_3 is "0.2" and
                        ' max_3 is "0.95". Every entry named esco then gets change_type 1, min 0.2
                        ' and max 0.95.
                        all_parameters(i).change_type = chg_3.SelectedIndex
                        all_parameters(i).min = Val(min_3.Text)
                        all_parameters(i).max = Val(max_3.Text)


                    End If

                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_3.Text Then
                        If editing_par_limits = False Then
                            ' Reading that entry back sets chg_3 to index 1 and fills min_3 and
                            ' max_3 with the ToString text of 0.2 and 0.95.
                            chg_3.SelectedIndex = all_parameters(i).change_type
                            min_3.Text = all_parameters(i).min.ToString
                            max_3.Text = all_parameters(i).max.ToString
                        End If
                    End If

                Next
            End If
            chg_3.Visible = True
            min_3.Visible = True
            max_3.Visible = True
        End If

        If label_par_4.Text = "" Then
            chg_4.Visible = False
            min_4.Visible = False
            max_4.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_4.Text Then

                        all_parameters(i).change_type = chg_4.SelectedIndex
                        all_parameters(i).min = Val(min_4.Text)
                        all_parameters(i).max = Val(max_4.Text)

                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_4.Text Then
                        If editing_par_limits = False Then
                            ' A change_type saved through one slot's combo box is loaded into
                            ' whichever slot carries that name next time. Each chg combo box must
                            ' therefore hold enough items for every index any slot can store; for
                            ' example, index 3 saved from chg_1 later lands in chg_4.
                            chg_4.SelectedIndex = all_parameters(i).change_type
                            min_4.Text = all_parameters(i).min.ToString
                            max_4.Text = all_parameters(i).max.ToString
                        End If
                    End If

                Next
            End If
            chg_4.Visible = True
            min_4.Visible = True
            max_4.Visible = True
        End If

        If label_par_5.Text = "" Then
            chg_5.Visible = False
            min_5.Visible = False
            max_5.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_5.Text Then

                        all_parameters(i).change_type = chg_5.SelectedIndex
                        all_parameters(i).min = Val(min_5.Text)
                        all_parameters(i).max = Val(max_5.Text)

                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_5.Text Then
                        If editing_par_limits = False Then
                            chg_5.SelectedIndex = all_parameters(i).change_type
                            min_5.Text = all_parameters(i).min.ToString
                            max_5.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_5.Visible = True
            min_5.Visible = True
            max_5.Visible = True
        End If

        If label_par_6.Text = "" Then
            chg_6.Visible = False
            min_6.Visible = False
            max_6.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_6.Text Then

                        all_parameters(i).change_type = chg_6.SelectedIndex
                        all_parameters(i).min = Val(min_6.Text)
                        all_parameters(i).max = Val(max_6.Text)

                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_6.Text Then
                        If editing_par_limits = False Then
                            chg_6.SelectedIndex = all_parameters(i).change_type
                            min_6.Text = all_parameters(i).min.ToString
                            max_6.Text = all_parameters(i).max.ToString
                        End If
                    End If

                Next
            End If
            chg_6.Visible = True
            min_6.Visible = True
            max_6.Visible = True
        End If

        If label_par_7.Text = "" Then
            chg_7.Visible = False
            min_7.Visible = False
            max_7.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_7.Text Then

                        all_parameters(i).change_type = chg_7.SelectedIndex
                        ' Max is assigned before min here. The two assignments are independent, so
                        ' the order has no effect.
                        all_parameters(i).max = Val(max_7.Text)
                        all_parameters(i).min = Val(min_7.Text)

                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_7.Text Then
                        If editing_par_limits = False Then
                            chg_7.SelectedIndex = all_parameters(i).change_type
                            min_7.Text = all_parameters(i).min.ToString
                            max_7.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_7.Visible = True
            min_7.Visible = True
            max_7.Visible = True
        End If

        If label_par_8.Text = "" Then
            chg_8.Visible = False
            min_8.Visible = False
            max_8.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_8.Text Then
                        all_parameters(i).change_type = chg_8.SelectedIndex
                        all_parameters(i).min = Val(min_8.Text)
                        all_parameters(i).max = Val(max_8.Text)
                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_8.Text Then
                        If editing_par_limits = False Then
                            chg_8.SelectedIndex = all_parameters(i).change_type
                            min_8.Text = all_parameters(i).min.ToString
                            max_8.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_8.Visible = True
            min_8.Visible = True
            max_8.Visible = True
        End If

        If label_par_9.Text = "" Then
            chg_9.Visible = False
            min_9.Visible = False
            max_9.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_9.Text Then

                        all_parameters(i).change_type = chg_9.SelectedIndex
                        all_parameters(i).min = Val(min_9.Text)
                        all_parameters(i).max = Val(max_9.Text)


                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_9.Text Then
                        If editing_par_limits = False Then
                            chg_9.SelectedIndex = all_parameters(i).change_type
                            min_9.Text = all_parameters(i).min.ToString
                            max_9.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_9.Visible = True
            min_9.Visible = True
            max_9.Visible = True
        End If

        If label_par_10.Text = "" Then
            chg_10.Visible = False
            min_10.Visible = False
            max_10.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_10.Text Then

                        all_parameters(i).change_type = chg_10.SelectedIndex
                        all_parameters(i).min = Val(min_10.Text)
                        all_parameters(i).max = Val(max_10.Text)


                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_10.Text Then
                        If editing_par_limits = False Then
                            chg_10.SelectedIndex = all_parameters(i).change_type
                            min_10.Text = all_parameters(i).min.ToString
                            max_10.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_10.Visible = True
            min_10.Visible = True
            max_10.Visible = True
        End If

        If label_par_11.Text = "" Then
            chg_11.Visible = False
            min_11.Visible = False
            max_11.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_11.Text Then

                        all_parameters(i).change_type = chg_11.SelectedIndex
                        all_parameters(i).min = Val(min_11.Text)
                        all_parameters(i).max = Val(max_11.Text)


                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_11.Text Then
                        If editing_par_limits = False Then
                            chg_11.SelectedIndex = all_parameters(i).change_type
                            min_11.Text = all_parameters(i).min.ToString
                            max_11.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_11.Visible = True
            min_11.Visible = True
            max_11.Visible = True
        End If

        ' Slot numbers follow the order of add_par_GUI calls, not checkbox numbers. Slot 12 holds
        ' the twelfth name added since reset_par_listing, not the parameter of par12.
        If label_par_12.Text = "" Then
            chg_12.Visible = False
            min_12.Visible = False
            max_12.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_12.Text Then

                        all_parameters(i).change_type = chg_12.SelectedIndex
                        all_parameters(i).min = Val(min_12.Text)
                        all_parameters(i).max = Val(max_12.Text)


                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_12.Text Then
                        If editing_par_limits = False Then
                            chg_12.SelectedIndex = all_parameters(i).change_type
                            min_12.Text = all_parameters(i).min.ToString
                            max_12.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_12.Visible = True
            min_12.Visible = True
            max_12.Visible = True
        End If

        ' Slot 13 is filled by the thirteenth add_par_GUI call after reset_par_listing, and that
        ' call also prompts for 'More Parameters'. Names passed after that get no label, so their
        ' limits are neither shown nor saved by this method.
        If label_par_13.Text = "" Then
            chg_13.Visible = False
            min_13.Visible = False
            max_13.Visible = False
        Else
            If save_limits Then
                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_13.Text Then

                        ' When save_par_Click runs this pass, it finishes before
                        ' save_project_changes is called. The saved project therefore includes the
                        ' values of every labelled slot.
                        all_parameters(i).change_type = chg_13.SelectedIndex
                        all_parameters(i).min = Val(min_13.Text)
                        all_parameters(i).max = Val(max_13.Text)


                    End If
                Next
            Else

                For i As Integer = 0 To all_parameters.Count - 1

                    If all_parameters(i).name = label_par_13.Text Then
                        If editing_par_limits = False Then
                            ' An ArgumentOutOfRangeException from any slot's SelectedIndex
                            ' assignment leaves the method at once. Earlier slots are already
                            ' updated, while later slots are neither loaded nor have their
                            ' visibility refreshed.
                            chg_13.SelectedIndex = all_parameters(i).change_type
                            min_13.Text = all_parameters(i).min.ToString
                            max_13.Text = all_parameters(i).max.ToString
                        End If
                    End If
                Next
            End If
            chg_13.Visible = True
            min_13.Visible = True
            max_13.Visible = True
        End If
    End Sub


End Class
