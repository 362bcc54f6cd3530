Imports System.Reflection

''' <summary>
''' Each test runs its whole body through OnUI, so forms are made and clicked on the shared UI
''' thread, and an exception thrown inside the body is rethrown to the test runner.
''' </summary>
Public Class ParameterTests
    <Fact>
    Public Sub Ticking_a_parameter_lists_its_range_and_save_stores_it_in_the_project()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim ipj As String = NewProjectFile()
                 OpenProject(form, ipj)
                 ' Ticks fill the first free rows in tick order: par1 (cn2) lands in row 1 and
                 ' par2 (esco) in row 2, each showing its default change type and range.
                 form.param_section.PerformClick()
                 form.par1.Checked = True
                 form.par2.Checked = True
                 Assert.Equal({"cn2", "Percent", "-20", "20"}, {form.label_par_1.Text, form.chg_1.Text, form.min_1.Text, form.max_1.Text})
                 Assert.Equal({"esco", "Absolute", "0.01", "0.95"}, {form.label_par_2.Text, form.chg_2.Text, form.min_2.Text, form.max_2.Text})

                 ' Values typed here stay in the boxes until save_par copies them into the
                 ' parameter and writes the project file; change-type index 0 is stored as 0.0 and
                 ' saved as chgtyp "0".
                 form.chg_2.SelectedIndex = 0
                 form.min_2.Text = "0.1"
                 form.max_2.Text = "0.5"
                 form.save_par.PerformClick()
                 Dim esco As main.parameter = Parameter(form, "esco")
                 Assert.Equal({0.0, 0.1, 0.5}, {esco.change_type, esco.min, esco.max})
                 ' Reads the file back from disk, so this checks what was written and not the
                 ' in-memory parameter; Single also fails if esco was saved twice.
                 Dim saved As XElement = XDocument.Load(ipj).Descendants("parameter").Single(Function(p) p.Attribute("name").Value = "esco")
                 Assert.Equal({"0", "0.1", "0.5"}, {saved.Element("chgtyp").Value, saved.Element("min").Value, saved.Element("max").Value})

                 ' Unticking cn2 deactivates it and the rows close up: esco moves from row 2 to
                 ' row 1, and row 2 is left blank.
                 form.par1.Checked = False
                 Assert.False(Parameter(form, "cn2").activated)
                 Assert.Equal({"esco", ""}, {form.label_par_1.Text, form.label_par_2.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub More_parameters_dialog_adds_removes_and_clears_parameters()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 OpenProject(form, NewProjectFile())
                 form.param_section.PerformClick()
                 form.more_params.PerformClick()
                 Pump()
                 Dim dialog As more_parameters_form = My.MyProject.Forms.more_parameters_form
                 Assert.True(dialog.Visible)

                 ' par_type index 1 lists anion_excl, crk, z, bd and awc first; picking z shows
                 ' its absolute limits of 0 to 3500.
                 dialog.par_type.SelectedIndex = 1
                 Assert.Equal({"anion_excl", "crk", "z", "bd", "awc"}, dialog.par_name_combobox.Items.Cast(Of String)().Take(5))
                 dialog.par_name_combobox.SelectedItem = "z"
                 Assert.Equal("Absolute values for z | min: 0, max: 3500", dialog.par_name_and_values.Text)
                 ' Index 1 becomes change_type 1.0 and shows as "Absolute" in the table; z is the
                 ' only active parameter, so it also takes row 1 on the main form.
                 dialog.change_type_combo.SelectedIndex = 1
                 dialog.enter_min.Text = "10"
                 dialog.enter_max.Text = "200"
                 dialog.add_param.PerformClick()
                 Dim z As main.parameter = Parameter(form, "z")
                 Assert.Equal({1.0, 10.0, 200.0}, {z.change_type, z.min, z.max})
                 Assert.True(z.activated)
                 Assert.Equal({"z", "Absolute", "10", "200"}, dialog.dt.Rows(0).ItemArray.Select(Function(v) v.ToString()))
                 Assert.Equal("z", form.label_par_1.Text)

                 ' surlag is the parameter behind par10, so adding it from the dialog ticks that
                 ' box on the main form.
                 dialog.par_type.SelectedIndex = 2
                 dialog.par_name_combobox.SelectedItem = "surlag"
                 dialog.add_param.PerformClick()
                 Assert.True(form.par10.Checked)
                 Assert.Equal(2, dialog.dt.Rows.Count)

                 ' Picking a name that is already added turns the button into "Remove Parameter";
                 ' pressing it deactivates z, and surlag moves up to row 1.
                 dialog.par_type.SelectedIndex = 1
                 dialog.par_name_combobox.SelectedItem = "z"
                 Assert.Equal("Remove Parameter", dialog.add_param.Text)
                 dialog.add_param.PerformClick()
                 Assert.False(z.activated)
                 Assert.Equal("surlag", form.label_par_1.Text)

                 dialog.clear_parameters.PerformClick()
                 Assert.Empty(form.all_parameters.Cast(Of main.parameter)().Where(Function(p) p.activated))
                 Assert.Equal(0, dialog.dt.Rows.Count)
                 Assert.False(form.par10.Checked)
             End Sub)
    End Sub

    <Fact>
    Public Sub Range_boxes_refuse_letters_and_take_signed_decimals()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 ' Calls the protected OnKeyPress so the box's KeyPress handlers run without a
                 ' real keystroke; a key counts as taken when no handler set Handled.
                 Dim takes = Function(box As TextBox, key As Char) As Boolean
                                 Dim press As New KeyPressEventArgs(key)
                                 GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {press})
                                 Return Not press.Handled
                             End Function
                 ' Covers the first row and rows 12 and 13: a letter is refused, while '-', '2',
                 ' '.' and '5' are each taken.
                 For Each box In {form.min_1, form.max_1, form.min_12, form.max_13}
                     Assert.False(takes(box, "a"c))
                     Assert.True("-2.5".All(Function(key) takes(box, key)))
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub Rows_fill_in_list_order_up_to_thirteen()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 ' Fourteen parameters, one more than the thirteen rows: the first thirteen in
                 ' list order fill the rows, and the extra one only brings up the status hint.
                 Dim active = form.all_parameters.Cast(Of main.parameter)().Take(14).ToList()
                 active.ForEach(Sub(p) p.activated = True)
                 form.refresh_active(form.all_parameters, True)
                 Dim labels = {form.label_par_1, form.label_par_2, form.label_par_3, form.label_par_4, form.label_par_5, form.label_par_6, form.label_par_7,
                               form.label_par_8, form.label_par_9, form.label_par_10, form.label_par_11, form.label_par_12, form.label_par_13}
                 Assert.Equal(active.Take(13).Select(Function(p) p.name), labels.Select(Function(l) l.Text))
                 Assert.Equal("Click 'More Parameters' to list all selected parameters", form.status_message.Text)
                 Assert.True(form.par1.Checked)
             End Sub)
    End Sub

    <Fact>
    Public Sub Ranges_reach_the_parameter_only_on_save_and_a_blank_box_saves_zero()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 OpenProject(form, NewProjectFile())
                 form.param_section.PerformClick()
                 form.par1.Checked = True
                 ' Typed text is not stored: ticking par2 redraws the rows, so min_1 goes back to
                 ' cn2's stored -20.
                 form.min_1.Text = "5"
                 form.par2.Checked = True
                 Assert.Equal(-20.0, Parameter(form, "cn2").min)
                 Assert.Equal("-20", form.min_1.Text)

                 ' On save, both the blank box and "abc" end up as 0.0, so unparsable text becomes
                 ' zero instead of an error.
                 form.min_1.Text = ""
                 form.max_1.Text = "abc"
                 form.save_par.PerformClick()
                 Assert.Equal({0.0, 0.0}, {Parameter(form, "cn2").min, Parameter(form, "cn2").max})
             End Sub)
    End Sub
End Class
