''' <summary>
''' Opens the main form with the stored theme set to blue, then checks that it starts on the project
''' page, colours the section tabs from that theme and shows the version.
''' </summary>
Public Class ProgramTests
    <Fact>
    Public Sub Main_form_opens_on_the_project_page_in_the_stored_theme()
        OnUI(Sub()
                 Dim form As main = OpenMain("blue")
                 Assert.True(form.Visible)
                 Assert.True(form.prj_section_active)
                 Assert.True(form.new_project_button.Visible)
                 Assert.Equal(Color.MidnightBlue, form.project_section.BackColor)
                 Assert.Equal(Color.LightSteelBlue, form.param_section.BackColor)
                 Assert.Equal("v0.8.8", form.version_label.Text)
             End Sub)
    End Sub
End Class
