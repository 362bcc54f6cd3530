''' <summary>
''' Lets the user pick tunable parameters from the shared main.all_parameters list by object type,
''' switch each one's activated flag and store its change type and min/max bounds, and list the
''' active ones in a grid. Choosing a type fills the name list, and selecting a name loads that
''' parameter's bounds and sets the toggle button. Adding, removing or clearing rebuilds the grid
''' and triggers main.save_par. Adding or removing also ticks the matching checkboxes on the main
''' window. current_activated must follow the selected parameter's activated flag, because it
''' decides whether the button adds or removes.
''' </summary>
Public Class more_parameters_form
    ''' <summary>
    ''' Replaced on every load_data_routine call, so it only ever holds the rows from the latest
    ''' rebuild.
    ''' </summary>
    Public dt As New DataTable
    Dim current_activated As Boolean = False
    Private Sub Par_type_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles par_type.SelectedIndexChanged
        ' Indexes 0 to 10 map to type codes. Any other index leaves obj_type empty, so no names
        ' are added.
        Dim obj_type As String = ""
        If par_type.SelectedIndex = 0 Then
            obj_type = "hru"
        ElseIf par_type.SelectedIndex = 1 Then
            obj_type = "sol"
        ElseIf par_type.SelectedIndex = 2 Then
            obj_type = "bsn"
        ElseIf par_type.SelectedIndex = 3 Then
            obj_type = "swq"
        ElseIf par_type.SelectedIndex = 4 Then
            obj_type = "rte"
        ElseIf par_type.SelectedIndex = 5 Then
            obj_type = "res"
        ElseIf par_type.SelectedIndex = 6 Then
            obj_type = "gw"
        ElseIf par_type.SelectedIndex = 7 Then
            obj_type = "hlt"
        ElseIf par_type.SelectedIndex = 8 Then
            obj_type = "cli"
        ElseIf par_type.SelectedIndex = 9 Then
            obj_type = "pst"
        ElseIf par_type.SelectedIndex = 10 Then
            obj_type = "plt"
        End If

        par_name_combobox.Items.Clear()
        For i = 0 To main.all_parameters.Count - 1
            If main.all_parameters(i).obj_type = obj_type Then
                par_name_combobox.Items.Add(main.all_parameters(i).name)
            End If
        Next
        ' This needs at least one matching name. Moving from the cleared index -1 to 0 raises the
        ' name handler, which refreshes the button, the label and the bounds.
        par_name_combobox.SelectedIndex = 0

    End Sub


    Private Sub Par_name_combobox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles par_name_combobox.SelectedIndexChanged

        ' Every parameter with the selected name is processed. If a name appears under two types,
        ' the last match sets the button and the text boxes.
        For i = 0 To main.all_parameters.Count - 1
            If main.all_parameters(i).name = par_name_combobox.SelectedItem Then

                If main.all_parameters(i).activated = True Then
                    current_activated = True
                    add_param.Text = "Remove Parameter"

                Else
                    current_activated = False
                    add_param.Text = "Add Parameter"

                End If

                ' With abs_min 0 and abs_max 1, the label ends "| min: 0, max: 1".
                par_name_and_values.Text = "Absolute values for " & par_name_combobox.SelectedItem & " | min: " & _
                main.all_parameters(i).abs_min.ToString & ", max: " & main.all_parameters(i).abs_max.ToString()

                enter_max.Text = main.all_parameters(i).max
                enter_min.Text = main.all_parameters(i).min
            End If
        Next
        ' Saves through the main window's button on every selection change, including the first
        ' one raised by Load.
        main.save_par.PerformClick()

    End Sub

    Private Sub Add_param_Click(sender As System.Object, e As System.EventArgs) Handles add_param.Click

        ' Removing only clears the flag, so the stored min, max and change type stay for the next
        ' Add. Adding overwrites all three from the inputs.
        If current_activated = True Then
            For i = 0 To main.all_parameters.Count - 1
                If main.all_parameters(i).name = par_name_combobox.SelectedItem Then
                    main.all_parameters(i).activated = False
                    current_activated = False
                    add_param.Text = "Add Parameter"

                End If
            Next
        Else

            For i = 0 To main.all_parameters.Count - 1
                If main.all_parameters(i).name = par_name_combobox.SelectedItem Then
                    main.all_parameters(i).activated = True
                    ' Index 0 is stored as Percent and 1 as Absolute, the order
                    ' get_change_type_name decodes.
                    main.all_parameters(i).change_type = change_type_combo.SelectedIndex
                    ' Val reads the leading number and ignores the rest. For example, "0.5abc"
                    ' gives 0.5, and non-numeric text gives 0.
                    main.all_parameters(i).min = Val(enter_min.Text)
                    main.all_parameters(i).max = Val(enter_max.Text)
                    current_activated = True
                    add_param.Text = "Remove Parameter"
                End If
            Next
        End If
        ' Rebuilds the grid before the main window is synced, so both reflect the flag just
        ' changed.
        Call load_data_routine()

        ' activate_deactivate stays False while the main window's checkboxes are cleared and
        ' rechecked. It must be True again before the save below.
        main.activate_deactivate = False
        main.uncheck_all_pars()
        For i = 0 To main.all_parameters.Count - 1
            If main.all_parameters(i).activated = True Then


                ' Only these eleven names have a checkbox on the main window. Other activated
                ' parameters tick none here.
                If main.all_parameters(i).name = "cn2" Then
                    main.par1.Checked = True
                End If
                If main.all_parameters(i).name = "esco" Then
                    main.par2.Checked = True
                End If
                If main.all_parameters(i).name = "epco" Then
                    main.par3.Checked = True
                End If
                If main.all_parameters(i).name = "percop" Then
                    main.par4.Checked = True
                End If
                If main.all_parameters(i).name = "dep_imp" Then
                    main.par5.Checked = True
                End If
                If main.all_parameters(i).name = "usle_k" Then
                    main.par6.Checked = True
                End If
                If main.all_parameters(i).name = "k_res" Then
                    main.par7.Checked = True
                End If
                If main.all_parameters(i).name = "alpha" Then
                    main.par8.Checked = True
                End If
                If main.all_parameters(i).name = "revap_min" Then
                    main.par9.Checked = True
                End If
                If main.all_parameters(i).name = "surlag" Then
                    main.par10.Checked = True
                End If
                If main.all_parameters(i).name = "lat_len" Then
                    main.par11.Checked = True
                End If

            End If
        Next
        ' Refresh and GUI update run before the flag is restored and the save is clicked, as the
        ' existing note requires.
        main.refresh_active(main.all_parameters, False)
        main.update_GUI_pars()
        main.activate_deactivate = True
        main.save_par.PerformClick()


    End Sub

    Private Sub More_parameters_form_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Dim newpoint As New System.Drawing.Point
        ' Places the form 200 px left of the screen centre and 328.5 px above it. On a 1920x1080
        ' screen, X = 760 and Y = 211.5, which is stored as 212 when converted to the Integer
        ' coordinate.
        newpoint.X = (My.Computer.Screen.Bounds.Size.Width / 2) - 200
        newpoint.Y = (My.Computer.Screen.Bounds.Size.Height / 2) - 228.5 - 100
        Me.Location = newpoint

        ' Raises the type handler, which fills the names for type "hru" and selects the first one.
        ' Index 0 of the change type means Percent.
        par_type.SelectedIndex = 0
        change_type_combo.SelectedIndex = 0
        Call load_data_routine()
    End Sub


    ''' <summary>
    ''' Rebuilds the table from scratch and keeps only activated parameters. The columns are added
    ''' without a type, so min and max appear as text.
    ''' </summary>
    Sub load_data_routine()

        dt = New DataTable
        dt.Columns.Add("Parameter")
        dt.Columns.Add("Change Type")
        dt.Columns.Add("Min")
        dt.Columns.Add("Max")

        For table_i = 0 To main.all_parameters.Count - 1
            If main.all_parameters(table_i).activated = True Then
                Dim new_row As DataRow = dt.NewRow()

                new_row("Parameter") = main.all_parameters(table_i).name
                new_row("Change Type") = get_change_type_name(main.all_parameters(table_i))
                new_row("Min") = main.all_parameters(table_i).min
                new_row("Max") = main.all_parameters(table_i).max

                dt.Rows.Add(new_row)
            End If

        Next

        parameter_table.DataSource = dt

        parameter_table.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

    End Sub

    ''' <summary>
    ''' param is untyped, so change_type is late-bound. Values other than 0 or 1 give an empty
    ''' string.
    ''' </summary>
    Private Function get_change_type_name(ByVal param) As Object
        Dim result As String = ""
        If param.change_type = 0 Then
            result = "Percent"
        ElseIf param.change_type = 1 Then
            result = "Absolute"
        End If
        Return result
    End Function

    ''' <summary>
    ''' Left empty. The change type is read only when Add runs.
    ''' </summary>
    Private Sub Change_type_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles change_type_combo.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Deactivates every parameter but leaves the main window's checkboxes to refresh_active, which
    ''' runs last with True after the save and the grid rebuild.
    ''' </summary>
    Private Sub Clear_parameters_Click(sender As System.Object, e As System.EventArgs) Handles clear_parameters.Click
        For i = 0 To main.all_parameters.Count - 1

            main.all_parameters(i).activated = False

        Next
        ' The selected parameter is no longer active, so the button adds it again.
        current_activated = False
        add_param.Text = "Add Parameter"
        main.save_par.PerformClick()
        load_data_routine()
        main.refresh_active(main.all_parameters, True)

    End Sub

End Class
