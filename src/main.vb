Imports Microsoft.VisualBasic
Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'READ WRITE Files 


    'FORM CONTROL VARS
    'These are variables that will be used for form control - visibility etc. 

    'CAL.PARM PARAMS 
    'These variables will hold all parameters

    'OBSERVATION INSTANCES


    'Process Handler 
    Dim exisiting_cal_lines As String()

    'Form Drag Variables
    ''' <summary>
    ''' Point is a structure, so this starts at (0, 0) rather than Nothing.
    ''' </summary>
    Dim mouseOffset As Point

    'Observation section control variables

    'Cal Period Values 
    Dim parameter_count_for_cb As Integer
    ''' <summary>
    ''' Integer fields start at 0, so until they are set, a start year of 0 and 0 warm-up years are
    ''' what any reader sees.
    ''' </summary>
    Private year_start As Integer 'The year simulation will start
    Private year_warmup As Integer 'How many years of warm up will be used
    Private year_simulated As Integer
    Private actual_sim_range As String

    'EXE Calling
    Dim psi As System.Diagnostics.ProcessStartInfo
    ''' <summary>
    ''' Public, so other classes can reach the process through the form. Until a Process is assigned
    ''' it is Nothing, and any member access on it throws NullReferenceException.
    ''' </summary>
    Public cmd As Process

    'ICO files 

    Dim dir_label_text As String
    Dim open_path As String
    'shared variables 

    'Text In Out Validaiton Checking of Project 
    Dim open_file_prj_name As String
    Dim open_file_txtinout_path As String

    'Recents 

    'Legacy Settings 
    Public theme_colour As Color
    ''' <summary>
    ''' Until assigned, a Color field holds the structure default, which equals Color.Empty rather
    ''' than a visible colour.
    ''' </summary>
    Public accent_colour As Color

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
