' Turns the form's settings, the parameter list and the observation list into the text input files
' a calibration run reads, all written into the folder held in My.Settings.txt_in_out_dir. One
' click handler does the whole job in a fixed order: parameters.cal, time.sim, IPEAT_Control.set,
' one observation file per active observation, IPEAT_Para.set and calibration.cal, then rewritten
' copies of file.cio and print.prt. The activated flag on each parameter and observation decides
' what gets written. Every per-observation line in the control file walks all_observations in the
' same order, so the nth value on each of those lines belongs to the same observation.
Imports Microsoft.VisualBasic
Imports System


Partial Public Class main
    Inherits System.Windows.Forms.Form

    Private Sub write_files_button_Click(sender As System.Object, e As System.EventArgs) Handles write_files_button.Click

        ' The label is shown first so the progress text set further down, while the observation
        ' files are built, is visible.
        status_message.Visible = True

        ' With no folder chosen the handler returns before any file is written, so nothing is left
        ' half-written.
        If My.Settings.txt_in_out_dir = "" Then
            MsgBox("Please select TxtInOut folder", MsgBoxStyle.Critical, "No TxtInOut Folder Selected")
            Exit Sub
        End If

        'WRITE parameters.cal
        Dim output As String = "parameters.cal file for hard callibration with IPEAT+ " & My.Settings.version & vbNewLine & "  "
        ' Active parameters are counted in a separate pass first, because the count line has to
        ' come before the rows.
        Dim num_act_params As Integer = 0
        For p = 0 To all_parameters.Count - 1
            If all_parameters(p).activated = True Then num_act_params += 1
        Next
        output &= " " & num_act_params.ToString & vbNewLine
        output &= "NAME".PadRight(15) & "CHG_TYP".PadRight(7) & "MIN".PadLeft(7) & "MAX".PadLeft(7) & vbNewLine
        For p = 0 To all_parameters.Count - 1
            If all_parameters(p).activated = True Then
                ' Each row is fixed width: name padded to 15, change type to 7, then min and max
                ' right-aligned in 7 columns each. A value longer than its column is not cut, so
                ' it pushes the later columns to the right.
                output &= all_parameters(p).name.PadRight(15) & get_change_type(all_parameters(p)).PadRight(7) & all_parameters(p).min.ToString.PadLeft(7) & all_parameters(p).max.ToString.PadLeft(7) & vbNewLine
            End If
        Next

        ' The folder is created before the first write_to call, and all later files go into the
        ' same folder.
        Create_directory(My.Settings.txt_in_out_dir)
        write_to(My.Settings.txt_in_out_dir & "\parameters.cal", output)

        'WRITE TIME.SIM
        Dim timeSim_text As String = "time.sim: written by " & My.Settings.title_bar_text & My.Settings.version & vbNewLine &
        "day_start  yrc_start   day_end   yrc_end      step " & vbNewLine &
            "        0       " & Val(starting_year.Text).ToString & "         0      " & (Val(starting_year.Text) + Val(total_sim_years.Text) - 1).ToString & "         " & timestep_combo.SelectedIndex.ToString & " "

        ' The end year is start plus length minus one. For example, starting_year 2000 and
        ' total_sim_years 10 give 0 2000 0 2009. The step written is the raw timestep_combo index.
        write_to(My.Settings.txt_in_out_dir & "\time.sim", timeSim_text)

        'WRITE IPEAT_control.set
        Dim act_obs As Integer = 0
        ' act_obs fills the Total Variables line. The outlet, print-code, variable, statistic,
        ' weight and error lines each repeat once per active observation, so their lengths match
        ' this count.
        For i = 0 To all_observations.Count - 1
            If all_observations(i).activated = True Then act_obs += 1
        Next
        Dim text As String = "======IPEAT_Settings======" & vbNewLine &
            pertubation_factor.Text.PadRight(4) & "                     | Perturbation Factor" & vbNewLine &
            number_of_runs.Text.PadRight(6) & "                   | Total Number of Model Evaluations" & vbNewLine &
            "====== Extra ======" & vbNewLine &
              starting_pars.SelectedIndex.ToString.PadRight(4) & "                     | Initial Para Index (0: Use Random Para; 1:Use Initial Para)" & vbNewLine &
              restart_mechanism.SelectedIndex.ToString.PadRight(4) & "                     | Restart: Restart_Mechanism (0:Do Not Restart; 1:Restart)" & vbNewLine &
            "==========================" & vbNewLine &
            "Total Variables" & vbNewLine &
            act_obs.ToString.PadRight(1) & vbNewLine &
            "Total Soft Data Constraint(s)" & vbNewLine &
            "0".PadRight(1) & vbNewLine &
        "Outlets" & vbNewLine

        Dim outlets As String = ""
        For o = 0 To all_observations.Count - 1
            If all_observations(o).activated = True Then
                ' Observation numbers are padded to four characters and followed by a space. For
                ' example, outlets 3 and 12 give "3    12   ".
                outlets &= all_observations(o).number.ToString.PadRight(4) & " "
            End If
        Next

        text = text & outlets & vbNewLine &
        "IPRINT {1='daily', 2='monthly', and 3='annual'}" & vbNewLine

        Dim ipr As Integer
        Dim ipr_txt As String = ""
        Dim iprchar As String = ""
        ' The combo index maps to the print code and to the file-name tag: 0 gives 1 and "Day", 1
        ' gives 2 and "Mon", 2 gives 3 and "Year". Any other index leaves ipr at 0 and iprchar
        ' empty.
        Select Case timestep_combo.SelectedIndex
            Case 0
                ipr = 1
                iprchar = "Day"
            Case 1
                ipr = 2
                iprchar = "Mon"
            Case 2
                ipr = 3
                iprchar = "Year"
        End Select
        For o = 0 To all_observations.Count - 1
            If all_observations(o).activated = True Then
                ' The same print code is repeated for every active observation, because only one
                ' timestep applies to the whole run.
                ipr_txt &= ipr.ToString.PadRight(4)
            End If
        Next
        text = text & ipr_txt & vbNewLine &
        "Output Variables (0-15): '0- Baseflow', '1-Stream Flow','2-Sediment','3-org-N','4-org-P','5-NO_3-N','6-NH_4-N','7-NO_2-N','8-Mineral-P','9-Soluble Pesticide','10-Sorbed Pesticide','11-Total Phosphorus','12-Total Nitrogen','13-Total Pesticide','14-TKN', '15-NO2+NO3'" & vbNewLine

        Dim obs_types As String = ""
        For o = 0 To all_observations.Count - 1
            If all_observations(o).activated = True Then
                ' observation_type is written as its numeric value, one four-wide column per
                ' active observation.
                obs_types += (all_observations(o).observation_type).ToString.PadRight(4)
            End If
        Next
        text = text & obs_types & vbNewLine & _
        "Statistics (as Objective Functions): '1=1-NS', '2=BIAS','3=RMSE','4=R2','5=MSE'" & vbNewLine

        Dim stat_txt As String = ""

        ' Later checks override earlier ones, so if several statistics are ticked the priority is
        ' mae, pbias, rmse, r2, then nse. If none is ticked, stat_code stays 0. The chosen code is
        ' written for every active observation.
        Dim stat_code As Integer
        If nse = True Then stat_code = 1
        If r2 = True Then stat_code = 4
        If rmse = True Then stat_code = 3
        If pbias = True Then stat_code = 2
        If mae = True Then stat_code = 5

        For o = 0 To all_observations.Count - 1
            If all_observations(o).activated = True Then
                stat_txt &= stat_code.ToString.PadRight(4)
            End If
        Next

        text = text & stat_txt & vbNewLine & _
        "Weight(s) of Objective Function(s)" & vbNewLine

        Dim weights_txt As String = ""
        For o = 0 To all_observations.Count - 1
            If all_observations(o).activated = True Then
                ' Every active observation gets an equal weight of 1.
                weights_txt &= "1   "
            End If
        Next

        ' Unlike the time.sim block, these lines convert the text boxes with Int instead of Val.
        ' The end year is computed the same way: 2000 and 10 give 2009 12 31.
        text = text & weights_txt & vbNewLine &
       "Warmup Years" & vbNewLine & _
        warmup_years.Text & vbNewLine _
        & "Total Simulation Period" & vbNewLine _
        & starting_year.Text & " 01 01" & vbNewLine _
        & (Int(starting_year.Text) + Int(total_sim_years.Text) - 1).ToString & " 12 31" & vbNewLine

        ' The constraint and uncertainty sections are fixed text. Constraints are switched off (0
        ' 0 0 0), and both uncertainty indexes are 0.
        text = text & "Apply Constraints (1 = YES, 0 = NO) for (1)DENITRIFICATION, (2) NO3 LEACHED, (3) P LEACHED, and (4) SSQ/(SQ+SSQ) NO3 Yield" & vbNewLine & _
        "0 0 0 0" & vbNewLine & _
        "Include Constraints {Lower and Upper limits for (1)DENITRIFICATION, (2) NO3 LEACHED, (3) P LEACHED, and (4) SSQ/(SQ+SSQ) NO3 Yield}" & vbNewLine & _
        "0   0   0   0.6" & vbNewLine & _
        "60  3   1   0.999" & vbNewLine & _
        "Input Uncertainty Index (0 = exclude Input uncertainty , 1 = include Input uncertainty)" & vbNewLine & _
        "0" & vbNewLine & _
        "Measurement Uncertainty Index (0 = w/o measurement uncertainty , 1 = Probable Error Range , 2 = Probability Distribution)" & vbNewLine & _
        "0" & vbNewLine & _
        "Measurement Error (%)" & vbNewLine

        Dim measerror As String = ""
        For o = 0 To all_observations.Count - 1
            If all_observations(o).activated = True Then
                ' A fixed 15 percent measurement error is written for each active observation.
                measerror += "15".PadRight(4)
            End If
        Next

        text = text & measerror

        write_to(My.Settings.txt_in_out_dir & "\IPEAT_Control.set", text)

        ' WRITE OBS FILES.SET
        Dim formats As String() = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy"}
        For m = 0 To all_observations.Count - 1
            If all_observations(m).activated = True Then
                Dim obs_text As String = "year" & vbTab & "month" & vbTab &
                    "day" & vbTab & "sf(m3/s)" & vbTab & "sed(t/ha)" & vbTab &
                    "orgn(kg/ha)" & vbTab & "orgp(kg/ha)" & vbTab & "no3n(kg/ha)" & vbTab &
                    "nh4n(kg/ha)" & vbTab & "no2n(kg/ha)" & vbTab & "minp(kg/ha)" & vbTab &
                    "solpst(mg/ha)" & vbTab & "sorpst(mg/ha)" & vbTab & "tp(kg/ha)" & vbTab &
                    "tn(kg/ha)" & vbTab & "tpst(ppb)" & vbNewLine

                ' Observation rows start after the warmup period. For example, starting_year 2000
                ' with 2 warmup years starts at 1 January 2002.
                Dim index As Integer = Val(starting_year.Text) + Val(warmup_years.Text)

                Dim current_date As DateTime = DateTime.ParseExact("1/1/" & index.ToString, formats, System.Globalization.DateTimeFormatInfo.InvariantInfo, Globalization.DateTimeStyles.None)

                Dim end_day As DateTime
                If iprchar = "Day" Then
                    ' A daily series runs to 31 December of the last simulated year. Any other
                    ' setting ends on 1 December of that year, which is the last month start
                    ' reached by stepping one month at a time.
                    end_day = DateTime.ParseExact("31/12/" & (Int(Val(starting_year.Text)) + Int(Val(total_sim_years.Text)) - 1).ToString, formats, System.Globalization.DateTimeFormatInfo.InvariantInfo, Globalization.DateTimeStyles.None)
                Else
                    end_day = DateTime.ParseExact("01/12/" & (Int(Val(starting_year.Text)) + Int(Val(total_sim_years.Text)) - 1).ToString, formats, System.Globalization.DateTimeFormatInfo.InvariantInfo, Globalization.DateTimeStyles.None)
                End If

                Dim obs_str As String = ""

                ' Int of the day difference is zero on end_day itself, so the last day or month is
                ' still written.
                Do While Int(end_day.Subtract(current_date).TotalDays) >= 0
                    ' DoEvents keeps the form responsive and lets the remaining-days text repaint
                    ' during long daily loops.
                    Application.DoEvents()
                    ' The flow series is looked up by the date's default ToString text. Keys
                    ' stored in any other date format are never found, and those dates are written
                    ' as -99.
                    If all_observations(m).flow_ts.ContainsKey(current_date.ToString) Then
                        Dim curr_flow As Double = Val(all_observations(m).flow_ts.item(current_date.ToString))
                        ' Negative flows are written as the -99 missing marker, the same marker
                        ' used for every other column, which this file never fills.
                        If curr_flow < 0 Then curr_flow = -99
                        obs_str &= current_date.Year.ToString & vbTab & current_date.Month.ToString.PadLeft(2) & vbTab & current_date.Day.ToString.PadLeft(2) & vbTab & curr_flow.ToString.PadLeft(6) & "  -99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbNewLine
                    Else
                        obs_str &= current_date.Year.ToString & vbTab & current_date.Month.ToString.PadLeft(2) & vbTab & current_date.Day.ToString.PadLeft(2) & vbTab & "-99".PadLeft(6) & "  -99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbTab & "-99" & vbNewLine
                    End If
                    If iprchar = "Day" Then
                        current_date = current_date.AddDays(1)
                    Else
                        current_date = current_date.AddMonths(1)
                    End If


                    ' This shows the days left from current_date to end_day. For example, with
                    ' end_day on 31 December and current_date on 29 December it shows 2.
                    status_message.Text = "remaining: " & (-DateDiff(DateInterval.Day, end_day, current_date)).ToString
                Loop
                ' The file name joins the timestep tag and the observation number. For example, a
                ' daily observation numbered 3 is written to IPEAT_ObsDay3.set.
                write_to(My.Settings.txt_in_out_dir & "\IPEAT_Obs" & iprchar & all_observations(m).number.ToString & ".set", obs_text & obs_str)
            End If
        Next

        'WRITE IPEAT_Para.SET

        Dim para_txt As String = "Total Available Parameters for Calibration" & vbNewLine &
        "187" & vbNewLine & _
        "Writen by " & My.Settings.title_bar_text & vbNewLine & _
        "NAME        OBJ_TYP     ABSMIN    ABSMAX                   UNITS  InitialValue CHG_TYPE(1=abs;2=%) Selection(1=Selected;0=NotSelected)" & vbNewLine

        status_message.Text = "Adding parameters..."
        ' calibration.cal
        Dim chg_txt As String
        For p = 0 To all_parameters.Count - 1
            Dim chg, act As Integer
            Dim act_min, act_max As Double
            chg = 1
            act = 0

            ' A change_type of 0 is written as 2 (percent change). Any other value is written as 1
            ' (absolute).
            If all_parameters(p).change_type = 0 Then chg = 2

            If all_parameters(p).activated = True Then act = 1
            ' A 0 to 0 range means no bounds were set, so the written bounds take abs_min and
            ' abs_max.
            If all_parameters(p).min = 0 And all_parameters(p).max = 0 Then
                act_min = all_parameters(p).abs_min
                act_max = all_parameters(p).abs_max
            Else
                act_min = all_parameters(p).min
                act_max = all_parameters(p).max
            End If
            ' The initial value and units are padded as stored, so they must already be strings.
            para_txt &= all_parameters(p).name.padright(16) & all_parameters(p).obj_type.padright(3) & act_min.ToString.PadLeft(11) & act_max.ToString.PadLeft(10) & all_parameters(p).units.PadLeft(24) & all_parameters(p).initial_par_val.PadLeft(14) & chg.ToString.PadLeft(16) & act.ToString.PadLeft(26) & vbNewLine
        Next

        ' Only one fixed cn2 row, a 50 percent change, is written under the header, which counts
        ' that one row.
        chg_txt = "calibration.cal for IPEAT+" & vbNewLine & " 1" & vbNewLine & _
            "NAME           CHG_TYP                  VAL   CONDS  LYR1   LYR2  YEAR1  YEAR2   DAY1   DAY2  OBJ_TOT" & vbNewLine & _
            "cn2       pctchg       50.0000        0.        0.        0.        0.        0.        0.        0.        0." & vbNewLine

        write_to(My.Settings.txt_in_out_dir & "\calibration.cal", chg_txt)
        write_to(My.Settings.txt_in_out_dir & "\IPEAT_Para.set", para_txt)
        Dim file_cio_new As String = ""
        ' The file.cio text is split again on every use of the index. Blank pieces are dropped
        ' entirely.
        For mm = 0 To file_cio_file.Split(vbNewLine).Count - 1
            If Not file_cio_file.Split(vbNewLine)(mm).Replace(" ", "") = "" Then
                Try
                    ' The match starts at index 1, so the first character of each piece is
                    ' skipped. A piece shorter than four characters throws, and the catch below
                    ' copies it unchanged.
                    If file_cio_file.Split(vbNewLine)(mm).Substring(1, 3) = "chg" Then
                        ' The new line is prefixed with vbNewLine because kept pieces are appended
                        ' without adding any separator, which replaces the matched line with a
                        ' fixed one that points to calibration.cal.
                        file_cio_new &= vbNewLine & "chg               cal_parms.cal     calibration.cal   null              null              null              null              null             null               null              "
                    Else
                        file_cio_new &= file_cio_file.Split(vbNewLine)(mm)
                    End If
                Catch ex As Exception
                    file_cio_new &= file_cio_file.Split(vbNewLine)(mm)
                End Try

            End If

        Next

        Dim print_new As String = ""
        For p = 0 To print_prt_file.Split(vbNewLine).Count - 1
            ' Unlike file.cio, blank pieces of print.prt are kept as they are, as are pieces of
            ' fewer than 10 characters, which could not hold the name being matched.
            If print_prt_file.Split(vbNewLine)(p).Replace(" ", "") = "" Then
                print_new &= print_prt_file.Split(vbNewLine)(p)
            ElseIf print_prt_file.Split(vbNewLine)(p).Count < 10 Then
                print_new &= print_prt_file.Split(vbNewLine)(p)
            Else
                Try
                    ' Substring(1, 10) needs at least 11 characters. A 10-character piece throws
                    ' here and is copied unchanged by the catch.
                    If print_prt_file.Split(vbNewLine)(p).Substring(1, 10) = "channel_sd" Then
                        ' The matched channel_sd line is replaced by one with all four print flags
                        ' set to y.
                        print_new &= vbNewLine & "channel_sd                   y             y             y             y            "
                    Else
                        print_new &= print_prt_file.Split(vbNewLine)(p)
                    End If
                Catch ex As Exception
                    print_new &= print_prt_file.Split(vbNewLine)(p)
                End Try

            End If

        Next

        ' Both rewritten files overwrite the copies in the same folder as the other outputs, and
        ' they are written only after every generated file.
        write_to(My.Settings.txt_in_out_dir & "\file.cio", file_cio_new)
        write_to(My.Settings.txt_in_out_dir & "\print.prt", print_new)

        status_message.Text = "Finished writing files..."

        ' Once all files are written, the ticker is stopped and the button is disabled, so the
        ' setup cannot be run twice from the same form.
        ticker.Stop()
        status_message.Visible = True
        write_files_button.Text = "Setup Done"
        write_files_button.Enabled = False

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Shows a fixed information box. Its text does not depend on My.Settings.version or any
        ' other setting.
        MsgBox("Integrated Parameter Estimation " & vbCr & _
               "   and Uncertainty Analysis Tool" & vbNewLine & _
               "             GUI - test version", MsgBoxStyle.Information, "IPEAT+ Auto - Callibration Interface - v 0.2.5")
    End Sub

End Class
