' Resets the main form to its start page, builds the lists of calibration parameters and
' observations, and manages the five recent-project slots kept in application settings.
' new_project_routine places the section panels and save buttons, hides everything but the start
' page, sets combo box defaults and a few parameter ranges, then fills all_parameters and
' all_observations before update_GUI_pars is called. Each recent entry is comma-separated text
' whose second field is a path: a recent button copies that path into txtinout_path and clicks the
' open-project button. Removing an entry clears its slot, and recent_ticker then moves the
' remaining entries up over several ticks, redrawing the buttons on each tick.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'UI control flags

    'Parameters with default values and ranges

    '===


    '====================================================================
    '.hru file parameters
    '====================================================================
    '====================================================================
    'Soil data
    '====================================================================

    'added 25/02/2015

    'nutrient parameters

    'channel 13 paramters

    '====================================================================
    'good ones 04 March

    'Required by the Windows Form Designer

    'has both labels and variables to control ui settings
    Public Sub new_project_routine()

        ' Both lists are replaced rather than cleared, so running this routine again starts from
        ' empty lists instead of adding a second copy of every parameter and observation.
        all_parameters = New ArrayList
        all_observations = New ArrayList

        Me.Text = My.Settings.title_bar_text
        heading_title.Text = ""

        ' Only X and Y are set on these Point values; each one is then copied into the Location of
        ' one or more controls.
        Dim par_list_loc, par_rng_loc, chart_loc, next_button_loc, save_button_loc As System.Drawing.Point
        next_button_loc.X = 756
        next_button_loc.Y = 430
        save_button_loc.X = 678
        save_button_loc.Y = 430

        par_list_loc.X = 244
        par_list_loc.Y = 60

        chart_loc.X = 239
        chart_loc.Y = 49

        par_rng_loc.X = 485
        par_rng_loc.Y = 60

        ' All four save buttons and the write-files button share one spot beside next_button, so
        ' they overlap and their Visible flags decide which one the user sees.
        next_button.Location = next_button_loc
        save_par.Location = save_button_loc
        write_files_button.Location = save_button_loc
        save_obs.Location = save_button_loc
        save_cal_settings.Location = save_button_loc


        ' obs_group and cal_settings_group are placed at the same point as par_list, so these
        ' panels also overlap and each section has to show its own panel and hide the others.
        par_list.Location = par_list_loc
        par_ranges.Location = par_rng_loc
        obs_group.Location = par_list_loc
        cal_settings_group.Location = par_list_loc

        graphical_updates_chart.Location = chart_loc

        '===
        txt_label.Visible = False
        ' Project-page controls are hidden and the start-page header, slogan, new/open buttons and
        ' recent list are shown, which leaves the form on its start page.
        prj_name_label.Visible = False
        open_prj_button.Visible = False
        save_proj.Visible = False

        header_plus.Visible = True
        header_text.Visible = True
        slogan_p1.Visible = True
        slogan_p2.Visible = True

        new_project_button.Visible = True
        open_project_button.Visible = True
        recent_group_box.Visible = True

        'Hide start page elements
        save_cal_settings.Visible = False
        ' Every section panel and its save button are hidden here, so the sections start hidden
        ' until their own handlers show them.
        save_obs.Visible = False
        save_par.Visible = False
        par_list.Visible = False
        par_ranges.Visible = False
        obs_group.Visible = False
        cal_settings_group.Visible = False
        run_group.Visible = False

        graphical_updates_chart.Visible = False

        ' Each of the nine observation rows starts on the second entry of its type list (index 1),
        ' while the object type lists further down start on their first entry.
        observation_type_1.SelectedIndex = 1
        observation_type_2.SelectedIndex = 1
        observation_type_3.SelectedIndex = 1
        observation_type_4.SelectedIndex = 1
        observation_type_5.SelectedIndex = 1
        observation_type_6.SelectedIndex = 1
        observation_type_7.SelectedIndex = 1
        observation_type_8.SelectedIndex = 1
        observation_type_9.SelectedIndex = 1

        flash_status.Visible = False
        starting_pars.SelectedIndex = 0
        restart_mechanism.SelectedIndex = 0
        status_message.Text = ""

        ' Fixed form size; the button row at Y = 430 sits near the bottom of this 457-pixel-high
        ' form.
        Me.Width = 840
        Me.Height = 457

        ' The project section is coloured with the theme colour and the other four sections with
        ' the accent colour, marking the project section as the active one at start.
        project_section.BackColor = theme_colour
        param_section.BackColor = accent_colour
        observations_section.BackColor = accent_colour
        settings_section.BackColor = accent_colour
        run_section.BackColor = accent_colour


        '% relative change
        cn2.min = -20.0
        ' cn2 gets a symmetric range of -20 to 20 and keeps whatever change_type it already had,
        ' while esco, epco and alpha below are set to change_type 1 with bounds of 0.01 to 0.95.
        cn2.max = 20

        esco.change_type = 1
        esco.min = 0.01
        esco.max = 0.95

        epco.change_type = 1
        epco.min = 0.01
        epco.max = 0.95


        alpha.min = 0.01
        alpha.max = 0.95
        alpha.change_type = 1

        ' The folder setting is cleared before the calibration file check, so any folder
        ' remembered from an earlier project is not carried into the new one.
        My.Settings.txt_in_out_dir = ""

        ' existing_cal_file is filled only when calibration.cal is found; otherwise it keeps its
        ' previous value.
        If My.Computer.FileSystem.FileExists(My.Settings.txt_in_out_dir + "\calibration.cal") Then
            existing_cal_file = read_text(My.Settings.txt_in_out_dir + "\calibration.cal")
        End If


        ' obs_group was already hidden above; hiding it again here has no further effect.
        timestep_combo.SelectedIndex = 0
        obs_group.Visible = False

        object_type_1.SelectedIndex = 0
        object_type_2.SelectedIndex = 0
        object_type_3.SelectedIndex = 0
        object_type_4.SelectedIndex = 0
        object_type_5.SelectedIndex = 0
        object_type_6.SelectedIndex = 0
        object_type_7.SelectedIndex = 0
        object_type_8.SelectedIndex = 0
        object_type_9.SelectedIndex = 0


        '===============================================================================================
        '  HERE comes all the parameters, observations and calibration settings for this program.
        '===============================================================================================

        all_parameters.Add(cn2) '===

        ' The order of these Add calls sets each parameter's position in all_parameters, so any
        ' code that walks the list by index sees them in this order.
        all_parameters.Add(usle_p)
        all_parameters.Add(ovn)
        all_parameters.Add(elev)
        all_parameters.Add(slope)
        all_parameters.Add(slope_len)
        all_parameters.Add(lat_ttime)
        all_parameters.Add(lat_sed)
        all_parameters.Add(lat_len)
        all_parameters.Add(canmx)

        all_parameters.Add(esco)
        all_parameters.Add(epco)
        all_parameters.Add(erorgn)
        all_parameters.Add(erorgp)
        all_parameters.Add(dis_stream)

        all_parameters.Add(biomix)
        all_parameters.Add(dep_imp)
        all_parameters.Add(lat_orgn)
        all_parameters.Add(lat_orgp)
        'Implemented 06 March
        all_parameters.Add(field_len)
        all_parameters.Add(field_wid)
        all_parameters.Add(field_ang)
        all_parameters.Add(anion_excl)
        all_parameters.Add(crk)

        all_parameters.Add(z)
        all_parameters.Add(bd)
        all_parameters.Add(awc)
        all_parameters.Add(k)
        all_parameters.Add(cbn)
        all_parameters.Add(clay)
        all_parameters.Add(silt)
        all_parameters.Add(sand)
        all_parameters.Add(rock)
        all_parameters.Add(alb)

        all_parameters.Add(usle_k)
        all_parameters.Add(ec)
        all_parameters.Add(cal)
        all_parameters.Add(ph)
        all_parameters.Add(surlag)
        all_parameters.Add(adj_pkr)
        all_parameters.Add(prf)
        all_parameters.Add(spcon)
        all_parameters.Add(spexp)
        all_parameters.Add(evrch)
        all_parameters.Add(evlai)
        all_parameters.Add(ffcb)
        all_parameters.Add(cmn)
        all_parameters.Add(nperco)
        all_parameters.Add(pperco)
        all_parameters.Add(phoskd)
        all_parameters.Add(psp)
        all_parameters.Add(rsdco)
        all_parameters.Add(percop)
        all_parameters.Add(msk_co1)
        all_parameters.Add(msk_co2)
        all_parameters.Add(msk_x)
        all_parameters.Add(cncoef)
        all_parameters.Add(trnsrch)
        all_parameters.Add(cdn)
        all_parameters.Add(tb_adj)
        all_parameters.Add(sdnco)

        all_parameters.Add(n_updis)
        all_parameters.Add(p_updis)
        all_parameters.Add(dorm_hr)
        all_parameters.Add(smxco)
        all_parameters.Add(fixco)


        all_parameters.Add(rs1)
        all_parameters.Add(rs2)
        all_parameters.Add(rs3)
        all_parameters.Add(rs4)
        all_parameters.Add(rs5)
        all_parameters.Add(rs6)

        all_parameters.Add(rs7)

        all_parameters.Add(rk1)
        all_parameters.Add(rk2)
        all_parameters.Add(rk3)
        all_parameters.Add(rk4)
        all_parameters.Add(rk5)
        all_parameters.Add(rk6)
        all_parameters.Add(bc1)
        all_parameters.Add(bc2)
        all_parameters.Add(bc3)
        all_parameters.Add(bc4)
        all_parameters.Add(rch_dox)
        all_parameters.Add(rch_cbod)
        all_parameters.Add(algae)
        all_parameters.Add(organicn)
        all_parameters.Add(ammonian)
        all_parameters.Add(nitriten)
        all_parameters.Add(organicp)
        all_parameters.Add(disolvp)

        all_parameters.Add(sedpst_con)
        all_parameters.Add(pst_rea_ch)
        all_parameters.Add(pst_vol_ch)
        all_parameters.Add(pst_koc_ch)
        all_parameters.Add(pst_stl_ch)
        all_parameters.Add(pst_rsp_ch)
        all_parameters.Add(pst_mix_ch)
        all_parameters.Add(sedpst_rea)
        all_parameters.Add(sedpst_bry)
        all_parameters.Add(sedpst_act)

        '=======================================================================================
        'All parameters listed below are read from the existing/original parameters in the hru
        '=======================================================================================
        all_parameters.Add(w)
        ' These channel, reservoir and other entries go into the same list as the earlier ones.
        all_parameters.Add(d)
        all_parameters.Add(s)
        all_parameters.Add(l)
        all_parameters.Add(n)
        all_parameters.Add(k_ch)
        all_parameters.Add(cov1)
        all_parameters.Add(cov2)
        all_parameters.Add(wdr)
        all_parameters.Add(alpha_bnk)
        all_parameters.Add(onco)
        all_parameters.Add(opco)
        all_parameters.Add(side)
        all_parameters.Add(bnk_bd)
        all_parameters.Add(bed_bd)
        all_parameters.Add(bnk_kd)
        all_parameters.Add(bed_kd)
        all_parameters.Add(bnk_d50)
        all_parameters.Add(bed_d50)
        all_parameters.Add(tc_bnk)
        all_parameters.Add(tc_bed)
        all_parameters.Add(erod)
        all_parameters.Add(vol)
        all_parameters.Add(sed)
        all_parameters.Add(orgp)
        all_parameters.Add(orgn)
        all_parameters.Add(solp)
        all_parameters.Add(no3)
        all_parameters.Add(nh3)
        all_parameters.Add(no2)
        all_parameters.Add(esa)
        all_parameters.Add(evol)
        all_parameters.Add(psa)
        all_parameters.Add(pvol)
        all_parameters.Add(k_res)
        all_parameters.Add(evrsv)
        all_parameters.Add(nsed)


        all_parameters.Add(psetlr1)
        all_parameters.Add(psetlr2)
        all_parameters.Add(nsetlr1)
        all_parameters.Add(nsetlr2)
        all_parameters.Add(chlar)
        all_parameters.Add(seccir)
        all_parameters.Add(pst_conc)
        all_parameters.Add(pst_rea_re)
        all_parameters.Add(pst_vol_re)
        all_parameters.Add(pst_koc_re)
        all_parameters.Add(pst_stl_re)
        all_parameters.Add(pst_rsp_re)
        all_parameters.Add(pst_mix_re)
        all_parameters.Add(spst_conc)
        all_parameters.Add(spst_bry)
        all_parameters.Add(spst_act)
        '====================================================================

        all_parameters.Add(alpha)
        all_parameters.Add(delay)
        all_parameters.Add(flo_min)
        all_parameters.Add(revap_co)
        all_parameters.Add(revap_min)
        all_parameters.Add(cn2_lte)
        all_parameters.Add(tc_lte)

        all_parameters.Add(soildep_lt)
        all_parameters.Add(slope_lte)
        all_parameters.Add(slopelen_l)
        all_parameters.Add(sy_lte)
        all_parameters.Add(abf_lte)
        all_parameters.Add(revapc_lte)
        all_parameters.Add(percc_lte)

        all_parameters.Add(sw_lte)
        all_parameters.Add(gw_lte)
        all_parameters.Add(gwflow_lte)
        all_parameters.Add(gwdeep_lte)
        all_parameters.Add(snow_lte)
        all_parameters.Add(itext_lte)
        all_parameters.Add(tropical_l)
        all_parameters.Add(igrow1_lte)
        all_parameters.Add(igrow2_lte)
        all_parameters.Add(ipet_lte)
        all_parameters.Add(uslek_lte)
        all_parameters.Add(uslec_lte)
        all_parameters.Add(uslep_lte)
        all_parameters.Add(uslels_lte)
        all_parameters.Add(t_opt)
        all_parameters.Add(nup1)

        all_parameters.Add(wsol)

        all_parameters.Add(precip)
        all_parameters.Add(temp)

        '====================================================================
        ' Make sure to add all observations to this list.
        '====================================================================
        all_observations.Add(obs_1)
        ' Nine observation objects are added in the same order as the nine observation_type and
        ' object_type combo boxes set above.
        all_observations.Add(obs_2)
        all_observations.Add(obs_3)
        all_observations.Add(obs_4)
        all_observations.Add(obs_5)
        all_observations.Add(obs_6)
        all_observations.Add(obs_7)
        all_observations.Add(obs_8)
        all_observations.Add(obs_9)
        '====================================================================
        update_GUI_pars()


        '===
        '  Here we set the default state of the application
        '===
        prj_section_active = True
        ' Exactly one section flag is True, matching the project section that is clicked at the
        ' end of this routine.
        par_section_active = False
        obs_section_active = False
        set_section_active = False
        run_section_active = False


        '=== Timers
        ticker.Start()

        '=== Change labels

        label_par_1.Text = ""
        ' The thirteen parameter labels are blanked so that no text from an earlier project stays
        ' on screen.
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

        'by default, assume values will be changed (can be increased or decreased)
        chg_1.SelectedIndex = 0
        chg_2.SelectedIndex = 0
        chg_3.SelectedIndex = 0
        chg_4.SelectedIndex = 0
        chg_5.SelectedIndex = 0
        chg_6.SelectedIndex = 0
        chg_7.SelectedIndex = 0
        chg_8.SelectedIndex = 0
        chg_9.SelectedIndex = 0
        chg_10.SelectedIndex = 0
        chg_11.SelectedIndex = 0
        chg_12.SelectedIndex = 0
        chg_13.SelectedIndex = 0

        'Hide other parameters on UI
        par12.Visible = False
        ' Parameter rows 12 to 18 start hidden.
        par13.Visible = False
        par14.Visible = False
        par15.Visible = False
        par16.Visible = False
        par17.Visible = False
        par18.Visible = False

        ' Raising the project section's click here runs its normal handler, so the section is
        ' shown in the same way as when the user clicks it.
        project_section.PerformClick()

    End Sub

    ''' <summary>
    ''' The stored entry has the form name,path; Split returns the path at index 1, and an entry
    ''' with no comma would make index 1 out of range. The open button is made visible and enabled
    ''' first because PerformClick raises Click only on a control that can be selected.
    ''' </summary>
    Private Sub Recent_bu_1_Click(sender As Object, e As EventArgs) Handles recent_bu_1.Click
        Dim recent_one() As String = My.Settings.recent1.Split(",")
        txtinout_path.Text = recent_one(1)
        open_prj_button.Visible = True
        open_prj_button.Enabled = True
        open_prj_button.PerformClick()

    End Sub

    ''' <summary>
    ''' Same as the first recent button, using the second stored entry.
    ''' </summary>
    Private Sub Recent_bu_2_Click(sender As Object, e As EventArgs) Handles recent_bu_2.Click
        Dim recent_one() As String = My.Settings.recent2.Split(",")
        txtinout_path.Text = recent_one(1)
        open_prj_button.Visible = True
        open_prj_button.Enabled = True
        open_prj_button.PerformClick()

    End Sub

    ''' <summary>
    ''' Same as the first recent button, using the third stored entry.
    ''' </summary>
    Private Sub Recent_bu_3_Click(sender As Object, e As EventArgs) Handles recent_bu_3.Click
        Dim recent_one() As String = My.Settings.recent3.Split(",")
        txtinout_path.Text = recent_one(1)
        open_prj_button.Visible = True
        open_prj_button.Enabled = True
        open_prj_button.PerformClick()

    End Sub

    ''' <summary>
    ''' Same as the first recent button, using the fourth stored entry.
    ''' </summary>
    Private Sub Recent_bu_4_Click(sender As Object, e As EventArgs) Handles recent_bu_4.Click
        Dim recent_one() As String = My.Settings.recent4.Split(",")
        txtinout_path.Text = recent_one(1)
        open_prj_button.Visible = True
        open_prj_button.Enabled = True
        open_prj_button.PerformClick()

    End Sub

    ''' <summary>
    ''' Same as the first recent button, using the fifth stored entry.
    ''' </summary>
    Private Sub Recent_bu_5_Click(sender As Object, e As EventArgs) Handles recent_bu_5.Click
        Dim recent_one() As String = My.Settings.recent5.Split(",")
        txtinout_path.Text = recent_one(1)
        open_prj_button.Visible = True
        open_prj_button.Enabled = True
        open_prj_button.PerformClick()

    End Sub


    ''' <summary>
    ''' Clearing a slot can leave a gap in the list; re_load starts the timer that closes it.
    ''' </summary>
    Private Sub Rr1_Click(sender As Object, e As EventArgs) Handles rr1.Click
        My.Settings.recent1 = ""
        re_load()
    End Sub

    ''' <summary>
    ''' Clears the second slot; the ticker then moves the later entries up.
    ''' </summary>
    Private Sub Rr2_Click(sender As Object, e As EventArgs) Handles rr2.Click
        My.Settings.recent2 = ""
        re_load()
    End Sub

    ''' <summary>
    ''' Clears the third slot; the ticker then moves the later entries up.
    ''' </summary>
    Private Sub Rr3_Click(sender As Object, e As EventArgs) Handles rr3.Click
        My.Settings.recent3 = ""
        re_load()
    End Sub

    ''' <summary>
    ''' Clears the fourth slot; the ticker then moves the fifth entry up.
    ''' </summary>
    Private Sub Rr4_Click(sender As Object, e As EventArgs) Handles rr4.Click
        My.Settings.recent4 = ""
        re_load()
    End Sub

    ''' <summary>
    ''' Clears the fifth slot; nothing lies below it to move, but the ticker still redraws the
    ''' buttons.
    ''' </summary>
    Private Sub Rr5_Click(sender As Object, e As EventArgs) Handles rr5.Click
        My.Settings.recent5 = ""
        re_load()
    End Sub

    Public Sub re_load()
        ' Gives the ticker five shifting passes, enough to close the gaps left in five slots. The
        ' ticker stops on the tick after the count reaches zero.
        recents_timeout = 5
        recent_ticker.Start()

    End Sub

    ''' <summary>
    ''' Each pass moves an entry up by one slot when the slot above it is empty, checking the slots
    ''' from top to bottom, so one gap is closed within a single pass. Worked example: "",A,"",B,C
    ''' becomes A,"",B,C,"" after one pass and A,B,C,"","" after the second. Later passes change
    ''' nothing.
    ''' </summary>
    Private Sub Recent_ticker_Tick(sender As Object, e As EventArgs) Handles recent_ticker.Tick

        'rr1,2,3,3,4,5

        If recents_timeout > 0 Then

            If My.Settings.recent1 = "" AndAlso My.Settings.recent2 <> "" Then
                My.Settings.recent1 = My.Settings.recent2
                My.Settings.recent2 = ""
            End If


            If My.Settings.recent2 = "" AndAlso My.Settings.recent3 <> "" Then
                My.Settings.recent2 = My.Settings.recent3
                My.Settings.recent3 = ""
            End If


            If My.Settings.recent3 = "" AndAlso My.Settings.recent4 <> "" Then
                My.Settings.recent3 = My.Settings.recent4
                My.Settings.recent4 = ""
            End If

            If My.Settings.recent4 = "" AndAlso My.Settings.recent5 <> "" Then
                My.Settings.recent4 = My.Settings.recent5
                My.Settings.recent5 = ""
            End If

            ' The last tick skips the shifting and only stops the timer, but show_recent_projects
            ' still runs on every tick, including that one.
            recents_timeout = recents_timeout - 1
        Else
            recent_ticker.Stop()
        End If
        show_recent_projects()
    End Sub

    ''' <summary>
    ''' Shows each stored recent project on its button, name and project file, with its remove
    ''' button beside it; the buttons of an empty entry are hidden.
    ''' </summary>
    Sub show_recent_projects()
        ' The three arrays are matched by index, so entry i is shown on buttons(i) and its remove
        ' button is removers(i).
        Dim entries() As String = {My.Settings.recent1, My.Settings.recent2, My.Settings.recent3, My.Settings.recent4, My.Settings.recent5}
        Dim buttons() As Button = {recent_bu_1, recent_bu_2, recent_bu_3, recent_bu_4, recent_bu_5}
        Dim removers() As Button = {rr1, rr2, rr3, rr4, rr5}
        For i As Integer = 0 To 4
            ' Each comma is replaced by four spaces, which shows the name and path side by side on
            ' the button.
            buttons(i).Text = entries(i).Replace(",", "    ")
            buttons(i).Visible = entries(i) <> ""
            removers(i).Visible = entries(i) <> ""
        Next
    End Sub

    Private Sub Settings_window_Click(sender As Object, e As EventArgs) Handles settings_window.Click
        ' Shows the settings form.
        settings.Show()

    End Sub


    Private Sub More_params_Click(sender As Object, e As EventArgs) Handles more_params.Click
        ' Shows the more-parameters form.
        more_parameters_form.Show()

    End Sub

    Private Sub LinkLabel1_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Shows an information box with the program name and contact details.
        MsgBox("IPEAT+ UI v0.8.8" + vbNewLine + vbNewLine +
               "Jane Q. Sample" + vbNewLine +
               "jane.sample@mail.example" + vbNewLine +
               "Example University (EXU)", MsgBoxStyle.Information, "IPEAT+ Information")
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Releases the designer's component container only on an explicit dispose; the Finally
            ' block makes sure the base Form's Dispose runs even if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
