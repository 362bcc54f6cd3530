' Holds the working state of the calibration form. This includes the designer setup call, the text
' and paths for the project and calibration file, the flags for which section pane is active, and
' the flags for the chosen objective function. It also declares a fixed catalogue of model
' parameters grouped by tags such as hru, sol, bsn, swq, rte, res, gw, hlt, plt, pst and cli,
' along with nine observation slots paired with nine Boolean flags. Because the class is partial,
' every field here is visible to all parts of the form. Both ArrayLists start empty, so any code
' that reads them relies on something filling them first.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In Visual Basic, field initializers run after the base Form constructor but before this
    ''' body, so every parameter and observation object below already exists when
    ''' InitializeComponent creates the designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'cal-file 'Inputs
    Dim cur_par_name As String = "" 'Always hold the currently selected/clicked parameter cell name. Will be in the cellname_x_rownumber format. Here x will be a number incremented from 1 to 1. Just here from the older version.
    Dim landing_text As String = "" 'Always tells what to display when a calibration file is started.
    Dim existing_cal_file As String = "" 'The name of the existing cal file (if opened from a load from existing cal file)

    Dim file_cio_file As String = "" 'Hold's the file.cio variable for the file.cio file in the project
    Dim print_prt_file As String = "" 'Holds the print.prt string variable for the print.prt file in the project.

    ''' <summary>
    ''' Only the project section starts active and the other four start inactive, so a new form
    ''' opens on the project pane. These flags are public, so code outside the form can read or set
    ''' which pane is shown.
    ''' </summary>
    Public prj_section_active As Boolean = True
    Public par_section_active As Boolean = False
    Public obs_section_active As Boolean = False
    Public set_section_active As Boolean = False
    Public run_section_active As Boolean = False 'Determine active section and pane.

    ''' <summary>
    ''' Both change flags start false, so nothing counts as unsaved until parameter limits or
    ''' observed data are edited.
    ''' </summary>
    Dim save_limits As Boolean = False 'Keep track of any change in the parameters limit. If there has been a change in parameters limits, this variable allows the program to identify it.
    Dim save_obs_data As Boolean = False
    Dim editing_par_limits As Boolean = False 'Determine whether you are modfiying the parameters limits or observed data.
    ''' <summary>
    ''' This field is declared without an As clause, so it is typed Object holding the Integer 5
    ''' rather than a strongly typed number; this only compiles with Option Strict off.
    ''' </summary>
    Dim messagetimeout = 5 'The time for the message box on calibration.cal file to fade out.

    ''' <summary>
    ''' All five objective function flags start false, so no objective function is selected when the
    ''' form is created; checked_obj_function further down likewise starts empty.
    ''' </summary>
    Dim nse As Boolean = False
    Dim r2 As Boolean = False
    Dim rmse As Boolean = False
    Dim pbias As Boolean = False
    Dim mae As Boolean = False 'Indicates the objective function for the calibration.

    ''' <summary>
    ''' The arguments are a name string, a group tag, a unit string and three numbers. In each entry
    ''' here the first number is the largest, the second the smallest, and the third lies between
    ''' them or on an end; for example, cn2 gives 70, -60 and 0. The group tag decides which block a
    ''' parameter belongs to, and this first block uses hru.
    ''' </summary>
    Dim cn2 As New parameter("cn2", "hru", "null", 70, -60, 0)
    Dim usle_p As New parameter("usle_p", "hru", "null", 1.0, 0, 0.5)
    Dim ovn As New parameter("ovn", "hru", "null", 30, 0.01, 15.0)
    Dim elev As New parameter("elev", "hru", "m", 5000, 0, 2500.0)
    Dim slope As New parameter("slope", "hru", "m/m", 1.0, 0, 0.5)
    Dim slope_len As New parameter("slope_len", "hru", "m", 150, 10, 75.0)
    Dim lat_ttime As New parameter("lat_ttime", "hru", "days", 180, 0, 90.0)
    Dim lat_sed As New parameter("lat_sed", "hru", "g/L", 5000, 0, 2500.0)
    Dim lat_len As New parameter("lat_len", "hru", "m", 150, 0, 75.0)
    Dim canmx As New parameter("canmx", "hru", "mm/H20", 100, 0, 50.0)
    Dim esco As New parameter("esco", "hru", "null", 1.0, 0, 0.5)
    Dim epco As New parameter("epco", "hru", "null", 1.0, 0, 0.5)
    Dim erorgn As New parameter("erorgn", "hru", "null", 5, 0, 2.5)
    Dim erorgp As New parameter("erorgp", "hru", "null", 5, 0, 2.5)
    Dim dis_stream As New parameter("dis_stream", "hru", "m", 100000, 0, 50000.0)
    Dim biomix As New parameter("biomix", "hru", "null", 1.0, 0, 0.5)
    Dim dep_imp As New parameter("dep_imp", "hru", "mm", 6000, 0, 3000)
    Dim lat_orgn As New parameter("lat_orgn", "hru", "mg/l", 200, 0, 100.0)
    Dim lat_orgp As New parameter("lat_orgp", "hru", "mg/l", 200, 0, 100.0)
    Dim field_len As New parameter("field_len", "hru", "km", 2.0, 0.01, 1.0)
    Dim field_wid As New parameter("field_wid", "hru", "km", 2.0, 0.01, 1.0)
    Dim field_ang As New parameter("field_ang", "hru", "degrees", 360, 0, 180)

    ''' <summary>
    ''' Soil block, tagged sol. Unit strings are free text and are passed through as written, such
    ''' as "mg/m**3" for bd.
    ''' </summary>
    Dim anion_excl As New parameter("anion_excl", "sol", "null", 1.0, 0.01, 0.5)
    Dim crk As New parameter("crk", "sol", "null", 1.0, 0, 0.5)
    Dim z As New parameter("z", "sol", "mm", 3500, 0, 1750)
    Dim bd As New parameter("bd", "sol", "mg/m**3", 2.5, 0.9, 1.25)
    Dim awc As New parameter("awc", "sol", "mm_H20/mm", 1.0, 0.01, 0.5)
    Dim k As New parameter("k", "sol", "mm/hr", 2000, 0.0001, 1000.0)
    Dim cbn As New parameter("cbn", "sol", "%", 10, 0.05, 5.0)
    Dim clay As New parameter("clay", "sol", "null", 100, 0, 50)
    Dim silt As New parameter("silt", "sol", "%", 100, 0, 50)
    Dim sand As New parameter("sand", "sol", "null", 100, 0, 50)
    Dim rock As New parameter("rock", "sol", "%", 100, 0, 50)
    Dim alb As New parameter("alb", "sol", "null", 0.25, 0, 0.1)
    Dim usle_k As New parameter("usle_k", "sol", "null", 0.65, 0, 0.3)
    Dim ec As New parameter("ec", "sol", "dS/m", 100.0, 0, 50.0)
    Dim cal As New parameter("cal", "sol", "%", 65.0, 0, 35.0)
    Dim ph As New parameter("ph", "sol", "null", 10.0, 3.0, 7.0)

    ''' <summary>
    ''' Basin-wide block, tagged bsn. Some ranges here are very narrow; for example, cmn spans only
    ''' 0.001 to 0.003 with 0.002 between them.
    ''' </summary>
    Dim surlag As New parameter("surlag", "bsn", "days", 24.0, 0.05, 12.0)
    Dim adj_pkr As New parameter("adj_pkr", "bsn", "null", 2.0, 0.5, 1)
    Dim prf As New parameter("prf", "bsn", "null", 2.0, 0.0, 1.0)
    Dim spcon As New parameter("spcon", "bsn", "null", 0.01, 0.0001, 0.001)
    Dim spexp As New parameter("spexp", "bsn", "null", 1.5, 1.0, 1.25)
    Dim evrch As New parameter("evrch", "bsn", "null", 1.0, 0.5, 0.75)
    Dim evlai As New parameter("evlai", "bsn", "null", 10, 0, 5)
    Dim ffcb As New parameter("ffcb", "bsn", "null", 1.0, 0, 0.5)
    Dim cmn As New parameter("cmn", "bsn", "null", 0.003, 0.001, 0.002)
    Dim nperco As New parameter("nperco", "bsn", "null", 1.0, 0, 0.5)
    Dim pperco As New parameter("pperco", "bsn", "null", 17.5, 10, 14)
    Dim phoskd As New parameter("phoskd", "bsn", "null", 200, 100, 150)
    Dim psp As New parameter("psp", "bsn", "null", 0.7, 0.01, 0.35)
    Dim rsdco As New parameter("rsdco", "bsn", "null", 0.1, 0.02, 0.05)
    Dim percop As New parameter("percop", "bsn", "null", 1.0, 0.0, 0.5)
    Dim msk_co1 As New parameter("msk_co1", "bsn", "null", 10, 0, 5)
    Dim msk_co2 As New parameter("msk_co2", "bsn", "null", 10, 0, 5)
    Dim msk_x As New parameter("msk_x", "bsn", "null", 0.3, 0, 0.15)
    Dim cncoef As New parameter("cncoef", "bsn", "null", 2.0, 0.5, 1)
    Dim trnsrch As New parameter("trnsrch", "bsn", "fraction", 1.0, 0, 0.5)
    Dim cdn As New parameter("cdn", "bsn", "null", 3, 0, 1.5)
    Dim tb_adj As New parameter("tb_adj", "bsn", "null", 1.0, 0, 0.5)
    Dim sdnco As New parameter("sdnco", "bsn", "null", 1.0, 0, 0.5)
    Dim n_updis As New parameter("n_updis", "bsn", "null", 100.0, 0.0, 50.0)
    Dim p_updis As New parameter("p_updis", "bsn", "null", 100.0, 0.0, 50.0)
    Dim dorm_hr As New parameter("dorm_hr", "bsn", "hours", 24, 0, 12)
    Dim smxco As New parameter("smxco", "bsn", "null", 10, 0, 5)
    Dim fixco As New parameter("fixco", "bsn", "null", 1.0, 0, 0.5)

    ''' <summary>
    ''' Water quality block, tagged swq. Unit strings can hold spaces-free expressions with
    ''' parentheses and underscores, such as "(mg_disP-P)/((m**2)*hr)", and are kept as single
    ''' strings.
    ''' </summary>
    Dim rs1 As New parameter("rs1", "swq", "m/hr", 1.82, 0.15, 1.0)
    Dim rs2 As New parameter("rs2", "swq", "(mg_disP-P)/((m**2)*hr)", 0.1, 0.001, 0.01)
    Dim rs3 As New parameter("rs3", "swq", "(mg_NH4-N)/((m**2)*hr)", 0.1, 0.001, 0.01)
    Dim rs4 As New parameter("rs4", "swq", "1/day_or_1/hr", 0.1, 0.001, 0.01)
    Dim rs5 As New parameter("rs5", "swq", "1/day_or_1/hr", 0.1, 0.001, 0.05)
    Dim rs6 As New parameter("rs6", "swq", "1/day", 10, 0.01, 5.0)
    Dim rs7 As New parameter("rs7", "swq", "(mg_ANC)", 10, 0.01, 5.0)
    Dim rk1 As New parameter("rk1", "swq", "1/day_or_1/hr", 3.4, 0.02, 1.7)
    Dim rk2 As New parameter("rk2", "swq", "1/day_or_1/hr", 100, 0, 50)
    ''' <summary>
    ''' rk3 has a negative smallest value, -0.36, against a largest of 0.36, so its range crosses
    ''' zero.
    ''' </summary>
    Dim rk3 As New parameter("rk3", "swq", "1/day_or_1/hr", 0.36, -0.36, 0.05)
    Dim rk4 As New parameter("rk4", "swq", "((m**2)*day)", 100.0, 0.0, 50.0)
    Dim rk5 As New parameter("rk5", "swq", "1/day", 4, 0.05, 2)
    Dim rk6 As New parameter("rk6", "swq", "1/day", 10.0, 0.0, 5.0)
    Dim bc1 As New parameter("bc1", "swq", "1/hr", 1.0, 0.1, 0.5)
    Dim bc2 As New parameter("bc2", "swq", "1/hr", 2, 0.2, 1)
    Dim bc3 As New parameter("bc3", "swq", "1/hr", 0.4, 0.2, 0.3)
    Dim bc4 As New parameter("bc4", "swq", "1/hr", 0.7, 0.01, 0.35)
    Dim rch_dox As New parameter("rch_dox", "swq", "mg/L", 50.0, 0.0, 25)
    Dim rch_cbod As New parameter("rch_cbod", "swq", "mg/L", 1000.0, 0.0, 500.0)
    Dim algae As New parameter("algae", "swq", "mg/L", 200.0, 0.0, 100.0)
    Dim organicn As New parameter("organicn", "swq", "mg/L", 100.0, 0.0, 50.0)
    Dim ammonian As New parameter("ammonian", "swq", "mg/L", 50.0, 0.0, 25.0)
    Dim nitriten As New parameter("nitriten", "swq", "mg/L", 100.0, 0.0, 50.0)
    Dim organicp As New parameter("organicp", "swq", "mg/L", 25.0, 0.0, 12.5)
    Dim disolvp As New parameter("disolvp", "swq", "mg/L", 25.0, 0.0, 12.5)
    Dim sedpst_con As New parameter("sedpst_con", "swq", "mg/(m**3)", 1000.0, 0, 500.0)
    Dim pst_rea_ch As New parameter("pst_rea_ch", "swq", "1/day", 0.1, 0.0, 0.05)
    Dim pst_vol_ch As New parameter("pst_vol_ch", "swq", "m/day", 10.0, 0, 5.0)
    Dim pst_koc_ch As New parameter("pst_koc_ch", "swq", "m**3/g", 0.1, 0.0, 0.05)
    Dim pst_stl_ch As New parameter("pst_stl_ch", "swq", "m/day", 10.0, 0.0, 5.0)
    Dim pst_rsp_ch As New parameter("pst_rsp_ch", "swq", "m/day", 1.0, 0.0, 0.5)
    Dim pst_mix_ch As New parameter("pst_mix_ch", "swq", "m/day", 0.1, 0.0, 0.05)
    Dim sedpst_rea As New parameter("sedpst_rea", "swq", "1/day", 0.1, 0.0, 0.05)
    Dim sedpst_bry As New parameter("sedpst_bry", "swq", "m/day", 0.1, 0.0, 0.05)
    Dim sedpst_act As New parameter("sedpst_act", "swq", "m", 1.0, 0.0, 0.5)

    ''' <summary>
    ''' Routing block, tagged rte. Several entries here (s, l, n, k_ch, cov1, cov2) give a slightly
    ''' negative second number, so their ranges dip just below zero.
    ''' </summary>
    Dim w As New parameter("w", "rte", "m", 1000.0, 0.0, 500.0)
    Dim d As New parameter("d", "rte", "m", 30.0, 0.0, 15.0)
    Dim s As New parameter("s", "rte", "m/m", 10.0, -0.001, 5.0)
    Dim l As New parameter("l", "rte", "km", 500.0, -0.05, 250.0)
    Dim n As New parameter("n", "rte", "null", 0.3, -0.01, 0.15)
    Dim k_ch As New parameter("k_ch", "rte", "mm/hr", 500.0, -0.01, 250.0)
    Dim cov1 As New parameter("cov1", "rte", "null", 0.6, -0.05, 0.3)
    Dim cov2 As New parameter("cov2", "rte", "null", 10.0, -0.001, 5.0)
    Dim wdr As New parameter("wdr", "rte", "m/m", 10000.0, 0.0, 5000.0)
    Dim alpha_bnk As New parameter("alpha_bnk", "rte", "days", 1.0, 0.0, 0.5)
    Dim onco As New parameter("onco", "rte", "ppm", 100.0, 0.0, 50.0)
    Dim opco As New parameter("opco", "rte", "ppm", 100.0, 0.0, 50.0)
    Dim side As New parameter("side", "rte", "null", 5.0, 0.0, 2.5)
    Dim bnk_bd As New parameter("bnk_bd", "rte", "(g/cm**3)", 1.9, 1.1, 1.5)
    Dim bed_bd As New parameter("bed_bd", "rte", "(g/cm**3)", 1.9, 1.1, 1.5)
    Dim bnk_kd As New parameter("bnk_kd", "rte", "cm3/N-s", 3.75, 0.001, 1.9)
    Dim bed_kd As New parameter("bed_kd", "rte", "cm3/N-s", 3.75, 0.001, 1.9)
    Dim bnk_d50 As New parameter("bnk_d50", "rte", "um", 10000.0, 1, 5000)
    Dim bed_d50 As New parameter("bed_d50", "rte", "um", 10000.0, 1, 5000)
    Dim tc_bnk As New parameter("tc_bnk", "rte", "N/m**2", 400.0, 0.0, 200.0)
    Dim tc_bed As New parameter("tc_bed", "rte", "N/m**2", 400.0, 0.0, 200.0)
    ''' <summary>
    ''' The name string passed in is "erod(1)", not the field name erod, so anything that matches
    ''' parameters by their name string must use "erod(1)".
    ''' </summary>
    Dim erod As New parameter("erod(1)", "rte", "null", 1, 0.0, 0.5)

    ''' <summary>
    ''' Reservoir block, tagged res. In most entries from pst_conc to spst_act the three numbers are
    ''' 1.0, 0.0 and 0.5.
    ''' </summary>
    Dim vol As New parameter("vol", "res", "m**3", 100.0, 10.0, 50)
    Dim sed As New parameter("sed", "res", "kg/L", 5000.0, 1, 2500.0)
    Dim orgp As New parameter("orgp", "res", "kgP", 1.0, 0.0, 0.5)
    Dim orgn As New parameter("orgn", "res", "kgN", 1.0, 0.0, 0.5)
    Dim solp As New parameter("solp", "res", "kgP", 1.0, 0.0, 0.5)
    Dim no3 As New parameter("no3", "res", "kgN", 1.0, 0.0, 0.5)
    Dim nh3 As New parameter("nh3", "res", "kgN", 1.0, 0.0, 0.5)
    Dim no2 As New parameter("no2", "res", "kgN", 1.0, 0.0, 0.5)
    Dim esa As New parameter("esa", "res", "ha", 3000, 0.0, 1500)
    Dim evol As New parameter("evol", "res", "10^4_m^3_H20", 3000.0, 15, 1500)
    Dim psa As New parameter("psa", "res", "ha", 1000.0, 1, 500)
    Dim pvol As New parameter("pvol", "res", "10^4_m^3_H20", 100.0, 10, 50.0)
    Dim k_res As New parameter("k_res", "res", "mm/hr", 1.0, 0.0, 0.5)
    Dim evrsv As New parameter("evrsv", "res", "null", 1.0, 0.0, 0.5)
    Dim nsed As New parameter("nsed", "res", "mg/L", 5000.0, 1.0, 2500.0)
    Dim psetlr1 As New parameter("psetlr1", "res", "m/day", 20, 2, 10)
    Dim psetlr2 As New parameter("psetlr2", "res", "m/day", 20, 2, 10)
    Dim nsetlr1 As New parameter("nsetlr1", "res", "m/day", 15.0, 1, 7.5)
    Dim nsetlr2 As New parameter("nsetlr2", "res", "m/day", 15.0, 1, 7.5)
    Dim chlar As New parameter("chlar", "res", "none", 2.0, 0.5, 1.0)
    Dim seccir As New parameter("seccir", "res", "none", 2.0, 0.5, 1.0)
    Dim pst_conc As New parameter("pst_conc", "res", "mg/m**3", 1.0, 0.0, 0.5)
    Dim pst_rea_re As New parameter("pst_rea_re", "res", "1/day", 1.0, 0.0, 0.5)
    Dim pst_vol_re As New parameter("pst_vol_re", "res", "m/day", 1.0, 0.0, 0.5)
    Dim pst_koc_re As New parameter("pst_koc_re", "res", "m**3/g", 1.0, 0.0, 0.5)
    Dim pst_stl_re As New parameter("pst_stl_re", "res", "m/day", 1.0, 0.0, 0.5)
    Dim pst_rsp_re As New parameter("pst_rsp_re", "res", "m/day", 1.0, 0.0, 0.5)
    Dim pst_mix_re As New parameter("pst_mix_re", "res", "m/day", 1.0, 0.0, 0.5)
    Dim spst_conc As New parameter("spst_conc", "res", "mg/m**3", 1.0, 0.0, 0.5)
    Dim spst_bry As New parameter("spst_bry", "res", "m/day", 1.0, 0.0, 0.5)
    Dim spst_act As New parameter("spst_act", "res", "m", 1.0, 0.0, 0.5)

    ''' <summary>
    ''' Groundwater block, tagged gw, with five parameters.
    ''' </summary>
    Dim alpha As New parameter("alpha", "gw", "days", 1.0, 0.0, 0.5)
    Dim delay As New parameter("delay", "gw", "days", 500.0, 0.0, 250.0)
    Dim flo_min As New parameter("flo_min", "gw", "mm", 5000.0, 0.0, 2500.0)
    Dim revap_co As New parameter("revap_co", "gw", "null", 0.2, 0.02, 0.1)
    Dim revap_min As New parameter("revap_min", "gw", "mm", 500.0, 0.0, 250.0)

    ''' <summary>
    ''' Block tagged hlt. Names such as slopelen_l and tropical_l are cut to ten characters, like
    ''' the other names in the catalogue, so the name strings must be used exactly as written.
    ''' </summary>
    Dim cn2_lte As New parameter("cn2_lte", "hlt", "null", 98.0, 25.0, 50.0)
    Dim tc_lte As New parameter("tc_lte", "hlt", "min", 86400.0, 1.0, 43200)
    Dim soildep_lt As New parameter("soildep_lt", "hlt", "mm", 10000.0, 10.0, 5000.0)
    Dim slope_lte As New parameter("slope_lte", "hlt", "m/m", 1.0, 0.0, 0.5)
    Dim slopelen_l As New parameter("slopelen_l", "hlt", "m", 150.0, 10, 75.0)
    Dim sy_lte As New parameter("sy_lte", "hlt", "mm", 0.80, 0.001, 0.4)
    Dim abf_lte As New parameter("abf_lte", "hlt", "days", 1.0, 0, 0.5)
    Dim revapc_lte As New parameter("revapc_lte", "hlt", "null", 0.2, 0.02, 0.1) 'Equivalent to REVAP in the GW data.
    Dim percc_lte As New parameter("percc_lte", "hlt", "fraction", 0.9, 0, 0.45)
    Dim sw_lte As New parameter("sw_lte", "hlt", "fraction", 1.0, 0, 0.5)
    Dim gw_lte As New parameter("gw_lte", "hlt", "mm", 10000, 0, 5000)
    Dim gwflow_lte As New parameter("gwflow_lte", "hlt", "mm", 10, 0, 5)
    Dim gwdeep_lte As New parameter("gwdeep_lte", "hlt", "mm", 10, 0, 5)
    Dim snow_lte As New parameter("snow_lte", "hlt", "mm", 1000.0, 0, 500.0)
    Dim itext_lte As New parameter("itext_lte", "hlt", "null", 12, 1, 6)
    Dim tropical_l As New parameter("tropical_l", "hlt", "null", 1.0, 0, 0.5)
    ''' <summary>
    ''' Both growth-day parameters span 1 to 366, so a leap-year day 366 falls inside the range.
    ''' </summary>
    Dim igrow1_lte As New parameter("igrow1_lte", "hlt", "JulianDay", 366, 1, 183.0)
    Dim igrow2_lte As New parameter("igrow2_lte", "hlt", "JulianDay", 366, 1, 183.0)
    Dim ipet_lte As New parameter("ipet_lte", "hlt", "null", 1.0, 0, 0.5)
    Dim uslek_lte As New parameter("uslek_lte", "hlt", "null", 0.65, 0, 0.3)
    Dim uslec_lte As New parameter("uslec_lte", "hlt", "null", 1.0, 0, 0.5)
    Dim uslep_lte As New parameter("uslep_lte", "hlt", "null", 1.0, 0, 0.5)
    Dim uslels_lte As New parameter("uslels_lte", "hlt", "null", 1.0, 0, 0.5)

    ''' <summary>
    ''' The plt, pst and cli groups each hold only one or two parameters.
    ''' </summary>
    Dim t_opt As New parameter("t_opt", "plt", "degc", 15, 0, 7.5)
    Dim nup1 As New parameter("nup1", "plt", "null", 0.06, 0, 0.03)

    Dim wsol As New parameter("wsol", "pst", "ppm", 2000000, 0, 1000000)

    Dim precip As New parameter("precip", "cli", "mm", 250, 0, 125)
    ''' <summary>
    ''' temp is the only climate entry with a negative third number: it is -10, which lies between
    ''' -75 and 55.
    ''' </summary>
    Dim temp As New parameter("temp", "cli", "degree(celsius)", 55, -75, -10)

    ''' <summary>
    ''' Nine observation slots are created up front; each obs_n lines up by number with the matching
    ''' line_n_should_have_obs flag below.
    ''' </summary>
    Dim obs_1 As New observation_instance
    Dim obs_2 As New observation_instance
    Dim obs_3 As New observation_instance
    Dim obs_4 As New observation_instance
    Dim obs_5 As New observation_instance
    Dim obs_6 As New observation_instance
    Dim obs_7 As New observation_instance
    Dim obs_8 As New observation_instance
    Dim obs_9 As New observation_instance

    ''' <summary>
    ''' It starts empty; none of the parameter fields above are added to it by their declarations.
    ''' </summary>
    Public all_parameters As New ArrayList 'Hold all the parameters in the program. Use later to match and create the calibration.cal file output.
    Dim all_observations As New ArrayList 'Holds all the observation in the project.

    ''' <summary>
    ''' Starts false, so no mouse press is considered to be in progress when the form opens.
    ''' </summary>
    Private isMouseDown As Boolean = False

    ''' <summary>
    ''' All nine flags start false, so no observation line is yet expected to carry data.
    ''' </summary>
    Dim line_1_should_have_obs As Boolean = False
    Dim line_2_should_have_obs As Boolean = False
    Dim line_3_should_have_obs As Boolean = False
    Dim line_4_should_have_obs As Boolean = False
    Dim line_5_should_have_obs As Boolean = False
    Dim line_6_should_have_obs As Boolean = False
    Dim line_7_should_have_obs As Boolean = False
    Dim line_8_should_have_obs As Boolean = False
    Dim line_9_should_have_obs As Boolean = False

    ''' <summary>
    ''' Public and starting true, so other code can read or flip this switch.
    ''' </summary>
    Public activate_deactivate As Boolean = True
    ''' <summary>
    ''' The three counters start at 1000, 10 and 10.
    ''' </summary>
    Dim refresh_trigger As Integer = 1000
    Dim refresher As Integer = 10
    Dim current_last_number As Integer = 10

    ''' <summary>
    ''' The path, project name and folder name all start empty until a project is chosen.
    ''' </summary>
    Dim project_file_path As String = "" 'Path of the project file (.ipj).
    Dim pj_name_var As String = "" 'Name of the currently selected project.
    Dim txtinout_var As String = "" 'Name of TxtInOut folder.

    Dim checked_obj_function As String = ""

    ''' <summary>
    ''' Starts false, so the form is not treated as holding a valid project until this is set.
    ''' </summary>
    Dim isvalid_project As Boolean = False 'Variable that holds the state as to whether the program will let the form1 be the interface that get exposed after the startup form as the tool.

    ''' <summary>
    ''' Starts empty and lives as long as the form, so recent projects added to it persist across
    ''' screens within one run.
    ''' </summary>
    Dim all_recents As New ArrayList 'to hold all the recent projects till the program doesn't release its resources.
    Dim recents_timeout As Integer = 5 'The time until the message box stops displaying on the Recents Screen.

End Class
