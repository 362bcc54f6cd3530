Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.par_list = New System.Windows.Forms.GroupBox()
        Me.more_params = New System.Windows.Forms.Button()
        Me.par18 = New System.Windows.Forms.CheckBox()
        Me.par17 = New System.Windows.Forms.CheckBox()
        Me.par16 = New System.Windows.Forms.CheckBox()
        Me.par15 = New System.Windows.Forms.CheckBox()
        Me.par14 = New System.Windows.Forms.CheckBox()
        Me.par13 = New System.Windows.Forms.CheckBox()
        Me.par12 = New System.Windows.Forms.CheckBox()
        Me.par11 = New System.Windows.Forms.CheckBox()
        Me.par10 = New System.Windows.Forms.CheckBox()
        Me.par9 = New System.Windows.Forms.CheckBox()
        Me.par8 = New System.Windows.Forms.CheckBox()
        Me.par7 = New System.Windows.Forms.CheckBox()
        Me.par6 = New System.Windows.Forms.CheckBox()
        Me.par5 = New System.Windows.Forms.CheckBox()
        Me.par4 = New System.Windows.Forms.CheckBox()
        Me.par3 = New System.Windows.Forms.CheckBox()
        Me.par2 = New System.Windows.Forms.CheckBox()
        Me.par1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.param_section = New System.Windows.Forms.Button()
        Me.observations_section = New System.Windows.Forms.Button()
        Me.par_ranges = New System.Windows.Forms.GroupBox()
        Me.chg_13 = New System.Windows.Forms.ComboBox()
        Me.chg_12 = New System.Windows.Forms.ComboBox()
        Me.chg_11 = New System.Windows.Forms.ComboBox()
        Me.chg_10 = New System.Windows.Forms.ComboBox()
        Me.chg_9 = New System.Windows.Forms.ComboBox()
        Me.chg_8 = New System.Windows.Forms.ComboBox()
        Me.chg_6 = New System.Windows.Forms.ComboBox()
        Me.chg_7 = New System.Windows.Forms.ComboBox()
        Me.chg_5 = New System.Windows.Forms.ComboBox()
        Me.label_par_13 = New System.Windows.Forms.Label()
        Me.label_par_12 = New System.Windows.Forms.Label()
        Me.label_par_11 = New System.Windows.Forms.Label()
        Me.label_par_10 = New System.Windows.Forms.Label()
        Me.label_par_9 = New System.Windows.Forms.Label()
        Me.label_par_8 = New System.Windows.Forms.Label()
        Me.label_par_7 = New System.Windows.Forms.Label()
        Me.label_par_6 = New System.Windows.Forms.Label()
        Me.label_par_5 = New System.Windows.Forms.Label()
        Me.min_13 = New System.Windows.Forms.TextBox()
        Me.min_6 = New System.Windows.Forms.TextBox()
        Me.max_8 = New System.Windows.Forms.TextBox()
        Me.min_9 = New System.Windows.Forms.TextBox()
        Me.max_12 = New System.Windows.Forms.TextBox()
        Me.max_10 = New System.Windows.Forms.TextBox()
        Me.max_9 = New System.Windows.Forms.TextBox()
        Me.min_5 = New System.Windows.Forms.TextBox()
        Me.max_6 = New System.Windows.Forms.TextBox()
        Me.min_8 = New System.Windows.Forms.TextBox()
        Me.min_12 = New System.Windows.Forms.TextBox()
        Me.min_10 = New System.Windows.Forms.TextBox()
        Me.min_11 = New System.Windows.Forms.TextBox()
        Me.max_11 = New System.Windows.Forms.TextBox()
        Me.min_7 = New System.Windows.Forms.TextBox()
        Me.max_7 = New System.Windows.Forms.TextBox()
        Me.max_5 = New System.Windows.Forms.TextBox()
        Me.max_13 = New System.Windows.Forms.TextBox()
        Me.chg_4 = New System.Windows.Forms.ComboBox()
        Me.chg_3 = New System.Windows.Forms.ComboBox()
        Me.chg_2 = New System.Windows.Forms.ComboBox()
        Me.chg_1 = New System.Windows.Forms.ComboBox()
        Me.max_4 = New System.Windows.Forms.TextBox()
        Me.max_3 = New System.Windows.Forms.TextBox()
        Me.min_4 = New System.Windows.Forms.TextBox()
        Me.min_3 = New System.Windows.Forms.TextBox()
        Me.max_label = New System.Windows.Forms.Label()
        Me.change_type_label = New System.Windows.Forms.Label()
        Me.min_label = New System.Windows.Forms.Label()
        Me.label_par_4 = New System.Windows.Forms.Label()
        Me.label_par_3 = New System.Windows.Forms.Label()
        Me.max_2 = New System.Windows.Forms.TextBox()
        Me.min_2 = New System.Windows.Forms.TextBox()
        Me.max_1 = New System.Windows.Forms.TextBox()
        Me.min_1 = New System.Windows.Forms.TextBox()
        Me.label_par_2 = New System.Windows.Forms.Label()
        Me.label_par_1 = New System.Windows.Forms.Label()
        Me.settings_section = New System.Windows.Forms.Button()
        Me.ticker = New System.Windows.Forms.Timer(Me.components)
        Me.run_section = New System.Windows.Forms.Button()
        Me.save_par = New System.Windows.Forms.Button()
        Me.next_button = New System.Windows.Forms.Button()
        Me.obs_group = New System.Windows.Forms.GroupBox()
        Me.more_observation_lines = New System.Windows.Forms.Button()
        Me.obs_add_remove_9 = New System.Windows.Forms.Button()
        Me.obs_add_remove_4 = New System.Windows.Forms.Button()
        Me.obs_add_remove_5 = New System.Windows.Forms.Button()
        Me.obs_add_remove_6 = New System.Windows.Forms.Button()
        Me.obs_add_remove_7 = New System.Windows.Forms.Button()
        Me.obs_add_remove_8 = New System.Windows.Forms.Button()
        Me.obs_add_remove_3 = New System.Windows.Forms.Button()
        Me.obs_add_remove_2 = New System.Windows.Forms.Button()
        Me.obs_add_remove_1 = New System.Windows.Forms.Button()
        Me.obs_browse_9 = New System.Windows.Forms.Button()
        Me.obs_browse_8 = New System.Windows.Forms.Button()
        Me.obs_browse_7 = New System.Windows.Forms.Button()
        Me.obs_browse_6 = New System.Windows.Forms.Button()
        Me.obs_browse_5 = New System.Windows.Forms.Button()
        Me.obs_browse_4 = New System.Windows.Forms.Button()
        Me.obs_browse_3 = New System.Windows.Forms.Button()
        Me.obs_browse_2 = New System.Windows.Forms.Button()
        Me.observation_file_9 = New System.Windows.Forms.TextBox()
        Me.observation_file_8 = New System.Windows.Forms.TextBox()
        Me.observation_file_7 = New System.Windows.Forms.TextBox()
        Me.observation_file_6 = New System.Windows.Forms.TextBox()
        Me.object_number_9 = New System.Windows.Forms.TextBox()
        Me.object_number_8 = New System.Windows.Forms.TextBox()
        Me.object_number_7 = New System.Windows.Forms.TextBox()
        Me.object_number_6 = New System.Windows.Forms.TextBox()
        Me.object_number_5 = New System.Windows.Forms.TextBox()
        Me.object_number_4 = New System.Windows.Forms.TextBox()
        Me.observation_file_5 = New System.Windows.Forms.TextBox()
        Me.observation_file_4 = New System.Windows.Forms.TextBox()
        Me.observation_file_3 = New System.Windows.Forms.TextBox()
        Me.object_number_3 = New System.Windows.Forms.TextBox()
        Me.observation_file_2 = New System.Windows.Forms.TextBox()
        Me.object_number_2 = New System.Windows.Forms.TextBox()
        Me.object_type_9 = New System.Windows.Forms.ComboBox()
        Me.observation_type_9 = New System.Windows.Forms.ComboBox()
        Me.observation_type_8 = New System.Windows.Forms.ComboBox()
        Me.observation_type_7 = New System.Windows.Forms.ComboBox()
        Me.observation_type_6 = New System.Windows.Forms.ComboBox()
        Me.observation_type_5 = New System.Windows.Forms.ComboBox()
        Me.observation_type_4 = New System.Windows.Forms.ComboBox()
        Me.observation_type_3 = New System.Windows.Forms.ComboBox()
        Me.observation_type_2 = New System.Windows.Forms.ComboBox()
        Me.object_type_8 = New System.Windows.Forms.ComboBox()
        Me.object_type_7 = New System.Windows.Forms.ComboBox()
        Me.object_type_6 = New System.Windows.Forms.ComboBox()
        Me.object_type_5 = New System.Windows.Forms.ComboBox()
        Me.object_type_4 = New System.Windows.Forms.ComboBox()
        Me.object_type_3 = New System.Windows.Forms.ComboBox()
        Me.object_type_2 = New System.Windows.Forms.ComboBox()
        Me.observation_type_1 = New System.Windows.Forms.ComboBox()
        Me.object_number_1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.object_type_1 = New System.Windows.Forms.ComboBox()
        Me.observation_file_1 = New System.Windows.Forms.TextBox()
        Me.obs_browse_1 = New System.Windows.Forms.Button()
        Me.save_obs = New System.Windows.Forms.Button()
        Me.chose_file = New System.Windows.Forms.OpenFileDialog()
        Me.cal_settings_group = New System.Windows.Forms.GroupBox()
        Me.restart_mechanism = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.number_of_runs = New System.Windows.Forms.TextBox()
        Me.pertubation_factor = New System.Windows.Forms.TextBox()
        Me.starting_pars = New System.Windows.Forms.ComboBox()
        Me.timestep_combo = New System.Windows.Forms.ComboBox()
        Me.warmup_years = New System.Windows.Forms.TextBox()
        Me.starting_year = New System.Windows.Forms.TextBox()
        Me.total_sim_years = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cal_period_label = New System.Windows.Forms.Label()
        Me.squared_label = New System.Windows.Forms.Label()
        Me.mae_checkbox = New System.Windows.Forms.CheckBox()
        Me.pbias_checkbox = New System.Windows.Forms.CheckBox()
        Me.rmse_checkbox = New System.Windows.Forms.CheckBox()
        Me.r2_checkbox = New System.Windows.Forms.CheckBox()
        Me.nse_checkbox = New System.Windows.Forms.CheckBox()
        Me.obj_fun_label = New System.Windows.Forms.Label()
        Me.save_cal_settings = New System.Windows.Forms.Button()
        Me.run_group = New System.Windows.Forms.GroupBox()
        Me.graphical_updates_chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.write_files_button = New System.Windows.Forms.Button()
        Me.slogan_p2 = New System.Windows.Forms.Label()
        Me.status_message = New System.Windows.Forms.Label()
        Me.flash_status = New System.Windows.Forms.Label()
        Me.flasher = New System.Windows.Forms.Timer(Me.components)
        Me.charter = New System.Windows.Forms.Timer(Me.components)
        Me.close_button = New System.Windows.Forms.Button()
        Me.minimise_button = New System.Windows.Forms.Button()
        Me.project_section = New System.Windows.Forms.Button()
        Me.nav_pane = New System.Windows.Forms.Panel()
        Me.button_strip = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cal_pannel = New System.Windows.Forms.Panel()
        Me.project_panel = New System.Windows.Forms.Panel()
        Me.cal_set_pannel = New System.Windows.Forms.Panel()
        Me.observed_panel = New System.Windows.Forms.Panel()
        Me.edit_par_pannel = New System.Windows.Forms.Panel()
        Me.settings_window = New System.Windows.Forms.Button()
        Me.plus_label = New System.Windows.Forms.Label()
        Me.version_label = New System.Windows.Forms.Label()
        Me.title_label = New System.Windows.Forms.Label()
        Me.side_accent = New System.Windows.Forms.Button()
        Me.recent_group_box = New System.Windows.Forms.GroupBox()
        Me.rr5 = New System.Windows.Forms.Button()
        Me.rr4 = New System.Windows.Forms.Button()
        Me.rr3 = New System.Windows.Forms.Button()
        Me.rr2 = New System.Windows.Forms.Button()
        Me.rr1 = New System.Windows.Forms.Button()
        Me.recent_bu_5 = New System.Windows.Forms.Button()
        Me.recent_bu_4 = New System.Windows.Forms.Button()
        Me.recent_bu_3 = New System.Windows.Forms.Button()
        Me.recent_bu_2 = New System.Windows.Forms.Button()
        Me.recent_bu_1 = New System.Windows.Forms.Button()
        Me.open_project_button = New System.Windows.Forms.Button()
        Me.new_project_button = New System.Windows.Forms.Button()
        Me.header_text = New System.Windows.Forms.Label()
        Me.header_plus = New System.Windows.Forms.Label()
        Me.slogan_p1 = New System.Windows.Forms.Label()
        Me.heading_title = New System.Windows.Forms.Label()
        Me.txtinout_path = New System.Windows.Forms.TextBox()
        Me.prj_name = New System.Windows.Forms.TextBox()
        Me.browse_button = New System.Windows.Forms.Button()
        Me.save_proj = New System.Windows.Forms.Button()
        Me.Folder_Selection = New System.Windows.Forms.FolderBrowserDialog()
        Me.open_prj_button = New System.Windows.Forms.Button()
        Me.txt_label = New System.Windows.Forms.Label()
        Me.prj_name_label = New System.Windows.Forms.Label()
        Me.save_file_dialog = New System.Windows.Forms.SaveFileDialog()
        Me.project_name_label = New System.Windows.Forms.Label()
        Me.current_txt_in_out = New System.Windows.Forms.Label()
        Me.project_file_name = New System.Windows.Forms.Label()
        Me.txt_dir_label_start = New System.Windows.Forms.Label()
        Me.set_new_dir = New System.Windows.Forms.Button()
        Me.current_proj_heading_label = New System.Windows.Forms.Label()
        Me.recent_ticker = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.par_list.SuspendLayout()
        Me.par_ranges.SuspendLayout()
        Me.obs_group.SuspendLayout()
        Me.cal_settings_group.SuspendLayout()
        CType(Me.graphical_updates_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nav_pane.SuspendLayout()
        Me.button_strip.SuspendLayout()
        Me.recent_group_box.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'par_list
        '
        Me.par_list.Controls.Add(Me.more_params)
        Me.par_list.Controls.Add(Me.par18)
        Me.par_list.Controls.Add(Me.par17)
        Me.par_list.Controls.Add(Me.par16)
        Me.par_list.Controls.Add(Me.par15)
        Me.par_list.Controls.Add(Me.par14)
        Me.par_list.Controls.Add(Me.par13)
        Me.par_list.Controls.Add(Me.par12)
        Me.par_list.Controls.Add(Me.par11)
        Me.par_list.Controls.Add(Me.par10)
        Me.par_list.Controls.Add(Me.par9)
        Me.par_list.Controls.Add(Me.par8)
        Me.par_list.Controls.Add(Me.par7)
        Me.par_list.Controls.Add(Me.par6)
        Me.par_list.Controls.Add(Me.par5)
        Me.par_list.Controls.Add(Me.par4)
        Me.par_list.Controls.Add(Me.par3)
        Me.par_list.Controls.Add(Me.par2)
        Me.par_list.Controls.Add(Me.par1)
        Me.par_list.Controls.Add(Me.Label1)
        Me.par_list.Location = New System.Drawing.Point(1916, 35)
        Me.par_list.Margin = New System.Windows.Forms.Padding(6)
        Me.par_list.Name = "par_list"
        Me.par_list.Padding = New System.Windows.Forms.Padding(6)
        Me.par_list.Size = New System.Drawing.Size(470, 702)
        Me.par_list.TabIndex = 0
        Me.par_list.TabStop = False
        '
        'more_params
        '
        Me.more_params.BackColor = System.Drawing.SystemColors.Control
        Me.more_params.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.more_params.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.more_params.Location = New System.Drawing.Point(246, 640)
        Me.more_params.Margin = New System.Windows.Forms.Padding(6)
        Me.more_params.Name = "more_params"
        Me.more_params.Size = New System.Drawing.Size(210, 44)
        Me.more_params.TabIndex = 88
        Me.more_params.Text = "More Parameters"
        Me.more_params.UseVisualStyleBackColor = False
        '
        'par18
        '
        Me.par18.AutoSize = True
        Me.par18.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par18.Location = New System.Drawing.Point(42, 775)
        Me.par18.Margin = New System.Windows.Forms.Padding(6)
        Me.par18.Name = "par18"
        Me.par18.Size = New System.Drawing.Size(169, 31)
        Me.par18.TabIndex = 18
        Me.par18.Text = "CheckBox18"
        Me.par18.UseVisualStyleBackColor = True
        '
        'par17
        '
        Me.par17.AutoSize = True
        Me.par17.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par17.Location = New System.Drawing.Point(42, 737)
        Me.par17.Margin = New System.Windows.Forms.Padding(6)
        Me.par17.Name = "par17"
        Me.par17.Size = New System.Drawing.Size(167, 31)
        Me.par17.TabIndex = 17
        Me.par17.Text = "CheckBox17"
        Me.par17.UseVisualStyleBackColor = True
        '
        'par16
        '
        Me.par16.AutoSize = True
        Me.par16.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par16.Location = New System.Drawing.Point(42, 696)
        Me.par16.Margin = New System.Windows.Forms.Padding(6)
        Me.par16.Name = "par16"
        Me.par16.Size = New System.Drawing.Size(168, 31)
        Me.par16.TabIndex = 16
        Me.par16.Text = "CheckBox16"
        Me.par16.UseVisualStyleBackColor = True
        '
        'par15
        '
        Me.par15.AutoSize = True
        Me.par15.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par15.Location = New System.Drawing.Point(42, 652)
        Me.par15.Margin = New System.Windows.Forms.Padding(6)
        Me.par15.Name = "par15"
        Me.par15.Size = New System.Drawing.Size(167, 31)
        Me.par15.TabIndex = 15
        Me.par15.Text = "CheckBox15"
        Me.par15.UseVisualStyleBackColor = True
        '
        'par14
        '
        Me.par14.AutoSize = True
        Me.par14.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par14.Location = New System.Drawing.Point(42, 612)
        Me.par14.Margin = New System.Windows.Forms.Padding(6)
        Me.par14.Name = "par14"
        Me.par14.Size = New System.Drawing.Size(168, 31)
        Me.par14.TabIndex = 14
        Me.par14.Text = "CheckBox14"
        Me.par14.UseVisualStyleBackColor = True
        '
        'par13
        '
        Me.par13.AutoSize = True
        Me.par13.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par13.Location = New System.Drawing.Point(42, 569)
        Me.par13.Margin = New System.Windows.Forms.Padding(6)
        Me.par13.Name = "par13"
        Me.par13.Size = New System.Drawing.Size(168, 31)
        Me.par13.TabIndex = 13
        Me.par13.Text = "CheckBox13"
        Me.par13.UseVisualStyleBackColor = True
        '
        'par12
        '
        Me.par12.AutoSize = True
        Me.par12.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par12.Location = New System.Drawing.Point(42, 527)
        Me.par12.Margin = New System.Windows.Forms.Padding(6)
        Me.par12.Name = "par12"
        Me.par12.Size = New System.Drawing.Size(168, 31)
        Me.par12.TabIndex = 12
        Me.par12.Text = "CheckBox12"
        Me.par12.UseVisualStyleBackColor = True
        '
        'par11
        '
        Me.par11.AutoSize = True
        Me.par11.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par11.Location = New System.Drawing.Point(42, 485)
        Me.par11.Margin = New System.Windows.Forms.Padding(6)
        Me.par11.Name = "par11"
        Me.par11.Size = New System.Drawing.Size(118, 31)
        Me.par11.TabIndex = 11
        Me.par11.Text = "lat_len"
        Me.par11.UseVisualStyleBackColor = True
        '
        'par10
        '
        Me.par10.AutoSize = True
        Me.par10.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par10.Location = New System.Drawing.Point(42, 442)
        Me.par10.Margin = New System.Windows.Forms.Padding(6)
        Me.par10.Name = "par10"
        Me.par10.Size = New System.Drawing.Size(107, 31)
        Me.par10.TabIndex = 10
        Me.par10.Text = "surlag"
        Me.par10.UseVisualStyleBackColor = True
        '
        'par9
        '
        Me.par9.AutoSize = True
        Me.par9.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par9.Location = New System.Drawing.Point(42, 402)
        Me.par9.Margin = New System.Windows.Forms.Padding(6)
        Me.par9.Name = "par9"
        Me.par9.Size = New System.Drawing.Size(156, 31)
        Me.par9.TabIndex = 9
        Me.par9.Text = "revap_min"
        Me.par9.UseVisualStyleBackColor = True
        '
        'par8
        '
        Me.par8.AutoSize = True
        Me.par8.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par8.Location = New System.Drawing.Point(42, 358)
        Me.par8.Margin = New System.Windows.Forms.Padding(6)
        Me.par8.Name = "par8"
        Me.par8.Size = New System.Drawing.Size(102, 31)
        Me.par8.TabIndex = 8
        Me.par8.Text = "alpha"
        Me.par8.UseVisualStyleBackColor = True
        '
        'par7
        '
        Me.par7.AutoSize = True
        Me.par7.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par7.Location = New System.Drawing.Point(42, 315)
        Me.par7.Margin = New System.Windows.Forms.Padding(6)
        Me.par7.Name = "par7"
        Me.par7.Size = New System.Drawing.Size(101, 31)
        Me.par7.TabIndex = 7
        Me.par7.Text = "k_res"
        Me.par7.UseVisualStyleBackColor = True
        '
        'par6
        '
        Me.par6.AutoSize = True
        Me.par6.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par6.Location = New System.Drawing.Point(42, 273)
        Me.par6.Margin = New System.Windows.Forms.Padding(6)
        Me.par6.Name = "par6"
        Me.par6.Size = New System.Drawing.Size(112, 31)
        Me.par6.TabIndex = 6
        Me.par6.Text = "usle_k"
        Me.par6.UseVisualStyleBackColor = True
        '
        'par5
        '
        Me.par5.AutoSize = True
        Me.par5.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par5.Location = New System.Drawing.Point(42, 231)
        Me.par5.Margin = New System.Windows.Forms.Padding(6)
        Me.par5.Name = "par5"
        Me.par5.Size = New System.Drawing.Size(136, 31)
        Me.par5.TabIndex = 5
        Me.par5.Text = "dep_imp"
        Me.par5.UseVisualStyleBackColor = True
        '
        'par4
        '
        Me.par4.AutoSize = True
        Me.par4.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par4.Location = New System.Drawing.Point(42, 188)
        Me.par4.Margin = New System.Windows.Forms.Padding(6)
        Me.par4.Name = "par4"
        Me.par4.Size = New System.Drawing.Size(112, 31)
        Me.par4.TabIndex = 4
        Me.par4.Text = "percop"
        Me.par4.UseVisualStyleBackColor = True
        '
        'par3
        '
        Me.par3.AutoSize = True
        Me.par3.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par3.Location = New System.Drawing.Point(42, 146)
        Me.par3.Margin = New System.Windows.Forms.Padding(6)
        Me.par3.Name = "par3"
        Me.par3.Size = New System.Drawing.Size(90, 31)
        Me.par3.TabIndex = 3
        Me.par3.Text = "epco"
        Me.par3.UseVisualStyleBackColor = True
        '
        'par2
        '
        Me.par2.AutoSize = True
        Me.par2.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par2.Location = New System.Drawing.Point(42, 104)
        Me.par2.Margin = New System.Windows.Forms.Padding(6)
        Me.par2.Name = "par2"
        Me.par2.Size = New System.Drawing.Size(87, 31)
        Me.par2.TabIndex = 2
        Me.par2.Text = "esco"
        Me.par2.UseVisualStyleBackColor = True
        '
        'par1
        '
        Me.par1.AutoSize = True
        Me.par1.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.par1.Location = New System.Drawing.Point(42, 62)
        Me.par1.Margin = New System.Windows.Forms.Padding(6)
        Me.par1.Name = "par1"
        Me.par1.Size = New System.Drawing.Size(81, 31)
        Me.par1.TabIndex = 1
        Me.par1.Text = "cn2"
        Me.par1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label1.Location = New System.Drawing.Point(22, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Parameter Selection"
        '
        'param_section
        '
        Me.param_section.BackColor = System.Drawing.Color.LightGray
        Me.param_section.FlatAppearance.BorderColor = System.Drawing.SystemColors.Highlight
        Me.param_section.FlatAppearance.BorderSize = 0
        Me.param_section.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.param_section.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.param_section.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.param_section.Location = New System.Drawing.Point(28, 198)
        Me.param_section.Margin = New System.Windows.Forms.Padding(6)
        Me.param_section.Name = "param_section"
        Me.param_section.Size = New System.Drawing.Size(482, 69)
        Me.param_section.TabIndex = 1
        Me.param_section.Text = "          Edit Parameters"
        Me.param_section.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.param_section.UseVisualStyleBackColor = False
        '
        'observations_section
        '
        Me.observations_section.BackColor = System.Drawing.Color.LightGray
        Me.observations_section.FlatAppearance.BorderColor = System.Drawing.SystemColors.Highlight
        Me.observations_section.FlatAppearance.BorderSize = 0
        Me.observations_section.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.observations_section.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.observations_section.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.observations_section.Location = New System.Drawing.Point(28, 265)
        Me.observations_section.Margin = New System.Windows.Forms.Padding(6)
        Me.observations_section.Name = "observations_section"
        Me.observations_section.Size = New System.Drawing.Size(482, 69)
        Me.observations_section.TabIndex = 2
        Me.observations_section.Text = "          Observation Data"
        Me.observations_section.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.observations_section.UseVisualStyleBackColor = False
        '
        'par_ranges
        '
        Me.par_ranges.Controls.Add(Me.chg_13)
        Me.par_ranges.Controls.Add(Me.chg_12)
        Me.par_ranges.Controls.Add(Me.chg_11)
        Me.par_ranges.Controls.Add(Me.chg_10)
        Me.par_ranges.Controls.Add(Me.chg_9)
        Me.par_ranges.Controls.Add(Me.chg_8)
        Me.par_ranges.Controls.Add(Me.chg_6)
        Me.par_ranges.Controls.Add(Me.chg_7)
        Me.par_ranges.Controls.Add(Me.chg_5)
        Me.par_ranges.Controls.Add(Me.label_par_13)
        Me.par_ranges.Controls.Add(Me.label_par_12)
        Me.par_ranges.Controls.Add(Me.label_par_11)
        Me.par_ranges.Controls.Add(Me.label_par_10)
        Me.par_ranges.Controls.Add(Me.label_par_9)
        Me.par_ranges.Controls.Add(Me.label_par_8)
        Me.par_ranges.Controls.Add(Me.label_par_7)
        Me.par_ranges.Controls.Add(Me.label_par_6)
        Me.par_ranges.Controls.Add(Me.label_par_5)
        Me.par_ranges.Controls.Add(Me.min_13)
        Me.par_ranges.Controls.Add(Me.min_6)
        Me.par_ranges.Controls.Add(Me.max_8)
        Me.par_ranges.Controls.Add(Me.min_9)
        Me.par_ranges.Controls.Add(Me.max_12)
        Me.par_ranges.Controls.Add(Me.max_10)
        Me.par_ranges.Controls.Add(Me.max_9)
        Me.par_ranges.Controls.Add(Me.min_5)
        Me.par_ranges.Controls.Add(Me.max_6)
        Me.par_ranges.Controls.Add(Me.min_8)
        Me.par_ranges.Controls.Add(Me.min_12)
        Me.par_ranges.Controls.Add(Me.min_10)
        Me.par_ranges.Controls.Add(Me.min_11)
        Me.par_ranges.Controls.Add(Me.max_11)
        Me.par_ranges.Controls.Add(Me.min_7)
        Me.par_ranges.Controls.Add(Me.max_7)
        Me.par_ranges.Controls.Add(Me.max_5)
        Me.par_ranges.Controls.Add(Me.max_13)
        Me.par_ranges.Controls.Add(Me.chg_4)
        Me.par_ranges.Controls.Add(Me.chg_3)
        Me.par_ranges.Controls.Add(Me.chg_2)
        Me.par_ranges.Controls.Add(Me.chg_1)
        Me.par_ranges.Controls.Add(Me.max_4)
        Me.par_ranges.Controls.Add(Me.max_3)
        Me.par_ranges.Controls.Add(Me.min_4)
        Me.par_ranges.Controls.Add(Me.min_3)
        Me.par_ranges.Controls.Add(Me.max_label)
        Me.par_ranges.Controls.Add(Me.change_type_label)
        Me.par_ranges.Controls.Add(Me.min_label)
        Me.par_ranges.Controls.Add(Me.label_par_4)
        Me.par_ranges.Controls.Add(Me.label_par_3)
        Me.par_ranges.Controls.Add(Me.max_2)
        Me.par_ranges.Controls.Add(Me.min_2)
        Me.par_ranges.Controls.Add(Me.max_1)
        Me.par_ranges.Controls.Add(Me.min_1)
        Me.par_ranges.Controls.Add(Me.label_par_2)
        Me.par_ranges.Controls.Add(Me.label_par_1)
        Me.par_ranges.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.par_ranges.Location = New System.Drawing.Point(2458, 42)
        Me.par_ranges.Margin = New System.Windows.Forms.Padding(6)
        Me.par_ranges.Name = "par_ranges"
        Me.par_ranges.Padding = New System.Windows.Forms.Padding(6)
        Me.par_ranges.Size = New System.Drawing.Size(686, 702)
        Me.par_ranges.TabIndex = 3
        Me.par_ranges.TabStop = False
        '
        'chg_13
        '
        Me.chg_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_13.FormattingEnabled = True
        Me.chg_13.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_13.Location = New System.Drawing.Point(188, 633)
        Me.chg_13.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_13.Name = "chg_13"
        Me.chg_13.Size = New System.Drawing.Size(218, 33)
        Me.chg_13.TabIndex = 62
        '
        'chg_12
        '
        Me.chg_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_12.FormattingEnabled = True
        Me.chg_12.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_12.Location = New System.Drawing.Point(188, 585)
        Me.chg_12.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_12.Name = "chg_12"
        Me.chg_12.Size = New System.Drawing.Size(218, 33)
        Me.chg_12.TabIndex = 61
        '
        'chg_11
        '
        Me.chg_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_11.FormattingEnabled = True
        Me.chg_11.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_11.Location = New System.Drawing.Point(188, 537)
        Me.chg_11.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_11.Name = "chg_11"
        Me.chg_11.Size = New System.Drawing.Size(218, 33)
        Me.chg_11.TabIndex = 60
        '
        'chg_10
        '
        Me.chg_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_10.FormattingEnabled = True
        Me.chg_10.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_10.Location = New System.Drawing.Point(188, 488)
        Me.chg_10.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_10.Name = "chg_10"
        Me.chg_10.Size = New System.Drawing.Size(218, 33)
        Me.chg_10.TabIndex = 59
        '
        'chg_9
        '
        Me.chg_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_9.FormattingEnabled = True
        Me.chg_9.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_9.Location = New System.Drawing.Point(188, 440)
        Me.chg_9.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_9.Name = "chg_9"
        Me.chg_9.Size = New System.Drawing.Size(218, 33)
        Me.chg_9.TabIndex = 58
        '
        'chg_8
        '
        Me.chg_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_8.FormattingEnabled = True
        Me.chg_8.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_8.Location = New System.Drawing.Point(188, 392)
        Me.chg_8.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_8.Name = "chg_8"
        Me.chg_8.Size = New System.Drawing.Size(218, 33)
        Me.chg_8.TabIndex = 57
        '
        'chg_6
        '
        Me.chg_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_6.FormattingEnabled = True
        Me.chg_6.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_6.Location = New System.Drawing.Point(188, 296)
        Me.chg_6.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_6.Name = "chg_6"
        Me.chg_6.Size = New System.Drawing.Size(218, 33)
        Me.chg_6.TabIndex = 56
        '
        'chg_7
        '
        Me.chg_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_7.FormattingEnabled = True
        Me.chg_7.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_7.Location = New System.Drawing.Point(188, 344)
        Me.chg_7.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_7.Name = "chg_7"
        Me.chg_7.Size = New System.Drawing.Size(218, 33)
        Me.chg_7.TabIndex = 55
        '
        'chg_5
        '
        Me.chg_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_5.FormattingEnabled = True
        Me.chg_5.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_5.Location = New System.Drawing.Point(188, 248)
        Me.chg_5.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_5.Name = "chg_5"
        Me.chg_5.Size = New System.Drawing.Size(218, 33)
        Me.chg_5.TabIndex = 54
        '
        'label_par_13
        '
        Me.label_par_13.AutoSize = True
        Me.label_par_13.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_13.Location = New System.Drawing.Point(42, 640)
        Me.label_par_13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_13.Name = "label_par_13"
        Me.label_par_13.Size = New System.Drawing.Size(92, 27)
        Me.label_par_13.TabIndex = 50
        Me.label_par_13.Text = "Label12"
        '
        'label_par_12
        '
        Me.label_par_12.AutoSize = True
        Me.label_par_12.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_12.Location = New System.Drawing.Point(42, 592)
        Me.label_par_12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_12.Name = "label_par_12"
        Me.label_par_12.Size = New System.Drawing.Size(89, 27)
        Me.label_par_12.TabIndex = 49
        Me.label_par_12.Text = "Label11"
        '
        'label_par_11
        '
        Me.label_par_11.AutoSize = True
        Me.label_par_11.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_11.Location = New System.Drawing.Point(42, 544)
        Me.label_par_11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_11.Name = "label_par_11"
        Me.label_par_11.Size = New System.Drawing.Size(93, 27)
        Me.label_par_11.TabIndex = 48
        Me.label_par_11.Text = "Label10"
        '
        'label_par_10
        '
        Me.label_par_10.AutoSize = True
        Me.label_par_10.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_10.Location = New System.Drawing.Point(42, 496)
        Me.label_par_10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_10.Name = "label_par_10"
        Me.label_par_10.Size = New System.Drawing.Size(82, 27)
        Me.label_par_10.TabIndex = 47
        Me.label_par_10.Text = "Label9"
        '
        'label_par_9
        '
        Me.label_par_9.AutoSize = True
        Me.label_par_9.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_9.Location = New System.Drawing.Point(42, 448)
        Me.label_par_9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_9.Name = "label_par_9"
        Me.label_par_9.Size = New System.Drawing.Size(83, 27)
        Me.label_par_9.TabIndex = 46
        Me.label_par_9.Text = "Label8"
        '
        'label_par_8
        '
        Me.label_par_8.AutoSize = True
        Me.label_par_8.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_8.Location = New System.Drawing.Point(42, 400)
        Me.label_par_8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_8.Name = "label_par_8"
        Me.label_par_8.Size = New System.Drawing.Size(81, 27)
        Me.label_par_8.TabIndex = 45
        Me.label_par_8.Text = "Label7"
        '
        'label_par_7
        '
        Me.label_par_7.AutoSize = True
        Me.label_par_7.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_7.Location = New System.Drawing.Point(42, 354)
        Me.label_par_7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_7.Name = "label_par_7"
        Me.label_par_7.Size = New System.Drawing.Size(82, 27)
        Me.label_par_7.TabIndex = 44
        Me.label_par_7.Text = "Label6"
        '
        'label_par_6
        '
        Me.label_par_6.AutoSize = True
        Me.label_par_6.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_6.Location = New System.Drawing.Point(42, 306)
        Me.label_par_6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_6.Name = "label_par_6"
        Me.label_par_6.Size = New System.Drawing.Size(81, 27)
        Me.label_par_6.TabIndex = 43
        Me.label_par_6.Text = "Label5"
        '
        'label_par_5
        '
        Me.label_par_5.AutoSize = True
        Me.label_par_5.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_5.Location = New System.Drawing.Point(42, 258)
        Me.label_par_5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_5.Name = "label_par_5"
        Me.label_par_5.Size = New System.Drawing.Size(82, 27)
        Me.label_par_5.TabIndex = 42
        Me.label_par_5.Text = "Label4"
        '
        'min_13
        '
        Me.min_13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_13.Location = New System.Drawing.Point(434, 635)
        Me.min_13.Margin = New System.Windows.Forms.Padding(6)
        Me.min_13.Name = "min_13"
        Me.min_13.Size = New System.Drawing.Size(70, 39)
        Me.min_13.TabIndex = 35
        Me.min_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_6
        '
        Me.min_6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_6.Location = New System.Drawing.Point(434, 300)
        Me.min_6.Margin = New System.Windows.Forms.Padding(6)
        Me.min_6.Name = "min_6"
        Me.min_6.Size = New System.Drawing.Size(70, 39)
        Me.min_6.TabIndex = 34
        Me.min_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_8
        '
        Me.max_8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_8.Location = New System.Drawing.Point(528, 394)
        Me.max_8.Margin = New System.Windows.Forms.Padding(6)
        Me.max_8.Name = "max_8"
        Me.max_8.Size = New System.Drawing.Size(70, 39)
        Me.max_8.TabIndex = 33
        Me.max_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_9
        '
        Me.min_9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_9.Location = New System.Drawing.Point(434, 442)
        Me.min_9.Margin = New System.Windows.Forms.Padding(6)
        Me.min_9.Name = "min_9"
        Me.min_9.Size = New System.Drawing.Size(70, 39)
        Me.min_9.TabIndex = 32
        Me.min_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_12
        '
        Me.max_12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_12.Location = New System.Drawing.Point(528, 587)
        Me.max_12.Margin = New System.Windows.Forms.Padding(6)
        Me.max_12.Name = "max_12"
        Me.max_12.Size = New System.Drawing.Size(70, 39)
        Me.max_12.TabIndex = 31
        Me.max_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_10
        '
        Me.max_10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_10.Location = New System.Drawing.Point(528, 490)
        Me.max_10.Margin = New System.Windows.Forms.Padding(6)
        Me.max_10.Name = "max_10"
        Me.max_10.Size = New System.Drawing.Size(70, 39)
        Me.max_10.TabIndex = 30
        Me.max_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_9
        '
        Me.max_9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_9.Location = New System.Drawing.Point(528, 442)
        Me.max_9.Margin = New System.Windows.Forms.Padding(6)
        Me.max_9.Name = "max_9"
        Me.max_9.Size = New System.Drawing.Size(70, 39)
        Me.max_9.TabIndex = 29
        Me.max_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_5
        '
        Me.min_5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_5.Location = New System.Drawing.Point(434, 252)
        Me.min_5.Margin = New System.Windows.Forms.Padding(6)
        Me.min_5.Name = "min_5"
        Me.min_5.Size = New System.Drawing.Size(70, 39)
        Me.min_5.TabIndex = 28
        Me.min_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_6
        '
        Me.max_6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_6.Location = New System.Drawing.Point(528, 300)
        Me.max_6.Margin = New System.Windows.Forms.Padding(6)
        Me.max_6.Name = "max_6"
        Me.max_6.Size = New System.Drawing.Size(70, 39)
        Me.max_6.TabIndex = 27
        Me.max_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_8
        '
        Me.min_8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_8.Location = New System.Drawing.Point(434, 394)
        Me.min_8.Margin = New System.Windows.Forms.Padding(6)
        Me.min_8.Name = "min_8"
        Me.min_8.Size = New System.Drawing.Size(70, 39)
        Me.min_8.TabIndex = 26
        Me.min_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_12
        '
        Me.min_12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_12.Location = New System.Drawing.Point(434, 587)
        Me.min_12.Margin = New System.Windows.Forms.Padding(6)
        Me.min_12.Name = "min_12"
        Me.min_12.Size = New System.Drawing.Size(70, 39)
        Me.min_12.TabIndex = 25
        Me.min_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_10
        '
        Me.min_10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_10.Location = New System.Drawing.Point(434, 490)
        Me.min_10.Margin = New System.Windows.Forms.Padding(6)
        Me.min_10.Name = "min_10"
        Me.min_10.Size = New System.Drawing.Size(70, 39)
        Me.min_10.TabIndex = 24
        Me.min_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_11
        '
        Me.min_11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_11.Location = New System.Drawing.Point(434, 538)
        Me.min_11.Margin = New System.Windows.Forms.Padding(6)
        Me.min_11.Name = "min_11"
        Me.min_11.Size = New System.Drawing.Size(70, 39)
        Me.min_11.TabIndex = 23
        Me.min_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_11
        '
        Me.max_11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_11.Location = New System.Drawing.Point(528, 538)
        Me.max_11.Margin = New System.Windows.Forms.Padding(6)
        Me.max_11.Name = "max_11"
        Me.max_11.Size = New System.Drawing.Size(70, 39)
        Me.max_11.TabIndex = 22
        Me.max_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_7
        '
        Me.min_7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_7.Location = New System.Drawing.Point(434, 348)
        Me.min_7.Margin = New System.Windows.Forms.Padding(6)
        Me.min_7.Name = "min_7"
        Me.min_7.Size = New System.Drawing.Size(70, 39)
        Me.min_7.TabIndex = 21
        Me.min_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_7
        '
        Me.max_7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_7.Location = New System.Drawing.Point(528, 348)
        Me.max_7.Margin = New System.Windows.Forms.Padding(6)
        Me.max_7.Name = "max_7"
        Me.max_7.Size = New System.Drawing.Size(70, 39)
        Me.max_7.TabIndex = 20
        Me.max_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_5
        '
        Me.max_5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_5.Location = New System.Drawing.Point(528, 252)
        Me.max_5.Margin = New System.Windows.Forms.Padding(6)
        Me.max_5.Name = "max_5"
        Me.max_5.Size = New System.Drawing.Size(70, 39)
        Me.max_5.TabIndex = 19
        Me.max_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_13
        '
        Me.max_13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_13.Location = New System.Drawing.Point(528, 635)
        Me.max_13.Margin = New System.Windows.Forms.Padding(6)
        Me.max_13.Name = "max_13"
        Me.max_13.Size = New System.Drawing.Size(70, 39)
        Me.max_13.TabIndex = 18
        Me.max_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chg_4
        '
        Me.chg_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_4.FormattingEnabled = True
        Me.chg_4.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_4.Location = New System.Drawing.Point(188, 202)
        Me.chg_4.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_4.Name = "chg_4"
        Me.chg_4.Size = New System.Drawing.Size(218, 33)
        Me.chg_4.TabIndex = 16
        '
        'chg_3
        '
        Me.chg_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_3.FormattingEnabled = True
        Me.chg_3.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_3.Location = New System.Drawing.Point(188, 156)
        Me.chg_3.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_3.Name = "chg_3"
        Me.chg_3.Size = New System.Drawing.Size(218, 33)
        Me.chg_3.TabIndex = 15
        '
        'chg_2
        '
        Me.chg_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_2.FormattingEnabled = True
        Me.chg_2.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_2.Location = New System.Drawing.Point(188, 110)
        Me.chg_2.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_2.Name = "chg_2"
        Me.chg_2.Size = New System.Drawing.Size(218, 33)
        Me.chg_2.TabIndex = 14
        '
        'chg_1
        '
        Me.chg_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chg_1.FormattingEnabled = True
        Me.chg_1.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.chg_1.Location = New System.Drawing.Point(188, 63)
        Me.chg_1.Margin = New System.Windows.Forms.Padding(6)
        Me.chg_1.Name = "chg_1"
        Me.chg_1.Size = New System.Drawing.Size(218, 33)
        Me.chg_1.TabIndex = 13
        '
        'max_4
        '
        Me.max_4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_4.Location = New System.Drawing.Point(528, 206)
        Me.max_4.Margin = New System.Windows.Forms.Padding(6)
        Me.max_4.Name = "max_4"
        Me.max_4.Size = New System.Drawing.Size(70, 39)
        Me.max_4.TabIndex = 12
        Me.max_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_3
        '
        Me.max_3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_3.Location = New System.Drawing.Point(528, 158)
        Me.max_3.Margin = New System.Windows.Forms.Padding(6)
        Me.max_3.Name = "max_3"
        Me.max_3.Size = New System.Drawing.Size(70, 39)
        Me.max_3.TabIndex = 11
        Me.max_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_4
        '
        Me.min_4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_4.Location = New System.Drawing.Point(434, 206)
        Me.min_4.Margin = New System.Windows.Forms.Padding(6)
        Me.min_4.Name = "min_4"
        Me.min_4.Size = New System.Drawing.Size(70, 39)
        Me.min_4.TabIndex = 10
        Me.min_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_3
        '
        Me.min_3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_3.Location = New System.Drawing.Point(434, 158)
        Me.min_3.Margin = New System.Windows.Forms.Padding(6)
        Me.min_3.Name = "min_3"
        Me.min_3.Size = New System.Drawing.Size(70, 39)
        Me.min_3.TabIndex = 9
        Me.min_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_label
        '
        Me.max_label.AutoSize = True
        Me.max_label.Location = New System.Drawing.Point(522, 29)
        Me.max_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.max_label.Name = "max_label"
        Me.max_label.Size = New System.Drawing.Size(104, 25)
        Me.max_label.TabIndex = 8
        Me.max_label.Text = "Maximum"
        '
        'change_type_label
        '
        Me.change_type_label.AutoSize = True
        Me.change_type_label.Location = New System.Drawing.Point(182, 29)
        Me.change_type_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.change_type_label.Name = "change_type_label"
        Me.change_type_label.Size = New System.Drawing.Size(141, 25)
        Me.change_type_label.TabIndex = 8
        Me.change_type_label.Text = "Change Type"
        '
        'min_label
        '
        Me.min_label.AutoSize = True
        Me.min_label.Location = New System.Drawing.Point(420, 29)
        Me.min_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.min_label.Name = "min_label"
        Me.min_label.Size = New System.Drawing.Size(98, 25)
        Me.min_label.TabIndex = 8
        Me.min_label.Text = "Minimum"
        '
        'label_par_4
        '
        Me.label_par_4.AutoSize = True
        Me.label_par_4.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_4.Location = New System.Drawing.Point(42, 212)
        Me.label_par_4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_4.Name = "label_par_4"
        Me.label_par_4.Size = New System.Drawing.Size(78, 27)
        Me.label_par_4.TabIndex = 7
        Me.label_par_4.Text = "place4"
        '
        'label_par_3
        '
        Me.label_par_3.AutoSize = True
        Me.label_par_3.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_3.Location = New System.Drawing.Point(42, 160)
        Me.label_par_3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_3.Name = "label_par_3"
        Me.label_par_3.Size = New System.Drawing.Size(78, 27)
        Me.label_par_3.TabIndex = 6
        Me.label_par_3.Text = "place3"
        '
        'max_2
        '
        Me.max_2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_2.Location = New System.Drawing.Point(528, 110)
        Me.max_2.Margin = New System.Windows.Forms.Padding(6)
        Me.max_2.Name = "max_2"
        Me.max_2.Size = New System.Drawing.Size(70, 39)
        Me.max_2.TabIndex = 5
        Me.max_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_2
        '
        Me.min_2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_2.Location = New System.Drawing.Point(434, 110)
        Me.min_2.Margin = New System.Windows.Forms.Padding(6)
        Me.min_2.Name = "min_2"
        Me.min_2.Size = New System.Drawing.Size(70, 39)
        Me.min_2.TabIndex = 4
        Me.min_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'max_1
        '
        Me.max_1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.max_1.Location = New System.Drawing.Point(528, 62)
        Me.max_1.Margin = New System.Windows.Forms.Padding(6)
        Me.max_1.Name = "max_1"
        Me.max_1.Size = New System.Drawing.Size(70, 39)
        Me.max_1.TabIndex = 3
        Me.max_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'min_1
        '
        Me.min_1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.min_1.Location = New System.Drawing.Point(434, 62)
        Me.min_1.Margin = New System.Windows.Forms.Padding(6)
        Me.min_1.Name = "min_1"
        Me.min_1.Size = New System.Drawing.Size(70, 39)
        Me.min_1.TabIndex = 2
        Me.min_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label_par_2
        '
        Me.label_par_2.AutoSize = True
        Me.label_par_2.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_2.Location = New System.Drawing.Point(42, 108)
        Me.label_par_2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_2.Name = "label_par_2"
        Me.label_par_2.Size = New System.Drawing.Size(78, 27)
        Me.label_par_2.TabIndex = 1
        Me.label_par_2.Text = "place2"
        '
        'label_par_1
        '
        Me.label_par_1.AutoSize = True
        Me.label_par_1.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.label_par_1.Location = New System.Drawing.Point(42, 62)
        Me.label_par_1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.label_par_1.Name = "label_par_1"
        Me.label_par_1.Size = New System.Drawing.Size(75, 27)
        Me.label_par_1.TabIndex = 0
        Me.label_par_1.Text = "place1"
        '
        'settings_section
        '
        Me.settings_section.BackColor = System.Drawing.Color.LightGray
        Me.settings_section.FlatAppearance.BorderSize = 0
        Me.settings_section.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.settings_section.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.settings_section.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.settings_section.Location = New System.Drawing.Point(28, 331)
        Me.settings_section.Margin = New System.Windows.Forms.Padding(6)
        Me.settings_section.Name = "settings_section"
        Me.settings_section.Size = New System.Drawing.Size(482, 69)
        Me.settings_section.TabIndex = 3
        Me.settings_section.Text = "          Calibration Settings"
        Me.settings_section.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.settings_section.UseVisualStyleBackColor = False
        '
        'ticker
        '
        Me.ticker.Interval = 1000
        '
        'run_section
        '
        Me.run_section.BackColor = System.Drawing.Color.LightGray
        Me.run_section.FlatAppearance.BorderSize = 0
        Me.run_section.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.run_section.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.run_section.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.run_section.Location = New System.Drawing.Point(28, 392)
        Me.run_section.Margin = New System.Windows.Forms.Padding(6)
        Me.run_section.Name = "run_section"
        Me.run_section.Size = New System.Drawing.Size(482, 69)
        Me.run_section.TabIndex = 4
        Me.run_section.Text = "          Calibrate Model"
        Me.run_section.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.run_section.UseVisualStyleBackColor = False
        '
        'save_par
        '
        Me.save_par.Location = New System.Drawing.Point(146, 894)
        Me.save_par.Margin = New System.Windows.Forms.Padding(2)
        Me.save_par.Name = "save_par"
        Me.save_par.Size = New System.Drawing.Size(146, 44)
        Me.save_par.TabIndex = 66
        Me.save_par.Text = "Save"
        Me.save_par.UseVisualStyleBackColor = True
        '
        'next_button
        '
        Me.next_button.Location = New System.Drawing.Point(84, 1002)
        Me.next_button.Margin = New System.Windows.Forms.Padding(2)
        Me.next_button.Name = "next_button"
        Me.next_button.Size = New System.Drawing.Size(146, 44)
        Me.next_button.TabIndex = 67
        Me.next_button.Text = "Next"
        Me.next_button.UseVisualStyleBackColor = True
        '
        'obs_group
        '
        Me.obs_group.Controls.Add(Me.more_observation_lines)
        Me.obs_group.Controls.Add(Me.obs_add_remove_9)
        Me.obs_group.Controls.Add(Me.obs_add_remove_4)
        Me.obs_group.Controls.Add(Me.obs_add_remove_5)
        Me.obs_group.Controls.Add(Me.obs_add_remove_6)
        Me.obs_group.Controls.Add(Me.obs_add_remove_7)
        Me.obs_group.Controls.Add(Me.obs_add_remove_8)
        Me.obs_group.Controls.Add(Me.obs_add_remove_3)
        Me.obs_group.Controls.Add(Me.obs_add_remove_2)
        Me.obs_group.Controls.Add(Me.obs_add_remove_1)
        Me.obs_group.Controls.Add(Me.obs_browse_9)
        Me.obs_group.Controls.Add(Me.obs_browse_8)
        Me.obs_group.Controls.Add(Me.obs_browse_7)
        Me.obs_group.Controls.Add(Me.obs_browse_6)
        Me.obs_group.Controls.Add(Me.obs_browse_5)
        Me.obs_group.Controls.Add(Me.obs_browse_4)
        Me.obs_group.Controls.Add(Me.obs_browse_3)
        Me.obs_group.Controls.Add(Me.obs_browse_2)
        Me.obs_group.Controls.Add(Me.observation_file_9)
        Me.obs_group.Controls.Add(Me.observation_file_8)
        Me.obs_group.Controls.Add(Me.observation_file_7)
        Me.obs_group.Controls.Add(Me.observation_file_6)
        Me.obs_group.Controls.Add(Me.object_number_9)
        Me.obs_group.Controls.Add(Me.object_number_8)
        Me.obs_group.Controls.Add(Me.object_number_7)
        Me.obs_group.Controls.Add(Me.object_number_6)
        Me.obs_group.Controls.Add(Me.object_number_5)
        Me.obs_group.Controls.Add(Me.object_number_4)
        Me.obs_group.Controls.Add(Me.observation_file_5)
        Me.obs_group.Controls.Add(Me.observation_file_4)
        Me.obs_group.Controls.Add(Me.observation_file_3)
        Me.obs_group.Controls.Add(Me.object_number_3)
        Me.obs_group.Controls.Add(Me.observation_file_2)
        Me.obs_group.Controls.Add(Me.object_number_2)
        Me.obs_group.Controls.Add(Me.object_type_9)
        Me.obs_group.Controls.Add(Me.observation_type_9)
        Me.obs_group.Controls.Add(Me.observation_type_8)
        Me.obs_group.Controls.Add(Me.observation_type_7)
        Me.obs_group.Controls.Add(Me.observation_type_6)
        Me.obs_group.Controls.Add(Me.observation_type_5)
        Me.obs_group.Controls.Add(Me.observation_type_4)
        Me.obs_group.Controls.Add(Me.observation_type_3)
        Me.obs_group.Controls.Add(Me.observation_type_2)
        Me.obs_group.Controls.Add(Me.object_type_8)
        Me.obs_group.Controls.Add(Me.object_type_7)
        Me.obs_group.Controls.Add(Me.object_type_6)
        Me.obs_group.Controls.Add(Me.object_type_5)
        Me.obs_group.Controls.Add(Me.object_type_4)
        Me.obs_group.Controls.Add(Me.object_type_3)
        Me.obs_group.Controls.Add(Me.object_type_2)
        Me.obs_group.Controls.Add(Me.observation_type_1)
        Me.obs_group.Controls.Add(Me.object_number_1)
        Me.obs_group.Controls.Add(Me.Label6)
        Me.obs_group.Controls.Add(Me.Label7)
        Me.obs_group.Controls.Add(Me.Label5)
        Me.obs_group.Controls.Add(Me.Label4)
        Me.obs_group.Controls.Add(Me.object_type_1)
        Me.obs_group.Controls.Add(Me.observation_file_1)
        Me.obs_group.Controls.Add(Me.obs_browse_1)
        Me.obs_group.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_group.Location = New System.Drawing.Point(166, 1206)
        Me.obs_group.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_group.Name = "obs_group"
        Me.obs_group.Padding = New System.Windows.Forms.Padding(6)
        Me.obs_group.Size = New System.Drawing.Size(1168, 702)
        Me.obs_group.TabIndex = 19
        Me.obs_group.TabStop = False
        Me.obs_group.Visible = False
        '
        'more_observation_lines
        '
        Me.more_observation_lines.Enabled = False
        Me.more_observation_lines.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.more_observation_lines.Location = New System.Drawing.Point(1006, 650)
        Me.more_observation_lines.Margin = New System.Windows.Forms.Padding(6)
        Me.more_observation_lines.Name = "more_observation_lines"
        Me.more_observation_lines.Size = New System.Drawing.Size(150, 38)
        Me.more_observation_lines.TabIndex = 93
        Me.more_observation_lines.Text = "More"
        Me.more_observation_lines.UseVisualStyleBackColor = True
        Me.more_observation_lines.Visible = False
        '
        'obs_add_remove_9
        '
        Me.obs_add_remove_9.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_9.Location = New System.Drawing.Point(18, 598)
        Me.obs_add_remove_9.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_9.Name = "obs_add_remove_9"
        Me.obs_add_remove_9.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_9.TabIndex = 57
        Me.obs_add_remove_9.Text = "-"
        Me.obs_add_remove_9.UseVisualStyleBackColor = True
        Me.obs_add_remove_9.Visible = False
        '
        'obs_add_remove_4
        '
        Me.obs_add_remove_4.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_4.Location = New System.Drawing.Point(18, 281)
        Me.obs_add_remove_4.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_4.Name = "obs_add_remove_4"
        Me.obs_add_remove_4.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_4.TabIndex = 56
        Me.obs_add_remove_4.Text = "-"
        Me.obs_add_remove_4.UseVisualStyleBackColor = True
        Me.obs_add_remove_4.Visible = False
        '
        'obs_add_remove_5
        '
        Me.obs_add_remove_5.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_5.Location = New System.Drawing.Point(18, 344)
        Me.obs_add_remove_5.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_5.Name = "obs_add_remove_5"
        Me.obs_add_remove_5.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_5.TabIndex = 55
        Me.obs_add_remove_5.Text = "-"
        Me.obs_add_remove_5.UseVisualStyleBackColor = True
        Me.obs_add_remove_5.Visible = False
        '
        'obs_add_remove_6
        '
        Me.obs_add_remove_6.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_6.Location = New System.Drawing.Point(18, 408)
        Me.obs_add_remove_6.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_6.Name = "obs_add_remove_6"
        Me.obs_add_remove_6.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_6.TabIndex = 54
        Me.obs_add_remove_6.Text = "-"
        Me.obs_add_remove_6.UseVisualStyleBackColor = True
        Me.obs_add_remove_6.Visible = False
        '
        'obs_add_remove_7
        '
        Me.obs_add_remove_7.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_7.Location = New System.Drawing.Point(18, 471)
        Me.obs_add_remove_7.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_7.Name = "obs_add_remove_7"
        Me.obs_add_remove_7.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_7.TabIndex = 53
        Me.obs_add_remove_7.Text = "-"
        Me.obs_add_remove_7.UseVisualStyleBackColor = True
        Me.obs_add_remove_7.Visible = False
        '
        'obs_add_remove_8
        '
        Me.obs_add_remove_8.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_8.Location = New System.Drawing.Point(18, 535)
        Me.obs_add_remove_8.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_8.Name = "obs_add_remove_8"
        Me.obs_add_remove_8.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_8.TabIndex = 52
        Me.obs_add_remove_8.Text = "-"
        Me.obs_add_remove_8.UseVisualStyleBackColor = True
        Me.obs_add_remove_8.Visible = False
        '
        'obs_add_remove_3
        '
        Me.obs_add_remove_3.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_3.Location = New System.Drawing.Point(18, 217)
        Me.obs_add_remove_3.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_3.Name = "obs_add_remove_3"
        Me.obs_add_remove_3.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_3.TabIndex = 51
        Me.obs_add_remove_3.Text = "-"
        Me.obs_add_remove_3.UseVisualStyleBackColor = True
        Me.obs_add_remove_3.Visible = False
        '
        'obs_add_remove_2
        '
        Me.obs_add_remove_2.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_2.Location = New System.Drawing.Point(18, 154)
        Me.obs_add_remove_2.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_2.Name = "obs_add_remove_2"
        Me.obs_add_remove_2.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_2.TabIndex = 50
        Me.obs_add_remove_2.Text = "-"
        Me.obs_add_remove_2.UseVisualStyleBackColor = True
        Me.obs_add_remove_2.Visible = False
        '
        'obs_add_remove_1
        '
        Me.obs_add_remove_1.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_add_remove_1.Location = New System.Drawing.Point(18, 90)
        Me.obs_add_remove_1.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_add_remove_1.Name = "obs_add_remove_1"
        Me.obs_add_remove_1.Size = New System.Drawing.Size(46, 44)
        Me.obs_add_remove_1.TabIndex = 49
        Me.obs_add_remove_1.Text = "+"
        Me.obs_add_remove_1.UseVisualStyleBackColor = True
        '
        'obs_browse_9
        '
        Me.obs_browse_9.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_9.Location = New System.Drawing.Point(814, 598)
        Me.obs_browse_9.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_9.Name = "obs_browse_9"
        Me.obs_browse_9.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_9.TabIndex = 48
        Me.obs_browse_9.Text = "..."
        Me.obs_browse_9.UseVisualStyleBackColor = True
        Me.obs_browse_9.Visible = False
        '
        'obs_browse_8
        '
        Me.obs_browse_8.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_8.Location = New System.Drawing.Point(814, 535)
        Me.obs_browse_8.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_8.Name = "obs_browse_8"
        Me.obs_browse_8.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_8.TabIndex = 47
        Me.obs_browse_8.Text = "..."
        Me.obs_browse_8.UseVisualStyleBackColor = True
        Me.obs_browse_8.Visible = False
        '
        'obs_browse_7
        '
        Me.obs_browse_7.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_7.Location = New System.Drawing.Point(814, 471)
        Me.obs_browse_7.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_7.Name = "obs_browse_7"
        Me.obs_browse_7.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_7.TabIndex = 46
        Me.obs_browse_7.Text = "..."
        Me.obs_browse_7.UseVisualStyleBackColor = True
        Me.obs_browse_7.Visible = False
        '
        'obs_browse_6
        '
        Me.obs_browse_6.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_6.Location = New System.Drawing.Point(814, 408)
        Me.obs_browse_6.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_6.Name = "obs_browse_6"
        Me.obs_browse_6.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_6.TabIndex = 45
        Me.obs_browse_6.Text = "..."
        Me.obs_browse_6.UseVisualStyleBackColor = True
        Me.obs_browse_6.Visible = False
        '
        'obs_browse_5
        '
        Me.obs_browse_5.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_5.Location = New System.Drawing.Point(814, 344)
        Me.obs_browse_5.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_5.Name = "obs_browse_5"
        Me.obs_browse_5.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_5.TabIndex = 44
        Me.obs_browse_5.Text = "..."
        Me.obs_browse_5.UseVisualStyleBackColor = True
        Me.obs_browse_5.Visible = False
        '
        'obs_browse_4
        '
        Me.obs_browse_4.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_4.Location = New System.Drawing.Point(814, 281)
        Me.obs_browse_4.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_4.Name = "obs_browse_4"
        Me.obs_browse_4.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_4.TabIndex = 43
        Me.obs_browse_4.Text = "..."
        Me.obs_browse_4.UseVisualStyleBackColor = True
        Me.obs_browse_4.Visible = False
        '
        'obs_browse_3
        '
        Me.obs_browse_3.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_3.Location = New System.Drawing.Point(814, 217)
        Me.obs_browse_3.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_3.Name = "obs_browse_3"
        Me.obs_browse_3.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_3.TabIndex = 42
        Me.obs_browse_3.Text = "..."
        Me.obs_browse_3.UseVisualStyleBackColor = True
        Me.obs_browse_3.Visible = False
        '
        'obs_browse_2
        '
        Me.obs_browse_2.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_2.Location = New System.Drawing.Point(814, 154)
        Me.obs_browse_2.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_2.Name = "obs_browse_2"
        Me.obs_browse_2.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_2.TabIndex = 41
        Me.obs_browse_2.Text = "..."
        Me.obs_browse_2.UseVisualStyleBackColor = True
        Me.obs_browse_2.Visible = False
        '
        'observation_file_9
        '
        Me.observation_file_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_9.Location = New System.Drawing.Point(430, 602)
        Me.observation_file_9.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_9.Name = "observation_file_9"
        Me.observation_file_9.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_9.TabIndex = 40
        Me.observation_file_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_9.Visible = False
        '
        'observation_file_8
        '
        Me.observation_file_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_8.Location = New System.Drawing.Point(430, 538)
        Me.observation_file_8.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_8.Name = "observation_file_8"
        Me.observation_file_8.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_8.TabIndex = 39
        Me.observation_file_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_8.Visible = False
        '
        'observation_file_7
        '
        Me.observation_file_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_7.Location = New System.Drawing.Point(430, 475)
        Me.observation_file_7.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_7.Name = "observation_file_7"
        Me.observation_file_7.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_7.TabIndex = 38
        Me.observation_file_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_7.Visible = False
        '
        'observation_file_6
        '
        Me.observation_file_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_6.Location = New System.Drawing.Point(430, 412)
        Me.observation_file_6.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_6.Name = "observation_file_6"
        Me.observation_file_6.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_6.TabIndex = 37
        Me.observation_file_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_6.Visible = False
        '
        'object_number_9
        '
        Me.object_number_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_9.Location = New System.Drawing.Point(308, 598)
        Me.object_number_9.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_9.Name = "object_number_9"
        Me.object_number_9.Size = New System.Drawing.Size(110, 38)
        Me.object_number_9.TabIndex = 35
        Me.object_number_9.Text = "1"
        Me.object_number_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_9.Visible = False
        '
        'object_number_8
        '
        Me.object_number_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_8.Location = New System.Drawing.Point(308, 535)
        Me.object_number_8.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_8.Name = "object_number_8"
        Me.object_number_8.Size = New System.Drawing.Size(110, 38)
        Me.object_number_8.TabIndex = 34
        Me.object_number_8.Text = "1"
        Me.object_number_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_8.Visible = False
        '
        'object_number_7
        '
        Me.object_number_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_7.Location = New System.Drawing.Point(308, 471)
        Me.object_number_7.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_7.Name = "object_number_7"
        Me.object_number_7.Size = New System.Drawing.Size(110, 38)
        Me.object_number_7.TabIndex = 33
        Me.object_number_7.Text = "1"
        Me.object_number_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_7.Visible = False
        '
        'object_number_6
        '
        Me.object_number_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_6.Location = New System.Drawing.Point(308, 408)
        Me.object_number_6.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_6.Name = "object_number_6"
        Me.object_number_6.Size = New System.Drawing.Size(110, 38)
        Me.object_number_6.TabIndex = 32
        Me.object_number_6.Text = "1"
        Me.object_number_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_6.Visible = False
        '
        'object_number_5
        '
        Me.object_number_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_5.Location = New System.Drawing.Point(308, 344)
        Me.object_number_5.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_5.Name = "object_number_5"
        Me.object_number_5.Size = New System.Drawing.Size(110, 38)
        Me.object_number_5.TabIndex = 31
        Me.object_number_5.Text = "1"
        Me.object_number_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_5.Visible = False
        '
        'object_number_4
        '
        Me.object_number_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_4.Location = New System.Drawing.Point(308, 281)
        Me.object_number_4.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_4.Name = "object_number_4"
        Me.object_number_4.Size = New System.Drawing.Size(110, 38)
        Me.object_number_4.TabIndex = 30
        Me.object_number_4.Text = "1"
        Me.object_number_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_4.Visible = False
        '
        'observation_file_5
        '
        Me.observation_file_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_5.Location = New System.Drawing.Point(430, 348)
        Me.observation_file_5.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_5.Name = "observation_file_5"
        Me.observation_file_5.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_5.TabIndex = 29
        Me.observation_file_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_5.Visible = False
        '
        'observation_file_4
        '
        Me.observation_file_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_4.Location = New System.Drawing.Point(430, 285)
        Me.observation_file_4.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_4.Name = "observation_file_4"
        Me.observation_file_4.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_4.TabIndex = 28
        Me.observation_file_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_4.Visible = False
        '
        'observation_file_3
        '
        Me.observation_file_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_3.Location = New System.Drawing.Point(430, 221)
        Me.observation_file_3.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_3.Name = "observation_file_3"
        Me.observation_file_3.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_3.TabIndex = 27
        Me.observation_file_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_3.Visible = False
        '
        'object_number_3
        '
        Me.object_number_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_3.Location = New System.Drawing.Point(308, 217)
        Me.object_number_3.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_3.Name = "object_number_3"
        Me.object_number_3.Size = New System.Drawing.Size(110, 38)
        Me.object_number_3.TabIndex = 26
        Me.object_number_3.Text = "1"
        Me.object_number_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_3.Visible = False
        '
        'observation_file_2
        '
        Me.observation_file_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_2.Location = New System.Drawing.Point(430, 158)
        Me.observation_file_2.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_2.Name = "observation_file_2"
        Me.observation_file_2.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_2.TabIndex = 25
        Me.observation_file_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.observation_file_2.Visible = False
        '
        'object_number_2
        '
        Me.object_number_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_2.Location = New System.Drawing.Point(308, 154)
        Me.object_number_2.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_2.Name = "object_number_2"
        Me.object_number_2.Size = New System.Drawing.Size(110, 38)
        Me.object_number_2.TabIndex = 22
        Me.object_number_2.Text = "1"
        Me.object_number_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.object_number_2.Visible = False
        '
        'object_type_9
        '
        Me.object_type_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_9.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_9.FormattingEnabled = True
        Me.object_type_9.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_9.Location = New System.Drawing.Point(80, 598)
        Me.object_type_9.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_9.Name = "object_type_9"
        Me.object_type_9.Size = New System.Drawing.Size(208, 35)
        Me.object_type_9.TabIndex = 21
        Me.object_type_9.Visible = False
        '
        'observation_type_9
        '
        Me.observation_type_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_9.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_9.FormattingEnabled = True
        Me.observation_type_9.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_9.Location = New System.Drawing.Point(876, 598)
        Me.observation_type_9.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_9.Name = "observation_type_9"
        Me.observation_type_9.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_9.TabIndex = 20
        Me.observation_type_9.Visible = False
        '
        'observation_type_8
        '
        Me.observation_type_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_8.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_8.FormattingEnabled = True
        Me.observation_type_8.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_8.Location = New System.Drawing.Point(876, 535)
        Me.observation_type_8.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_8.Name = "observation_type_8"
        Me.observation_type_8.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_8.TabIndex = 19
        Me.observation_type_8.Visible = False
        '
        'observation_type_7
        '
        Me.observation_type_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_7.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_7.FormattingEnabled = True
        Me.observation_type_7.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_7.Location = New System.Drawing.Point(876, 471)
        Me.observation_type_7.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_7.Name = "observation_type_7"
        Me.observation_type_7.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_7.TabIndex = 18
        Me.observation_type_7.Visible = False
        '
        'observation_type_6
        '
        Me.observation_type_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_6.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_6.FormattingEnabled = True
        Me.observation_type_6.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_6.Location = New System.Drawing.Point(876, 408)
        Me.observation_type_6.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_6.Name = "observation_type_6"
        Me.observation_type_6.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_6.TabIndex = 17
        Me.observation_type_6.Visible = False
        '
        'observation_type_5
        '
        Me.observation_type_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_5.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_5.FormattingEnabled = True
        Me.observation_type_5.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_5.Location = New System.Drawing.Point(876, 344)
        Me.observation_type_5.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_5.Name = "observation_type_5"
        Me.observation_type_5.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_5.TabIndex = 16
        Me.observation_type_5.Visible = False
        '
        'observation_type_4
        '
        Me.observation_type_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_4.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_4.FormattingEnabled = True
        Me.observation_type_4.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_4.Location = New System.Drawing.Point(876, 281)
        Me.observation_type_4.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_4.Name = "observation_type_4"
        Me.observation_type_4.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_4.TabIndex = 15
        Me.observation_type_4.Visible = False
        '
        'observation_type_3
        '
        Me.observation_type_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_3.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_3.FormattingEnabled = True
        Me.observation_type_3.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_3.Location = New System.Drawing.Point(876, 217)
        Me.observation_type_3.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_3.Name = "observation_type_3"
        Me.observation_type_3.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_3.TabIndex = 14
        Me.observation_type_3.Visible = False
        '
        'observation_type_2
        '
        Me.observation_type_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_2.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_2.FormattingEnabled = True
        Me.observation_type_2.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_2.Location = New System.Drawing.Point(876, 154)
        Me.observation_type_2.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_2.Name = "observation_type_2"
        Me.observation_type_2.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_2.TabIndex = 13
        Me.observation_type_2.Visible = False
        '
        'object_type_8
        '
        Me.object_type_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_8.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_8.FormattingEnabled = True
        Me.object_type_8.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_8.Location = New System.Drawing.Point(80, 535)
        Me.object_type_8.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_8.Name = "object_type_8"
        Me.object_type_8.Size = New System.Drawing.Size(208, 35)
        Me.object_type_8.TabIndex = 12
        Me.object_type_8.Visible = False
        '
        'object_type_7
        '
        Me.object_type_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_7.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_7.FormattingEnabled = True
        Me.object_type_7.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_7.Location = New System.Drawing.Point(80, 471)
        Me.object_type_7.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_7.Name = "object_type_7"
        Me.object_type_7.Size = New System.Drawing.Size(208, 35)
        Me.object_type_7.TabIndex = 11
        Me.object_type_7.Visible = False
        '
        'object_type_6
        '
        Me.object_type_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_6.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_6.FormattingEnabled = True
        Me.object_type_6.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_6.Location = New System.Drawing.Point(80, 408)
        Me.object_type_6.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_6.Name = "object_type_6"
        Me.object_type_6.Size = New System.Drawing.Size(208, 35)
        Me.object_type_6.TabIndex = 10
        Me.object_type_6.Visible = False
        '
        'object_type_5
        '
        Me.object_type_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_5.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_5.FormattingEnabled = True
        Me.object_type_5.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_5.Location = New System.Drawing.Point(80, 344)
        Me.object_type_5.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_5.Name = "object_type_5"
        Me.object_type_5.Size = New System.Drawing.Size(208, 35)
        Me.object_type_5.TabIndex = 9
        Me.object_type_5.Visible = False
        '
        'object_type_4
        '
        Me.object_type_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_4.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_4.FormattingEnabled = True
        Me.object_type_4.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_4.Location = New System.Drawing.Point(80, 281)
        Me.object_type_4.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_4.Name = "object_type_4"
        Me.object_type_4.Size = New System.Drawing.Size(208, 35)
        Me.object_type_4.TabIndex = 8
        Me.object_type_4.Visible = False
        '
        'object_type_3
        '
        Me.object_type_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_3.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_3.FormattingEnabled = True
        Me.object_type_3.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_3.Location = New System.Drawing.Point(80, 217)
        Me.object_type_3.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_3.Name = "object_type_3"
        Me.object_type_3.Size = New System.Drawing.Size(208, 35)
        Me.object_type_3.TabIndex = 7
        Me.object_type_3.Visible = False
        '
        'object_type_2
        '
        Me.object_type_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_2.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_2.FormattingEnabled = True
        Me.object_type_2.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_2.Location = New System.Drawing.Point(80, 154)
        Me.object_type_2.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_2.Name = "object_type_2"
        Me.object_type_2.Size = New System.Drawing.Size(208, 35)
        Me.object_type_2.TabIndex = 6
        Me.object_type_2.Visible = False
        '
        'observation_type_1
        '
        Me.observation_type_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.observation_type_1.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.observation_type_1.FormattingEnabled = True
        Me.observation_type_1.Items.AddRange(New Object() {"Baseflow", "Flow", "Sediment", "Organic Nitrogen", "Organic Phosphorus", "Nitrate Nitrogen", "Amonium Nitrogen", "Nitrite Nitrogen", "Mineral Phosphorus", "Soluble Pesticide", "Sorbed Pesticide", "Total Phosphorus", "Total Nitrogen", "Total Pesticide", "TKN", "NO2+NO3", "Evapotranspiration", "Crop Yield"})
        Me.observation_type_1.Location = New System.Drawing.Point(876, 90)
        Me.observation_type_1.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_type_1.Name = "observation_type_1"
        Me.observation_type_1.Size = New System.Drawing.Size(276, 35)
        Me.observation_type_1.TabIndex = 5
        '
        'object_number_1
        '
        Me.object_number_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.object_number_1.Location = New System.Drawing.Point(308, 90)
        Me.object_number_1.Margin = New System.Windows.Forms.Padding(6)
        Me.object_number_1.Name = "object_number_1"
        Me.object_number_1.Size = New System.Drawing.Size(110, 38)
        Me.object_number_1.TabIndex = 4
        Me.object_number_1.Text = "1"
        Me.object_number_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label6.Location = New System.Drawing.Point(636, 52)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 27)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Observation File"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label7.Location = New System.Drawing.Point(896, 52)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(191, 27)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Observation Type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label5.Location = New System.Drawing.Point(332, 52)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 27)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Number"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label4.Location = New System.Drawing.Point(74, 52)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 27)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Object Type"
        '
        'object_type_1
        '
        Me.object_type_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.object_type_1.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.object_type_1.FormattingEnabled = True
        Me.object_type_1.Items.AddRange(New Object() {"Reach", "Landscape Unit", "HRU"})
        Me.object_type_1.Location = New System.Drawing.Point(80, 90)
        Me.object_type_1.Margin = New System.Windows.Forms.Padding(6)
        Me.object_type_1.Name = "object_type_1"
        Me.object_type_1.Size = New System.Drawing.Size(208, 35)
        Me.object_type_1.TabIndex = 2
        '
        'observation_file_1
        '
        Me.observation_file_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.observation_file_1.Location = New System.Drawing.Point(430, 92)
        Me.observation_file_1.Margin = New System.Windows.Forms.Padding(6)
        Me.observation_file_1.Name = "observation_file_1"
        Me.observation_file_1.Size = New System.Drawing.Size(368, 32)
        Me.observation_file_1.TabIndex = 1
        Me.observation_file_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'obs_browse_1
        '
        Me.obs_browse_1.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obs_browse_1.Location = New System.Drawing.Point(814, 90)
        Me.obs_browse_1.Margin = New System.Windows.Forms.Padding(6)
        Me.obs_browse_1.Name = "obs_browse_1"
        Me.obs_browse_1.Size = New System.Drawing.Size(56, 44)
        Me.obs_browse_1.TabIndex = 0
        Me.obs_browse_1.Text = "..."
        Me.obs_browse_1.UseVisualStyleBackColor = True
        '
        'save_obs
        '
        Me.save_obs.Location = New System.Drawing.Point(732, 977)
        Me.save_obs.Margin = New System.Windows.Forms.Padding(6)
        Me.save_obs.Name = "save_obs"
        Me.save_obs.Size = New System.Drawing.Size(146, 44)
        Me.save_obs.TabIndex = 68
        Me.save_obs.Text = "Save"
        Me.save_obs.UseVisualStyleBackColor = True
        Me.save_obs.Visible = False
        '
        'cal_settings_group
        '
        Me.cal_settings_group.Controls.Add(Me.restart_mechanism)
        Me.cal_settings_group.Controls.Add(Me.Label13)
        Me.cal_settings_group.Controls.Add(Me.number_of_runs)
        Me.cal_settings_group.Controls.Add(Me.pertubation_factor)
        Me.cal_settings_group.Controls.Add(Me.starting_pars)
        Me.cal_settings_group.Controls.Add(Me.timestep_combo)
        Me.cal_settings_group.Controls.Add(Me.warmup_years)
        Me.cal_settings_group.Controls.Add(Me.starting_year)
        Me.cal_settings_group.Controls.Add(Me.total_sim_years)
        Me.cal_settings_group.Controls.Add(Me.Label9)
        Me.cal_settings_group.Controls.Add(Me.Label10)
        Me.cal_settings_group.Controls.Add(Me.Label12)
        Me.cal_settings_group.Controls.Add(Me.Label11)
        Me.cal_settings_group.Controls.Add(Me.Label23)
        Me.cal_settings_group.Controls.Add(Me.Label22)
        Me.cal_settings_group.Controls.Add(Me.Label21)
        Me.cal_settings_group.Controls.Add(Me.Label15)
        Me.cal_settings_group.Controls.Add(Me.Label8)
        Me.cal_settings_group.Controls.Add(Me.cal_period_label)
        Me.cal_settings_group.Controls.Add(Me.squared_label)
        Me.cal_settings_group.Controls.Add(Me.mae_checkbox)
        Me.cal_settings_group.Controls.Add(Me.pbias_checkbox)
        Me.cal_settings_group.Controls.Add(Me.rmse_checkbox)
        Me.cal_settings_group.Controls.Add(Me.r2_checkbox)
        Me.cal_settings_group.Controls.Add(Me.nse_checkbox)
        Me.cal_settings_group.Controls.Add(Me.obj_fun_label)
        Me.cal_settings_group.Location = New System.Drawing.Point(1406, 1081)
        Me.cal_settings_group.Margin = New System.Windows.Forms.Padding(6)
        Me.cal_settings_group.Name = "cal_settings_group"
        Me.cal_settings_group.Padding = New System.Windows.Forms.Padding(6)
        Me.cal_settings_group.Size = New System.Drawing.Size(1168, 702)
        Me.cal_settings_group.TabIndex = 69
        Me.cal_settings_group.TabStop = False
        Me.cal_settings_group.Visible = False
        '
        'restart_mechanism
        '
        Me.restart_mechanism.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.restart_mechanism.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.restart_mechanism.FormattingEnabled = True
        Me.restart_mechanism.Items.AddRange(New Object() {"Continue Calibration", "Restart Calibration"})
        Me.restart_mechanism.Location = New System.Drawing.Point(598, 492)
        Me.restart_mechanism.Margin = New System.Windows.Forms.Padding(6)
        Me.restart_mechanism.Name = "restart_mechanism"
        Me.restart_mechanism.Size = New System.Drawing.Size(298, 35)
        Me.restart_mechanism.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label13.Location = New System.Drawing.Point(356, 498)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(205, 27)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Upon Interuption :"
        '
        'number_of_runs
        '
        Me.number_of_runs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.number_of_runs.Location = New System.Drawing.Point(598, 408)
        Me.number_of_runs.Margin = New System.Windows.Forms.Padding(2)
        Me.number_of_runs.Name = "number_of_runs"
        Me.number_of_runs.Size = New System.Drawing.Size(94, 38)
        Me.number_of_runs.TabIndex = 18
        Me.number_of_runs.Text = "100"
        Me.number_of_runs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pertubation_factor
        '
        Me.pertubation_factor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.pertubation_factor.Location = New System.Drawing.Point(598, 360)
        Me.pertubation_factor.Margin = New System.Windows.Forms.Padding(2)
        Me.pertubation_factor.Name = "pertubation_factor"
        Me.pertubation_factor.Size = New System.Drawing.Size(92, 38)
        Me.pertubation_factor.TabIndex = 17
        Me.pertubation_factor.Text = "0.20"
        Me.pertubation_factor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'starting_pars
        '
        Me.starting_pars.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.starting_pars.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.starting_pars.FormattingEnabled = True
        Me.starting_pars.Items.AddRange(New Object() {"Random Parameters", "Initial Parameters"})
        Me.starting_pars.Location = New System.Drawing.Point(598, 310)
        Me.starting_pars.Margin = New System.Windows.Forms.Padding(2)
        Me.starting_pars.Name = "starting_pars"
        Me.starting_pars.Size = New System.Drawing.Size(298, 35)
        Me.starting_pars.TabIndex = 16
        '
        'timestep_combo
        '
        Me.timestep_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.timestep_combo.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.timestep_combo.FormattingEnabled = True
        Me.timestep_combo.Items.AddRange(New Object() {"Daily", "Monthly", "Yearly"})
        Me.timestep_combo.Location = New System.Drawing.Point(598, 233)
        Me.timestep_combo.Margin = New System.Windows.Forms.Padding(2)
        Me.timestep_combo.Name = "timestep_combo"
        Me.timestep_combo.Size = New System.Drawing.Size(298, 35)
        Me.timestep_combo.TabIndex = 15
        '
        'warmup_years
        '
        Me.warmup_years.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.warmup_years.Location = New System.Drawing.Point(598, 179)
        Me.warmup_years.Margin = New System.Windows.Forms.Padding(6)
        Me.warmup_years.Name = "warmup_years"
        Me.warmup_years.Size = New System.Drawing.Size(92, 38)
        Me.warmup_years.TabIndex = 11
        Me.warmup_years.Text = "2"
        Me.warmup_years.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'starting_year
        '
        Me.starting_year.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.starting_year.Location = New System.Drawing.Point(598, 125)
        Me.starting_year.Margin = New System.Windows.Forms.Padding(6)
        Me.starting_year.Name = "starting_year"
        Me.starting_year.Size = New System.Drawing.Size(92, 38)
        Me.starting_year.TabIndex = 10
        Me.starting_year.Text = "1979"
        Me.starting_year.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'total_sim_years
        '
        Me.total_sim_years.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.total_sim_years.Location = New System.Drawing.Point(598, 75)
        Me.total_sim_years.Margin = New System.Windows.Forms.Padding(6)
        Me.total_sim_years.Name = "total_sim_years"
        Me.total_sim_years.Size = New System.Drawing.Size(92, 38)
        Me.total_sim_years.TabIndex = 9
        Me.total_sim_years.Text = "7"
        Me.total_sim_years.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label9.Location = New System.Drawing.Point(380, 79)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(188, 27)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Total Simulated :"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label10.Location = New System.Drawing.Point(444, 129)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 27)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Start Year :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label12.Location = New System.Drawing.Point(706, 183)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 27)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Years"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label11.Location = New System.Drawing.Point(706, 81)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 27)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Years"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label23.Location = New System.Drawing.Point(368, 408)
        Me.Label23.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(193, 27)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Number of Runs :"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label22.Location = New System.Drawing.Point(328, 362)
        Me.Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(226, 27)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "Perturbation Factor :"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label21.Location = New System.Drawing.Point(320, 312)
        Me.Label21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(230, 27)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Starting Parameters :"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label15.Location = New System.Drawing.Point(446, 231)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 27)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Time-step :"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.Label8.Location = New System.Drawing.Point(450, 179)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 27)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Warm Up :"
        '
        'cal_period_label
        '
        Me.cal_period_label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cal_period_label.AutoSize = True
        Me.cal_period_label.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.cal_period_label.ForeColor = System.Drawing.Color.Red
        Me.cal_period_label.Location = New System.Drawing.Point(504, 33)
        Me.cal_period_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.cal_period_label.Name = "cal_period_label"
        Me.cal_period_label.Size = New System.Drawing.Size(200, 27)
        Me.cal_period_label.TabIndex = 7
        Me.cal_period_label.Text = "Calibration Period"
        '
        'squared_label
        '
        Me.squared_label.AutoSize = True
        Me.squared_label.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.squared_label.Location = New System.Drawing.Point(96, 110)
        Me.squared_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.squared_label.Name = "squared_label"
        Me.squared_label.Size = New System.Drawing.Size(25, 27)
        Me.squared_label.TabIndex = 6
        Me.squared_label.Text = "2"
        '
        'mae_checkbox
        '
        Me.mae_checkbox.AutoSize = True
        Me.mae_checkbox.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.mae_checkbox.Location = New System.Drawing.Point(42, 250)
        Me.mae_checkbox.Margin = New System.Windows.Forms.Padding(6)
        Me.mae_checkbox.Name = "mae_checkbox"
        Me.mae_checkbox.Size = New System.Drawing.Size(95, 31)
        Me.mae_checkbox.TabIndex = 5
        Me.mae_checkbox.Text = "MAE"
        Me.mae_checkbox.UseVisualStyleBackColor = True
        '
        'pbias_checkbox
        '
        Me.pbias_checkbox.AutoSize = True
        Me.pbias_checkbox.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.pbias_checkbox.Location = New System.Drawing.Point(42, 206)
        Me.pbias_checkbox.Margin = New System.Windows.Forms.Padding(6)
        Me.pbias_checkbox.Name = "pbias_checkbox"
        Me.pbias_checkbox.Size = New System.Drawing.Size(110, 31)
        Me.pbias_checkbox.TabIndex = 4
        Me.pbias_checkbox.Text = "PBIAS"
        Me.pbias_checkbox.UseVisualStyleBackColor = True
        '
        'rmse_checkbox
        '
        Me.rmse_checkbox.AutoSize = True
        Me.rmse_checkbox.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.rmse_checkbox.Location = New System.Drawing.Point(42, 162)
        Me.rmse_checkbox.Margin = New System.Windows.Forms.Padding(6)
        Me.rmse_checkbox.Name = "rmse_checkbox"
        Me.rmse_checkbox.Size = New System.Drawing.Size(109, 31)
        Me.rmse_checkbox.TabIndex = 3
        Me.rmse_checkbox.Text = "RMSE"
        Me.rmse_checkbox.UseVisualStyleBackColor = True
        '
        'r2_checkbox
        '
        Me.r2_checkbox.AutoSize = True
        Me.r2_checkbox.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.r2_checkbox.Location = New System.Drawing.Point(42, 117)
        Me.r2_checkbox.Margin = New System.Windows.Forms.Padding(6)
        Me.r2_checkbox.Name = "r2_checkbox"
        Me.r2_checkbox.Size = New System.Drawing.Size(60, 31)
        Me.r2_checkbox.TabIndex = 2
        Me.r2_checkbox.Text = "R"
        Me.r2_checkbox.UseVisualStyleBackColor = True
        '
        'nse_checkbox
        '
        Me.nse_checkbox.AutoSize = True
        Me.nse_checkbox.Checked = True
        Me.nse_checkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.nse_checkbox.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.nse_checkbox.Location = New System.Drawing.Point(42, 73)
        Me.nse_checkbox.Margin = New System.Windows.Forms.Padding(6)
        Me.nse_checkbox.Name = "nse_checkbox"
        Me.nse_checkbox.Size = New System.Drawing.Size(90, 31)
        Me.nse_checkbox.TabIndex = 1
        Me.nse_checkbox.Text = "NSE"
        Me.nse_checkbox.UseVisualStyleBackColor = True
        '
        'obj_fun_label
        '
        Me.obj_fun_label.AutoSize = True
        Me.obj_fun_label.Font = New System.Drawing.Font("Georgia", 8.5!)
        Me.obj_fun_label.ForeColor = System.Drawing.Color.Red
        Me.obj_fun_label.Location = New System.Drawing.Point(22, 33)
        Me.obj_fun_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.obj_fun_label.Name = "obj_fun_label"
        Me.obj_fun_label.Size = New System.Drawing.Size(215, 27)
        Me.obj_fun_label.TabIndex = 0
        Me.obj_fun_label.Text = "Objective Functions"
        '
        'save_cal_settings
        '
        Me.save_cal_settings.Location = New System.Drawing.Point(400, 1038)
        Me.save_cal_settings.Margin = New System.Windows.Forms.Padding(6)
        Me.save_cal_settings.Name = "save_cal_settings"
        Me.save_cal_settings.Size = New System.Drawing.Size(146, 44)
        Me.save_cal_settings.TabIndex = 70
        Me.save_cal_settings.Text = "Save"
        Me.save_cal_settings.UseVisualStyleBackColor = True
        Me.save_cal_settings.Visible = False
        '
        'run_group
        '
        Me.run_group.Location = New System.Drawing.Point(2616, 1177)
        Me.run_group.Margin = New System.Windows.Forms.Padding(6)
        Me.run_group.Name = "run_group"
        Me.run_group.Padding = New System.Windows.Forms.Padding(6)
        Me.run_group.Size = New System.Drawing.Size(1162, 717)
        Me.run_group.TabIndex = 71
        Me.run_group.TabStop = False
        Me.run_group.Visible = False
        '
        'graphical_updates_chart
        '
        Me.graphical_updates_chart.BackColor = System.Drawing.SystemColors.Control
        Me.graphical_updates_chart.BorderlineColor = System.Drawing.SystemColors.Control
        Me.graphical_updates_chart.BorderSkin.PageColor = System.Drawing.SystemColors.Control
        ChartArea1.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.ScaleBreakStyle.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.Title = "Number of Runs"
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.DimGray
        ChartArea1.AxisY.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.DimGray
        ChartArea1.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.BackSecondaryColor = System.Drawing.SystemColors.Control
        ChartArea1.BorderColor = System.Drawing.Color.DimGray
        ChartArea1.Name = "ChartArea1"
        Me.graphical_updates_chart.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.graphical_updates_chart.Legends.Add(Legend1)
        Me.graphical_updates_chart.Location = New System.Drawing.Point(2496, 858)
        Me.graphical_updates_chart.Margin = New System.Windows.Forms.Padding(6)
        Me.graphical_updates_chart.Name = "graphical_updates_chart"
        Series13.BorderWidth = 2
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.IsVisibleInLegend = False
        Series13.LabelForeColor = System.Drawing.Color.Gray
        Series13.Legend = "Legend1"
        Series13.MarkerBorderWidth = 2
        Series13.Name = "R2"
        Me.graphical_updates_chart.Series.Add(Series13)
        Me.graphical_updates_chart.Size = New System.Drawing.Size(1196, 723)
        Me.graphical_updates_chart.TabIndex = 1
        Title1.Name = "Title1"
        Me.graphical_updates_chart.Titles.Add(Title1)
        '
        'write_files_button
        '
        Me.write_files_button.Location = New System.Drawing.Point(1094, 929)
        Me.write_files_button.Margin = New System.Windows.Forms.Padding(6)
        Me.write_files_button.Name = "write_files_button"
        Me.write_files_button.Size = New System.Drawing.Size(146, 44)
        Me.write_files_button.TabIndex = 72
        Me.write_files_button.Text = "Finish Setup"
        Me.write_files_button.UseVisualStyleBackColor = True
        Me.write_files_button.Visible = False
        '
        'slogan_p2
        '
        Me.slogan_p2.AutoSize = True
        Me.slogan_p2.BackColor = System.Drawing.SystemColors.Control
        Me.slogan_p2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slogan_p2.ForeColor = System.Drawing.Color.Blue
        Me.slogan_p2.Location = New System.Drawing.Point(1212, 227)
        Me.slogan_p2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.slogan_p2.Name = "slogan_p2"
        Me.slogan_p2.Size = New System.Drawing.Size(115, 41)
        Me.slogan_p2.TabIndex = 73
        Me.slogan_p2.Text = "SWAT+"
        '
        'status_message
        '
        Me.status_message.AutoSize = True
        Me.status_message.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.status_message.ForeColor = System.Drawing.Color.Red
        Me.status_message.Location = New System.Drawing.Point(486, 823)
        Me.status_message.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.status_message.Name = "status_message"
        Me.status_message.Size = New System.Drawing.Size(151, 27)
        Me.status_message.TabIndex = 75
        Me.status_message.Text = "status message"
        '
        'flash_status
        '
        Me.flash_status.AutoSize = True
        Me.flash_status.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.flash_status.ForeColor = System.Drawing.SystemColors.Highlight
        Me.flash_status.Location = New System.Drawing.Point(486, 850)
        Me.flash_status.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.flash_status.Name = "flash_status"
        Me.flash_status.Size = New System.Drawing.Size(56, 27)
        Me.flash_status.TabIndex = 76
        Me.flash_status.Text = "flash"
        '
        'flasher
        '
        Me.flasher.Interval = 500
        '
        'charter
        '
        Me.charter.Interval = 500
        '
        'close_button
        '
        Me.close_button.FlatAppearance.BorderSize = 0
        Me.close_button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.close_button.Location = New System.Drawing.Point(1600, 2)
        Me.close_button.Margin = New System.Windows.Forms.Padding(4)
        Me.close_button.Name = "close_button"
        Me.close_button.Size = New System.Drawing.Size(56, 44)
        Me.close_button.TabIndex = 77
        Me.close_button.Text = "x"
        Me.close_button.UseVisualStyleBackColor = True
        '
        'minimise_button
        '
        Me.minimise_button.FlatAppearance.BorderSize = 0
        Me.minimise_button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.minimise_button.Location = New System.Drawing.Point(1532, 2)
        Me.minimise_button.Margin = New System.Windows.Forms.Padding(4)
        Me.minimise_button.Name = "minimise_button"
        Me.minimise_button.Size = New System.Drawing.Size(56, 44)
        Me.minimise_button.TabIndex = 78
        Me.minimise_button.Text = "-"
        Me.minimise_button.UseVisualStyleBackColor = True
        '
        'project_section
        '
        Me.project_section.BackColor = System.Drawing.Color.LightGray
        Me.project_section.FlatAppearance.BorderSize = 0
        Me.project_section.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.project_section.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.project_section.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.project_section.Location = New System.Drawing.Point(28, 137)
        Me.project_section.Margin = New System.Windows.Forms.Padding(6)
        Me.project_section.Name = "project_section"
        Me.project_section.Size = New System.Drawing.Size(482, 69)
        Me.project_section.TabIndex = 84
        Me.project_section.Text = "          Project"
        Me.project_section.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.project_section.UseVisualStyleBackColor = False
        '
        'nav_pane
        '
        Me.nav_pane.BackColor = System.Drawing.Color.Pink
        Me.nav_pane.Controls.Add(Me.LinkLabel1)
        Me.nav_pane.Controls.Add(Me.button_strip)
        Me.nav_pane.Controls.Add(Me.settings_window)
        Me.nav_pane.Controls.Add(Me.plus_label)
        Me.nav_pane.Controls.Add(Me.version_label)
        Me.nav_pane.Controls.Add(Me.title_label)
        Me.nav_pane.Controls.Add(Me.observations_section)
        Me.nav_pane.Controls.Add(Me.param_section)
        Me.nav_pane.Controls.Add(Me.project_section)
        Me.nav_pane.Controls.Add(Me.settings_section)
        Me.nav_pane.Controls.Add(Me.run_section)
        Me.nav_pane.Location = New System.Drawing.Point(-34, -40)
        Me.nav_pane.Margin = New System.Windows.Forms.Padding(6)
        Me.nav_pane.Name = "nav_pane"
        Me.nav_pane.Size = New System.Drawing.Size(512, 927)
        Me.nav_pane.TabIndex = 0
        '
        'button_strip
        '
        Me.button_strip.Controls.Add(Me.Panel1)
        Me.button_strip.Controls.Add(Me.cal_pannel)
        Me.button_strip.Controls.Add(Me.project_panel)
        Me.button_strip.Controls.Add(Me.cal_set_pannel)
        Me.button_strip.Controls.Add(Me.observed_panel)
        Me.button_strip.Controls.Add(Me.edit_par_pannel)
        Me.button_strip.Location = New System.Drawing.Point(56, 112)
        Me.button_strip.Margin = New System.Windows.Forms.Padding(6)
        Me.button_strip.Name = "button_strip"
        Me.button_strip.Size = New System.Drawing.Size(64, 427)
        Me.button_strip.TabIndex = 88
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Pink
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(0, 738)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 56)
        Me.Panel1.TabIndex = 0
        '
        'cal_pannel
        '
        Me.cal_pannel.BackColor = System.Drawing.Color.Pink
        Me.cal_pannel.BackgroundImage = My.Resources.Resources.parameters_icon_red
        Me.cal_pannel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cal_pannel.Location = New System.Drawing.Point(0, 296)
        Me.cal_pannel.Margin = New System.Windows.Forms.Padding(6)
        Me.cal_pannel.Name = "cal_pannel"
        Me.cal_pannel.Size = New System.Drawing.Size(64, 44)
        Me.cal_pannel.TabIndex = 0
        '
        'project_panel
        '
        Me.project_panel.BackColor = System.Drawing.Color.Pink
        Me.project_panel.BackgroundImage = My.Resources.Resources.home_icon_red
        Me.project_panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.project_panel.Location = New System.Drawing.Point(0, 40)
        Me.project_panel.Margin = New System.Windows.Forms.Padding(6)
        Me.project_panel.Name = "project_panel"
        Me.project_panel.Size = New System.Drawing.Size(64, 44)
        Me.project_panel.TabIndex = 0
        '
        'cal_set_pannel
        '
        Me.cal_set_pannel.BackColor = System.Drawing.Color.Pink
        Me.cal_set_pannel.BackgroundImage = My.Resources.Resources.settings_icon_red
        Me.cal_set_pannel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cal_set_pannel.Location = New System.Drawing.Point(0, 231)
        Me.cal_set_pannel.Margin = New System.Windows.Forms.Padding(6)
        Me.cal_set_pannel.Name = "cal_set_pannel"
        Me.cal_set_pannel.Size = New System.Drawing.Size(64, 44)
        Me.cal_set_pannel.TabIndex = 0
        '
        'observed_panel
        '
        Me.observed_panel.BackColor = System.Drawing.Color.Plum
        Me.observed_panel.BackgroundImage = My.Resources.Resources.observations_icon_red
        Me.observed_panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.observed_panel.Location = New System.Drawing.Point(0, 167)
        Me.observed_panel.Margin = New System.Windows.Forms.Padding(6)
        Me.observed_panel.Name = "observed_panel"
        Me.observed_panel.Size = New System.Drawing.Size(64, 44)
        Me.observed_panel.TabIndex = 0
        '
        'edit_par_pannel
        '
        Me.edit_par_pannel.BackColor = System.Drawing.Color.Pink
        Me.edit_par_pannel.BackgroundImage = My.Resources.Resources.edit_icon_red
        Me.edit_par_pannel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.edit_par_pannel.Location = New System.Drawing.Point(0, 102)
        Me.edit_par_pannel.Margin = New System.Windows.Forms.Padding(6)
        Me.edit_par_pannel.Name = "edit_par_pannel"
        Me.edit_par_pannel.Size = New System.Drawing.Size(64, 44)
        Me.edit_par_pannel.TabIndex = 0
        '
        'settings_window
        '
        Me.settings_window.BackgroundImage = My.Resources.Resources.settings_icon_main_red
        Me.settings_window.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.settings_window.FlatAppearance.BorderSize = 0
        Me.settings_window.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.settings_window.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.settings_window.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.settings_window.Location = New System.Drawing.Point(52, 835)
        Me.settings_window.Margin = New System.Windows.Forms.Padding(4)
        Me.settings_window.Name = "settings_window"
        Me.settings_window.Size = New System.Drawing.Size(64, 63)
        Me.settings_window.TabIndex = 105
        Me.settings_window.Text = "          Settings"
        Me.settings_window.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.settings_window.UseVisualStyleBackColor = True
        '
        'plus_label
        '
        Me.plus_label.AutoSize = True
        Me.plus_label.BackColor = System.Drawing.Color.Pink
        Me.plus_label.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.plus_label.ForeColor = System.Drawing.Color.Red
        Me.plus_label.Location = New System.Drawing.Point(162, 48)
        Me.plus_label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.plus_label.Name = "plus_label"
        Me.plus_label.Size = New System.Drawing.Size(25, 25)
        Me.plus_label.TabIndex = 79
        Me.plus_label.Text = "+"
        '
        'version_label
        '
        Me.version_label.AutoSize = True
        Me.version_label.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.version_label.ForeColor = System.Drawing.Color.Red
        Me.version_label.Location = New System.Drawing.Point(180, 48)
        Me.version_label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.version_label.Name = "version_label"
        Me.version_label.Size = New System.Drawing.Size(86, 37)
        Me.version_label.TabIndex = 100
        Me.version_label.Text = ": v 0.8"
        '
        'title_label
        '
        Me.title_label.AutoSize = True
        Me.title_label.BackColor = System.Drawing.Color.Pink
        Me.title_label.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.title_label.ForeColor = System.Drawing.Color.Red
        Me.title_label.Location = New System.Drawing.Point(74, 48)
        Me.title_label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.title_label.Name = "title_label"
        Me.title_label.Size = New System.Drawing.Size(91, 41)
        Me.title_label.TabIndex = 80
        Me.title_label.Text = "IPEAT"
        '
        'side_accent
        '
        Me.side_accent.BackColor = System.Drawing.Color.Pink
        Me.side_accent.FlatAppearance.BorderSize = 0
        Me.side_accent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.side_accent.Location = New System.Drawing.Point(1670, -6)
        Me.side_accent.Margin = New System.Windows.Forms.Padding(6)
        Me.side_accent.Name = "side_accent"
        Me.side_accent.Size = New System.Drawing.Size(20, 915)
        Me.side_accent.TabIndex = 87
        Me.side_accent.UseVisualStyleBackColor = False
        '
        'recent_group_box
        '
        Me.recent_group_box.Controls.Add(Me.rr5)
        Me.recent_group_box.Controls.Add(Me.rr4)
        Me.recent_group_box.Controls.Add(Me.rr3)
        Me.recent_group_box.Controls.Add(Me.rr2)
        Me.recent_group_box.Controls.Add(Me.rr1)
        Me.recent_group_box.Controls.Add(Me.recent_bu_5)
        Me.recent_group_box.Controls.Add(Me.recent_bu_4)
        Me.recent_group_box.Controls.Add(Me.recent_bu_3)
        Me.recent_group_box.Controls.Add(Me.recent_bu_2)
        Me.recent_group_box.Controls.Add(Me.recent_bu_1)
        Me.recent_group_box.Location = New System.Drawing.Point(486, 535)
        Me.recent_group_box.Margin = New System.Windows.Forms.Padding(6)
        Me.recent_group_box.Name = "recent_group_box"
        Me.recent_group_box.Padding = New System.Windows.Forms.Padding(6)
        Me.recent_group_box.Size = New System.Drawing.Size(1170, 283)
        Me.recent_group_box.TabIndex = 88
        Me.recent_group_box.TabStop = False
        Me.recent_group_box.Text = "Recent Projects"
        '
        'rr5
        '
        Me.rr5.FlatAppearance.BorderSize = 0
        Me.rr5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rr5.Location = New System.Drawing.Point(1098, 233)
        Me.rr5.Margin = New System.Windows.Forms.Padding(4)
        Me.rr5.Name = "rr5"
        Me.rr5.Size = New System.Drawing.Size(44, 46)
        Me.rr5.TabIndex = 100
        Me.rr5.Text = "x"
        Me.rr5.UseVisualStyleBackColor = True
        Me.rr5.Visible = False
        '
        'rr4
        '
        Me.rr4.FlatAppearance.BorderSize = 0
        Me.rr4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rr4.Location = New System.Drawing.Point(1098, 185)
        Me.rr4.Margin = New System.Windows.Forms.Padding(4)
        Me.rr4.Name = "rr4"
        Me.rr4.Size = New System.Drawing.Size(44, 46)
        Me.rr4.TabIndex = 101
        Me.rr4.Text = "x"
        Me.rr4.UseVisualStyleBackColor = True
        Me.rr4.Visible = False
        '
        'rr3
        '
        Me.rr3.FlatAppearance.BorderSize = 0
        Me.rr3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rr3.Location = New System.Drawing.Point(1098, 138)
        Me.rr3.Margin = New System.Windows.Forms.Padding(4)
        Me.rr3.Name = "rr3"
        Me.rr3.Size = New System.Drawing.Size(44, 46)
        Me.rr3.TabIndex = 102
        Me.rr3.Text = "x"
        Me.rr3.UseVisualStyleBackColor = True
        Me.rr3.Visible = False
        '
        'rr2
        '
        Me.rr2.FlatAppearance.BorderSize = 0
        Me.rr2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rr2.Location = New System.Drawing.Point(1098, 90)
        Me.rr2.Margin = New System.Windows.Forms.Padding(4)
        Me.rr2.Name = "rr2"
        Me.rr2.Size = New System.Drawing.Size(44, 46)
        Me.rr2.TabIndex = 6
        Me.rr2.Text = "x"
        Me.rr2.UseVisualStyleBackColor = True
        Me.rr2.Visible = False
        '
        'rr1
        '
        Me.rr1.FlatAppearance.BorderSize = 0
        Me.rr1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rr1.Location = New System.Drawing.Point(1098, 44)
        Me.rr1.Margin = New System.Windows.Forms.Padding(4)
        Me.rr1.Name = "rr1"
        Me.rr1.Size = New System.Drawing.Size(44, 46)
        Me.rr1.TabIndex = 5
        Me.rr1.Text = "x"
        Me.rr1.UseVisualStyleBackColor = True
        Me.rr1.Visible = False
        '
        'recent_bu_5
        '
        Me.recent_bu_5.FlatAppearance.BorderSize = 0
        Me.recent_bu_5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.recent_bu_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recent_bu_5.ForeColor = System.Drawing.Color.Blue
        Me.recent_bu_5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_5.Location = New System.Drawing.Point(10, 233)
        Me.recent_bu_5.Margin = New System.Windows.Forms.Padding(4)
        Me.recent_bu_5.Name = "recent_bu_5"
        Me.recent_bu_5.Size = New System.Drawing.Size(1150, 46)
        Me.recent_bu_5.TabIndex = 4
        Me.recent_bu_5.Text = "Button6"
        Me.recent_bu_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_5.UseVisualStyleBackColor = True
        Me.recent_bu_5.Visible = False
        '
        'recent_bu_4
        '
        Me.recent_bu_4.FlatAppearance.BorderSize = 0
        Me.recent_bu_4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.recent_bu_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recent_bu_4.ForeColor = System.Drawing.Color.Blue
        Me.recent_bu_4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_4.Location = New System.Drawing.Point(10, 185)
        Me.recent_bu_4.Margin = New System.Windows.Forms.Padding(4)
        Me.recent_bu_4.Name = "recent_bu_4"
        Me.recent_bu_4.Size = New System.Drawing.Size(1150, 46)
        Me.recent_bu_4.TabIndex = 3
        Me.recent_bu_4.Text = "Button5"
        Me.recent_bu_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_4.UseVisualStyleBackColor = True
        Me.recent_bu_4.Visible = False
        '
        'recent_bu_3
        '
        Me.recent_bu_3.FlatAppearance.BorderSize = 0
        Me.recent_bu_3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.recent_bu_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recent_bu_3.ForeColor = System.Drawing.Color.Blue
        Me.recent_bu_3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_3.Location = New System.Drawing.Point(10, 138)
        Me.recent_bu_3.Margin = New System.Windows.Forms.Padding(4)
        Me.recent_bu_3.Name = "recent_bu_3"
        Me.recent_bu_3.Size = New System.Drawing.Size(1150, 46)
        Me.recent_bu_3.TabIndex = 2
        Me.recent_bu_3.Text = "Button4"
        Me.recent_bu_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_3.UseVisualStyleBackColor = True
        Me.recent_bu_3.Visible = False
        '
        'recent_bu_2
        '
        Me.recent_bu_2.FlatAppearance.BorderSize = 0
        Me.recent_bu_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.recent_bu_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recent_bu_2.ForeColor = System.Drawing.Color.Blue
        Me.recent_bu_2.Location = New System.Drawing.Point(10, 90)
        Me.recent_bu_2.Margin = New System.Windows.Forms.Padding(4)
        Me.recent_bu_2.Name = "recent_bu_2"
        Me.recent_bu_2.Size = New System.Drawing.Size(1150, 46)
        Me.recent_bu_2.TabIndex = 1
        Me.recent_bu_2.Text = "Button3"
        Me.recent_bu_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_2.UseVisualStyleBackColor = True
        Me.recent_bu_2.Visible = False
        '
        'recent_bu_1
        '
        Me.recent_bu_1.FlatAppearance.BorderSize = 0
        Me.recent_bu_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Pink
        Me.recent_bu_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recent_bu_1.ForeColor = System.Drawing.Color.Blue
        Me.recent_bu_1.Location = New System.Drawing.Point(10, 44)
        Me.recent_bu_1.Margin = New System.Windows.Forms.Padding(4)
        Me.recent_bu_1.Name = "recent_bu_1"
        Me.recent_bu_1.Size = New System.Drawing.Size(1150, 46)
        Me.recent_bu_1.TabIndex = 0
        Me.recent_bu_1.Text = "Button2"
        Me.recent_bu_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recent_bu_1.UseVisualStyleBackColor = True
        Me.recent_bu_1.Visible = False
        '
        'open_project_button
        '
        Me.open_project_button.BackColor = System.Drawing.SystemColors.ControlLight
        Me.open_project_button.FlatAppearance.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.open_project_button.Location = New System.Drawing.Point(678, 325)
        Me.open_project_button.Margin = New System.Windows.Forms.Padding(6)
        Me.open_project_button.Name = "open_project_button"
        Me.open_project_button.Size = New System.Drawing.Size(168, 44)
        Me.open_project_button.TabIndex = 0
        Me.open_project_button.Text = "Open Existing"
        Me.open_project_button.UseVisualStyleBackColor = False
        '
        'new_project_button
        '
        Me.new_project_button.Location = New System.Drawing.Point(494, 325)
        Me.new_project_button.Margin = New System.Windows.Forms.Padding(6)
        Me.new_project_button.Name = "new_project_button"
        Me.new_project_button.Size = New System.Drawing.Size(172, 44)
        Me.new_project_button.TabIndex = 89
        Me.new_project_button.Text = "New Project"
        Me.new_project_button.UseVisualStyleBackColor = True
        '
        'header_text
        '
        Me.header_text.AutoSize = True
        Me.header_text.BackColor = System.Drawing.SystemColors.Control
        Me.header_text.Font = New System.Drawing.Font("Segoe UI", 36.0!)
        Me.header_text.ForeColor = System.Drawing.Color.Blue
        Me.header_text.Location = New System.Drawing.Point(858, 117)
        Me.header_text.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.header_text.Name = "header_text"
        Me.header_text.Size = New System.Drawing.Size(289, 128)
        Me.header_text.TabIndex = 79
        Me.header_text.Text = "IPEAT"
        '
        'header_plus
        '
        Me.header_plus.AutoSize = True
        Me.header_plus.BackColor = System.Drawing.SystemColors.Control
        Me.header_plus.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.header_plus.ForeColor = System.Drawing.Color.Red
        Me.header_plus.Location = New System.Drawing.Point(1124, 113)
        Me.header_plus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.header_plus.Name = "header_plus"
        Me.header_plus.Size = New System.Drawing.Size(54, 59)
        Me.header_plus.TabIndex = 79
        Me.header_plus.Text = "+"
        '
        'slogan_p1
        '
        Me.slogan_p1.AutoSize = True
        Me.slogan_p1.BackColor = System.Drawing.SystemColors.Control
        Me.slogan_p1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.slogan_p1.Location = New System.Drawing.Point(688, 227)
        Me.slogan_p1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.slogan_p1.Name = "slogan_p1"
        Me.slogan_p1.Size = New System.Drawing.Size(519, 37)
        Me.slogan_p1.TabIndex = 90
        Me.slogan_p1.Text = "FORTRAN Based Auto-Calibration Tool for "
        '
        'heading_title
        '
        Me.heading_title.AutoSize = True
        Me.heading_title.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.heading_title.ForeColor = System.Drawing.Color.Blue
        Me.heading_title.Location = New System.Drawing.Point(494, 56)
        Me.heading_title.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.heading_title.Name = "heading_title"
        Me.heading_title.Size = New System.Drawing.Size(424, 37)
        Me.heading_title.TabIndex = 92
        Me.heading_title.Text = "Chose Parameters and  Set Ranges"
        '
        'txtinout_path
        '
        Me.txtinout_path.Location = New System.Drawing.Point(732, 402)
        Me.txtinout_path.Margin = New System.Windows.Forms.Padding(6)
        Me.txtinout_path.Name = "txtinout_path"
        Me.txtinout_path.Size = New System.Drawing.Size(504, 31)
        Me.txtinout_path.TabIndex = 93
        Me.txtinout_path.Visible = False
        '
        'prj_name
        '
        Me.prj_name.Location = New System.Drawing.Point(732, 462)
        Me.prj_name.Margin = New System.Windows.Forms.Padding(6)
        Me.prj_name.Name = "prj_name"
        Me.prj_name.Size = New System.Drawing.Size(504, 31)
        Me.prj_name.TabIndex = 94
        Me.prj_name.Visible = False
        '
        'browse_button
        '
        Me.browse_button.Location = New System.Drawing.Point(1256, 398)
        Me.browse_button.Margin = New System.Windows.Forms.Padding(6)
        Me.browse_button.Name = "browse_button"
        Me.browse_button.Size = New System.Drawing.Size(130, 44)
        Me.browse_button.TabIndex = 95
        Me.browse_button.Text = "Browse"
        Me.browse_button.UseVisualStyleBackColor = True
        Me.browse_button.Visible = False
        '
        'save_proj
        '
        Me.save_proj.Enabled = False
        Me.save_proj.Location = New System.Drawing.Point(1256, 462)
        Me.save_proj.Margin = New System.Windows.Forms.Padding(6)
        Me.save_proj.Name = "save_proj"
        Me.save_proj.Size = New System.Drawing.Size(130, 44)
        Me.save_proj.TabIndex = 96
        Me.save_proj.Text = "Save"
        Me.save_proj.UseVisualStyleBackColor = True
        '
        'open_prj_button
        '
        Me.open_prj_button.Location = New System.Drawing.Point(1402, 398)
        Me.open_prj_button.Margin = New System.Windows.Forms.Padding(4)
        Me.open_prj_button.Name = "open_prj_button"
        Me.open_prj_button.Size = New System.Drawing.Size(108, 44)
        Me.open_prj_button.TabIndex = 97
        Me.open_prj_button.Text = "Open"
        Me.open_prj_button.UseVisualStyleBackColor = True
        '
        'txt_label
        '
        Me.txt_label.AutoSize = True
        Me.txt_label.Location = New System.Drawing.Point(534, 406)
        Me.txt_label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txt_label.Name = "txt_label"
        Me.txt_label.Size = New System.Drawing.Size(191, 25)
        Me.txt_label.TabIndex = 98
        Me.txt_label.Text = "TxtInOut Directory:"
        Me.txt_label.Visible = False
        '
        'prj_name_label
        '
        Me.prj_name_label.AutoSize = True
        Me.prj_name_label.Location = New System.Drawing.Point(576, 465)
        Me.prj_name_label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.prj_name_label.Name = "prj_name_label"
        Me.prj_name_label.Size = New System.Drawing.Size(147, 25)
        Me.prj_name_label.TabIndex = 99
        Me.prj_name_label.Text = "Project Name:"
        Me.prj_name_label.Visible = False
        '
        'save_file_dialog
        '
        Me.save_file_dialog.AddExtension = False
        Me.save_file_dialog.DefaultExt = "ipr"
        '
        'project_name_label
        '
        Me.project_name_label.AutoSize = True
        Me.project_name_label.Location = New System.Drawing.Point(750, 433)
        Me.project_name_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.project_name_label.Name = "project_name_label"
        Me.project_name_label.Size = New System.Drawing.Size(153, 25)
        Me.project_name_label.TabIndex = 100
        Me.project_name_label.Text = "Project Name: "
        '
        'current_txt_in_out
        '
        Me.current_txt_in_out.AutoSize = True
        Me.current_txt_in_out.Location = New System.Drawing.Point(730, 473)
        Me.current_txt_in_out.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.current_txt_in_out.Name = "current_txt_in_out"
        Me.current_txt_in_out.Size = New System.Drawing.Size(169, 25)
        Me.current_txt_in_out.TabIndex = 101
        Me.current_txt_in_out.Text = "Model Directory:"
        '
        'project_file_name
        '
        Me.project_file_name.AutoSize = True
        Me.project_file_name.ForeColor = System.Drawing.Color.Red
        Me.project_file_name.Location = New System.Drawing.Point(908, 435)
        Me.project_file_name.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.project_file_name.Name = "project_file_name"
        Me.project_file_name.Size = New System.Drawing.Size(77, 25)
        Me.project_file_name.TabIndex = 102
        Me.project_file_name.Text = "Label2"
        '
        'txt_dir_label_start
        '
        Me.txt_dir_label_start.AutoSize = True
        Me.txt_dir_label_start.ForeColor = System.Drawing.Color.Red
        Me.txt_dir_label_start.Location = New System.Drawing.Point(908, 475)
        Me.txt_dir_label_start.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.txt_dir_label_start.Name = "txt_dir_label_start"
        Me.txt_dir_label_start.Size = New System.Drawing.Size(77, 25)
        Me.txt_dir_label_start.TabIndex = 103
        Me.txt_dir_label_start.Text = "Label2"
        '
        'set_new_dir
        '
        Me.set_new_dir.Location = New System.Drawing.Point(590, 464)
        Me.set_new_dir.Margin = New System.Windows.Forms.Padding(6)
        Me.set_new_dir.Name = "set_new_dir"
        Me.set_new_dir.Size = New System.Drawing.Size(130, 44)
        Me.set_new_dir.TabIndex = 107
        Me.set_new_dir.Text = "Change"
        Me.set_new_dir.UseVisualStyleBackColor = True
        Me.set_new_dir.Visible = False
        '
        'current_proj_heading_label
        '
        Me.current_proj_heading_label.AutoSize = True
        Me.current_proj_heading_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.current_proj_heading_label.Location = New System.Drawing.Point(702, 392)
        Me.current_proj_heading_label.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.current_proj_heading_label.Name = "current_proj_heading_label"
        Me.current_proj_heading_label.Size = New System.Drawing.Size(174, 29)
        Me.current_proj_heading_label.TabIndex = 104
        Me.current_proj_heading_label.Text = "Current Project"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(-6, 877)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1696, 2)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 91
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(-6, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1696, 2)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 91
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(129, 852)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(24, 25)
        Me.LinkLabel1.TabIndex = 106
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "?"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(3030, 1971)
        Me.Controls.Add(Me.par_ranges)
        Me.Controls.Add(Me.current_proj_heading_label)
        Me.Controls.Add(Me.project_name_label)
        Me.Controls.Add(Me.txt_dir_label_start)
        Me.Controls.Add(Me.set_new_dir)
        Me.Controls.Add(Me.current_txt_in_out)
        Me.Controls.Add(Me.slogan_p2)
        Me.Controls.Add(Me.project_file_name)
        Me.Controls.Add(Me.prj_name_label)
        Me.Controls.Add(Me.txt_label)
        Me.Controls.Add(Me.open_prj_button)
        Me.Controls.Add(Me.save_proj)
        Me.Controls.Add(Me.browse_button)
        Me.Controls.Add(Me.prj_name)
        Me.Controls.Add(Me.txtinout_path)
        Me.Controls.Add(Me.side_accent)
        Me.Controls.Add(Me.graphical_updates_chart)
        Me.Controls.Add(Me.heading_title)
        Me.Controls.Add(Me.nav_pane)
        Me.Controls.Add(Me.minimise_button)
        Me.Controls.Add(Me.close_button)
        Me.Controls.Add(Me.slogan_p1)
        Me.Controls.Add(Me.header_plus)
        Me.Controls.Add(Me.par_list)
        Me.Controls.Add(Me.header_text)
        Me.Controls.Add(Me.new_project_button)
        Me.Controls.Add(Me.open_project_button)
        Me.Controls.Add(Me.obs_group)
        Me.Controls.Add(Me.flash_status)
        Me.Controls.Add(Me.status_message)
        Me.Controls.Add(Me.run_group)
        Me.Controls.Add(Me.save_par)
        Me.Controls.Add(Me.cal_settings_group)
        Me.Controls.Add(Me.write_files_button)
        Me.Controls.Add(Me.save_cal_settings)
        Me.Controls.Add(Me.save_obs)
        Me.Controls.Add(Me.next_button)
        Me.Controls.Add(Me.recent_group_box)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.par_list.ResumeLayout(False)
        Me.par_list.PerformLayout()
        Me.par_ranges.ResumeLayout(False)
        Me.par_ranges.PerformLayout()
        Me.obs_group.ResumeLayout(False)
        Me.obs_group.PerformLayout()
        Me.cal_settings_group.ResumeLayout(False)
        Me.cal_settings_group.PerformLayout()
        CType(Me.graphical_updates_chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nav_pane.ResumeLayout(False)
        Me.nav_pane.PerformLayout()
        Me.button_strip.ResumeLayout(False)
        Me.recent_group_box.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents par_list As System.Windows.Forms.GroupBox
    Friend WithEvents param_section As System.Windows.Forms.Button
    Friend WithEvents observations_section As System.Windows.Forms.Button
    Friend WithEvents par_ranges As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents par2 As System.Windows.Forms.CheckBox
    Friend WithEvents par1 As System.Windows.Forms.CheckBox
    Friend WithEvents settings_section As System.Windows.Forms.Button
    Friend WithEvents par18 As System.Windows.Forms.CheckBox
    Friend WithEvents par17 As System.Windows.Forms.CheckBox
    Friend WithEvents par16 As System.Windows.Forms.CheckBox
    Friend WithEvents par15 As System.Windows.Forms.CheckBox
    Friend WithEvents par14 As System.Windows.Forms.CheckBox
    Friend WithEvents par13 As System.Windows.Forms.CheckBox
    Friend WithEvents par12 As System.Windows.Forms.CheckBox
    Friend WithEvents par11 As System.Windows.Forms.CheckBox
    Friend WithEvents par10 As System.Windows.Forms.CheckBox
    Friend WithEvents par9 As System.Windows.Forms.CheckBox
    Friend WithEvents par8 As System.Windows.Forms.CheckBox
    Friend WithEvents par7 As System.Windows.Forms.CheckBox
    Friend WithEvents par6 As System.Windows.Forms.CheckBox
    Friend WithEvents par5 As System.Windows.Forms.CheckBox
    Friend WithEvents par4 As System.Windows.Forms.CheckBox
    Friend WithEvents par3 As System.Windows.Forms.CheckBox
    Friend WithEvents label_par_2 As System.Windows.Forms.Label
    Friend WithEvents label_par_1 As System.Windows.Forms.Label
    Friend WithEvents max_1 As System.Windows.Forms.TextBox
    Friend WithEvents min_1 As System.Windows.Forms.TextBox
    Friend WithEvents max_2 As System.Windows.Forms.TextBox
    Friend WithEvents min_2 As System.Windows.Forms.TextBox
    Friend WithEvents label_par_4 As System.Windows.Forms.Label
    Friend WithEvents label_par_3 As System.Windows.Forms.Label
    Friend WithEvents max_label As System.Windows.Forms.Label
    Friend WithEvents min_label As System.Windows.Forms.Label
    Friend WithEvents max_4 As System.Windows.Forms.TextBox
    Friend WithEvents max_3 As System.Windows.Forms.TextBox
    Friend WithEvents min_4 As System.Windows.Forms.TextBox
    Friend WithEvents min_3 As System.Windows.Forms.TextBox
    Friend WithEvents chg_4 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_3 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_2 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_1 As System.Windows.Forms.ComboBox
    Friend WithEvents change_type_label As System.Windows.Forms.Label
    Friend WithEvents ticker As System.Windows.Forms.Timer
    Friend WithEvents max_13 As System.Windows.Forms.TextBox
    Friend WithEvents min_13 As System.Windows.Forms.TextBox
    Friend WithEvents min_6 As System.Windows.Forms.TextBox
    Friend WithEvents max_8 As System.Windows.Forms.TextBox
    Friend WithEvents min_9 As System.Windows.Forms.TextBox
    Friend WithEvents max_12 As System.Windows.Forms.TextBox
    Friend WithEvents max_10 As System.Windows.Forms.TextBox
    Friend WithEvents max_9 As System.Windows.Forms.TextBox
    Friend WithEvents min_5 As System.Windows.Forms.TextBox
    Friend WithEvents max_6 As System.Windows.Forms.TextBox
    Friend WithEvents min_8 As System.Windows.Forms.TextBox
    Friend WithEvents min_12 As System.Windows.Forms.TextBox
    Friend WithEvents min_10 As System.Windows.Forms.TextBox
    Friend WithEvents min_11 As System.Windows.Forms.TextBox
    Friend WithEvents max_11 As System.Windows.Forms.TextBox
    Friend WithEvents min_7 As System.Windows.Forms.TextBox
    Friend WithEvents max_7 As System.Windows.Forms.TextBox
    Friend WithEvents max_5 As System.Windows.Forms.TextBox
    Friend WithEvents label_par_13 As System.Windows.Forms.Label
    Friend WithEvents label_par_12 As System.Windows.Forms.Label
    Friend WithEvents label_par_11 As System.Windows.Forms.Label
    Friend WithEvents label_par_10 As System.Windows.Forms.Label
    Friend WithEvents label_par_9 As System.Windows.Forms.Label
    Friend WithEvents label_par_8 As System.Windows.Forms.Label
    Friend WithEvents label_par_7 As System.Windows.Forms.Label
    Friend WithEvents label_par_6 As System.Windows.Forms.Label
    Friend WithEvents label_par_5 As System.Windows.Forms.Label
    Friend WithEvents chg_13 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_12 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_11 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_10 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_9 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_8 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_6 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_7 As System.Windows.Forms.ComboBox
    Friend WithEvents chg_5 As System.Windows.Forms.ComboBox
    Friend WithEvents run_section As System.Windows.Forms.Button
    Friend WithEvents next_button As System.Windows.Forms.Button
    Friend WithEvents save_par As System.Windows.Forms.Button
    Friend WithEvents obs_group As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents object_type_1 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_file_1 As System.Windows.Forms.TextBox
    Friend WithEvents obs_browse_1 As System.Windows.Forms.Button
    Friend WithEvents observation_type_1 As System.Windows.Forms.ComboBox
    Friend WithEvents object_number_1 As System.Windows.Forms.TextBox
    Friend WithEvents object_type_8 As System.Windows.Forms.ComboBox
    Friend WithEvents object_type_7 As System.Windows.Forms.ComboBox
    Friend WithEvents object_type_6 As System.Windows.Forms.ComboBox
    Friend WithEvents object_type_5 As System.Windows.Forms.ComboBox
    Friend WithEvents object_type_4 As System.Windows.Forms.ComboBox
    Friend WithEvents object_type_3 As System.Windows.Forms.ComboBox
    Friend WithEvents object_type_2 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_2 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_5 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_4 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_3 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_9 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_8 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_7 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_type_6 As System.Windows.Forms.ComboBox
    Friend WithEvents object_type_9 As System.Windows.Forms.ComboBox
    Friend WithEvents observation_file_9 As System.Windows.Forms.TextBox
    Friend WithEvents observation_file_8 As System.Windows.Forms.TextBox
    Friend WithEvents observation_file_7 As System.Windows.Forms.TextBox
    Friend WithEvents observation_file_6 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_9 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_8 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_7 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_6 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_5 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_4 As System.Windows.Forms.TextBox
    Friend WithEvents observation_file_5 As System.Windows.Forms.TextBox
    Friend WithEvents observation_file_4 As System.Windows.Forms.TextBox
    Friend WithEvents observation_file_3 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_3 As System.Windows.Forms.TextBox
    Friend WithEvents observation_file_2 As System.Windows.Forms.TextBox
    Friend WithEvents object_number_2 As System.Windows.Forms.TextBox
    Friend WithEvents obs_browse_9 As System.Windows.Forms.Button
    Friend WithEvents obs_browse_8 As System.Windows.Forms.Button
    Friend WithEvents obs_browse_7 As System.Windows.Forms.Button
    Friend WithEvents obs_browse_6 As System.Windows.Forms.Button
    Friend WithEvents obs_browse_5 As System.Windows.Forms.Button
    Friend WithEvents obs_browse_4 As System.Windows.Forms.Button
    Friend WithEvents obs_browse_3 As System.Windows.Forms.Button
    Friend WithEvents obs_browse_2 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_1 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents obs_add_remove_9 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_4 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_5 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_6 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_7 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_8 As System.Windows.Forms.Button
    Friend WithEvents obs_add_remove_3 As System.Windows.Forms.Button
    Friend WithEvents save_obs As System.Windows.Forms.Button
    Friend WithEvents chose_file As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cal_settings_group As System.Windows.Forms.GroupBox
    Friend WithEvents obj_fun_label As System.Windows.Forms.Label
    Friend WithEvents squared_label As System.Windows.Forms.Label
    Friend WithEvents mae_checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents pbias_checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents rmse_checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents r2_checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents nse_checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents cal_period_label As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents total_sim_years As System.Windows.Forms.TextBox
    Friend WithEvents starting_year As System.Windows.Forms.TextBox
    Friend WithEvents warmup_years As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents save_cal_settings As System.Windows.Forms.Button
    Friend WithEvents run_group As System.Windows.Forms.GroupBox
    Friend WithEvents write_files_button As System.Windows.Forms.Button
    Friend WithEvents timestep_combo As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents slogan_p2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents starting_pars As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents pertubation_factor As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents number_of_runs As System.Windows.Forms.TextBox
    Friend WithEvents status_message As Label
    Friend WithEvents flash_status As Label
    Friend WithEvents flasher As Timer
    Friend WithEvents Label13 As Label
    Friend WithEvents restart_mechanism As ComboBox
    Friend WithEvents charter As Timer
    Friend WithEvents close_button As Button
    Friend WithEvents minimise_button As Button
    Friend WithEvents project_section As Button
    Friend WithEvents nav_pane As Panel
    Friend WithEvents side_accent As Button
    Friend WithEvents more_params As Button
    Friend WithEvents edit_par_pannel As Panel
    Friend WithEvents button_strip As Panel
    Friend WithEvents cal_pannel As Panel
    Friend WithEvents project_panel As Panel
    Friend WithEvents cal_set_pannel As Panel
    Friend WithEvents observed_panel As Panel
    Friend WithEvents recent_group_box As GroupBox
    Friend WithEvents open_project_button As Button
    Friend WithEvents new_project_button As Button
    Friend WithEvents header_text As Label
    Friend WithEvents header_plus As Label
    Friend WithEvents slogan_p1 As Label
    Friend WithEvents plus_label As Label
    Friend WithEvents title_label As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents heading_title As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents more_observation_lines As Button
    Friend WithEvents txtinout_path As TextBox
    Friend WithEvents prj_name As TextBox
    Friend WithEvents browse_button As Button
    Friend WithEvents save_proj As Button
    Friend WithEvents Folder_Selection As FolderBrowserDialog
    Friend WithEvents open_prj_button As Button
    Friend WithEvents txt_label As Label
    Friend WithEvents prj_name_label As Label
    Friend WithEvents recent_bu_2 As Button
    Friend WithEvents recent_bu_1 As Button
    Friend WithEvents recent_bu_5 As Button
    Friend WithEvents recent_bu_4 As Button
    Friend WithEvents recent_bu_3 As Button
    Friend WithEvents rr1 As Button
    Friend WithEvents rr2 As Button
    Friend WithEvents rr5 As Button
    Friend WithEvents rr4 As Button
    Friend WithEvents rr3 As Button
    Friend WithEvents version_label As Label
    Friend WithEvents save_file_dialog As SaveFileDialog
    Friend WithEvents project_name_label As Label
    Friend WithEvents current_txt_in_out As Label
    Friend WithEvents project_file_name As Label
    Friend WithEvents txt_dir_label_start As Label
    Friend WithEvents set_new_dir As Button
    Friend WithEvents current_proj_heading_label As Label
    Friend WithEvents recent_ticker As Timer
    Friend WithEvents settings_window As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Public WithEvents graphical_updates_chart As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
