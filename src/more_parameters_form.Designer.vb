<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class more_parameters_form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(more_parameters_form))
        Me.par_type = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.parameter_table = New System.Windows.Forms.DataGridView()
        Me.par_name_combobox = New System.Windows.Forms.ComboBox()
        Me.more_par_name = New System.Windows.Forms.Label()
        Me.par_name_and_values = New System.Windows.Forms.Label()
        Me.add_param = New System.Windows.Forms.Button()
        Me.change_type_combo = New System.Windows.Forms.ComboBox()
        Me.enter_max = New System.Windows.Forms.TextBox()
        Me.enter_min = New System.Windows.Forms.TextBox()
        Me.ch_typ = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.clear_parameters = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.parameter_table, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'par_type
        '
        Me.par_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.par_type.FormattingEnabled = True
        Me.par_type.Items.AddRange(New Object() {"HRU", "SOL", "BSN", "SWQ", "RTE", "RES", "GW", "HLT", "CLI", "PST", "PLT"})
        Me.par_type.Location = New System.Drawing.Point(98, 10)
        Me.par_type.Name = "par_type"
        Me.par_type.Size = New System.Drawing.Size(121, 21)
        Me.par_type.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Parameter Group:"
        '
        'parameter_table
        '
        Me.parameter_table.AllowUserToAddRows = False
        Me.parameter_table.AllowUserToDeleteRows = False
        Me.parameter_table.AllowUserToResizeColumns = False
        Me.parameter_table.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.parameter_table.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.parameter_table.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.parameter_table.BackgroundColor = System.Drawing.SystemColors.Control
        Me.parameter_table.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.parameter_table.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.parameter_table.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.parameter_table.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.parameter_table.DefaultCellStyle = DataGridViewCellStyle3
        Me.parameter_table.Location = New System.Drawing.Point(2, 104)
        Me.parameter_table.MultiSelect = False
        Me.parameter_table.Name = "parameter_table"
        Me.parameter_table.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.parameter_table.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.parameter_table.RowHeadersVisible = False
        Me.parameter_table.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.parameter_table.RowTemplate.Height = 21
        Me.parameter_table.RowTemplate.ReadOnly = True
        Me.parameter_table.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.parameter_table.ShowEditingIcon = False
        Me.parameter_table.Size = New System.Drawing.Size(400, 422)
        Me.parameter_table.TabIndex = 2
        '
        'par_name_combobox
        '
        Me.par_name_combobox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.par_name_combobox.FormattingEnabled = True
        Me.par_name_combobox.Location = New System.Drawing.Point(280, 10)
        Me.par_name_combobox.Name = "par_name_combobox"
        Me.par_name_combobox.Size = New System.Drawing.Size(121, 21)
        Me.par_name_combobox.TabIndex = 3
        '
        'more_par_name
        '
        Me.more_par_name.AutoSize = True
        Me.more_par_name.Location = New System.Drawing.Point(239, 13)
        Me.more_par_name.Name = "more_par_name"
        Me.more_par_name.Size = New System.Drawing.Size(38, 13)
        Me.more_par_name.TabIndex = 4
        Me.more_par_name.Text = "Name:"
        '
        'par_name_and_values
        '
        Me.par_name_and_values.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.par_name_and_values.AutoSize = True
        Me.par_name_and_values.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.par_name_and_values.Location = New System.Drawing.Point(5, 535)
        Me.par_name_and_values.Name = "par_name_and_values"
        Me.par_name_and_values.Size = New System.Drawing.Size(39, 13)
        Me.par_name_and_values.TabIndex = 6
        Me.par_name_and_values.Text = "Label3"
        '
        'add_param
        '
        Me.add_param.Location = New System.Drawing.Point(291, 74)
        Me.add_param.Name = "add_param"
        Me.add_param.Size = New System.Drawing.Size(110, 23)
        Me.add_param.TabIndex = 7
        Me.add_param.Text = "Add Parameter"
        Me.add_param.UseVisualStyleBackColor = True
        '
        'change_type_combo
        '
        Me.change_type_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.change_type_combo.FormattingEnabled = True
        Me.change_type_combo.Items.AddRange(New Object() {"Percent", "Absolute"})
        Me.change_type_combo.Location = New System.Drawing.Point(7, 77)
        Me.change_type_combo.Name = "change_type_combo"
        Me.change_type_combo.Size = New System.Drawing.Size(121, 21)
        Me.change_type_combo.TabIndex = 8
        '
        'enter_max
        '
        Me.enter_max.Location = New System.Drawing.Point(233, 77)
        Me.enter_max.Name = "enter_max"
        Me.enter_max.Size = New System.Drawing.Size(52, 20)
        Me.enter_max.TabIndex = 9
        Me.enter_max.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'enter_min
        '
        Me.enter_min.Location = New System.Drawing.Point(147, 77)
        Me.enter_min.Name = "enter_min"
        Me.enter_min.Size = New System.Drawing.Size(55, 20)
        Me.enter_min.TabIndex = 10
        Me.enter_min.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ch_typ
        '
        Me.ch_typ.AutoSize = True
        Me.ch_typ.Location = New System.Drawing.Point(57, 61)
        Me.ch_typ.Name = "ch_typ"
        Me.ch_typ.Size = New System.Drawing.Size(71, 13)
        Me.ch_typ.TabIndex = 11
        Me.ch_typ.Text = "Change Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(154, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Minimum"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(230, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Maximum"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(210, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "to"
        '
        'clear_parameters
        '
        Me.clear_parameters.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clear_parameters.Location = New System.Drawing.Point(301, 0)
        Me.clear_parameters.Name = "clear_parameters"
        Me.clear_parameters.Size = New System.Drawing.Size(113, 23)
        Me.clear_parameters.TabIndex = 13
        Me.clear_parameters.Text = "Clear All Parameters"
        Me.clear_parameters.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel1.Controls.Add(Me.clear_parameters)
        Me.Panel1.Location = New System.Drawing.Point(-8, 531)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(438, 31)
        Me.Panel1.TabIndex = 14
        '
        'more_parameters_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 553)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ch_typ)
        Me.Controls.Add(Me.enter_min)
        Me.Controls.Add(Me.enter_max)
        Me.Controls.Add(Me.change_type_combo)
        Me.Controls.Add(Me.add_param)
        Me.Controls.Add(Me.par_name_and_values)
        Me.Controls.Add(Me.more_par_name)
        Me.Controls.Add(Me.par_name_combobox)
        Me.Controls.Add(Me.parameter_table)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.par_type)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(421, 1080)
        Me.MinimumSize = New System.Drawing.Size(421, 300)
        Me.Name = "more_parameters_form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "SWAT+ Parameter Selection"
        Me.TopMost = True
        CType(Me.parameter_table, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents par_type As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents parameter_table As System.Windows.Forms.DataGridView
    Friend WithEvents par_name_combobox As System.Windows.Forms.ComboBox
    Friend WithEvents more_par_name As System.Windows.Forms.Label
    Friend WithEvents par_name_and_values As System.Windows.Forms.Label
    Friend WithEvents add_param As System.Windows.Forms.Button
    Friend WithEvents change_type_combo As System.Windows.Forms.ComboBox
    Friend WithEvents enter_max As System.Windows.Forms.TextBox
    Friend WithEvents enter_min As System.Windows.Forms.TextBox
    Friend WithEvents ch_typ As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents clear_parameters As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
