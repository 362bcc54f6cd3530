Imports System.Reflection

''' <summary>
''' Drives the main window through its controls inside OnUI. The theme test checks the colours on
''' the open form, the saved theme setting, and a newly built main form. The navigation test records
''' each heading with the next-button caption, then uses the section buttons, the link and the
''' window buttons.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub Theme_dialog_recolours_the_window_and_is_kept_for_the_next_start()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 form.settings_window.PerformClick()
                 Dim dialog As settings = My.MyProject.Forms.settings
                 dialog.black_theme.Checked = True
                 dialog.Button2.PerformClick()
                 ' The black theme is expected to give the project section Crimson.
                 Assert.Equal(Color.Crimson, form.project_section.BackColor)
                 ' The dialog is fetched again from the default instance and shown before the
                 ' second theme change.
                 dialog = My.MyProject.Forms.settings
                 dialog.Show()
                 dialog.blue_theme.Checked = True
                 ' Checking blue_theme must leave red_theme unchecked.
                 Assert.False(dialog.red_theme.Checked)
                 dialog.Button1.PerformClick()
                 Assert.Equal({Color.MidnightBlue, Color.LightSteelBlue, Color.LightSteelBlue}, {form.project_section.BackColor, form.param_section.BackColor, form.nav_pane.BackColor})
                 Assert.Equal("blue", My.Settings.theme)
                 My.MyProject.Forms.main = Nothing
                 form = My.MyProject.Forms.main
                 form.Show()
                 Assert.Equal(Color.MidnightBlue, form.project_section.BackColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub Next_walks_the_sections_and_the_window_buttons_work()
        OnUI(Sub()
                 Dim form As main = OpenMain()
                 Dim pages As New List(Of String)
                 ' There are four clicks, and on the last page the caption becomes Run.
                 For i As Integer = 1 To 4
                     form.next_button.PerformClick()
                     pages.Add(form.heading_title.Text & "/" & form.next_button.Text)
                 Next
                 Assert.Equal({"Chose Parameters and  Set Ranges/Next", "Import Observation Data/Next", "Specify Callibration Settings/Next", "Run and Monitor Calibration Progress/Run"}, pages)
                 Assert.True(form.run_section_active And form.write_files_button.Visible)
                 form.param_section.PerformClick()
                 Assert.True(form.par_list.Visible And Not form.run_group.Visible)
                 form.project_section.PerformClick()
                 Assert.True(form.new_project_button.Visible)

                 Using log = Answer()
                     ' OnLinkClicked is not public, so it is invoked by reflection with the first
                     ' link, which raises LinkClicked.
                     GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.LinkLabel1, {New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0))})
                     ' Exactly one entry must be seen.
                     Assert.StartsWith("IPEAT+ Information|IPEAT+ UI v0.8.8", log.Seen.Single())
                 End Using
                 form.minimise_button.PerformClick()
                 form.close_button.PerformClick()
                 ' Closing must dispose the form.
                 Assert.True(form.IsDisposed)
             End Sub)
    End Sub
End Class
