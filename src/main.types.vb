' Holds plain data types nested in the form: a model parameter with its units, object type,
' initial value and absolute bounds, an observation with flow and temperature series keyed by
' string, a start-date holder and a status-message enum.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Public Class parameter
        ''' <summary>
        ''' The arguments take absolute_max before absolute_min; max and min are not set here, so
        ''' they stay 0.0 until assigned.
        ''' </summary>
        Public Sub New(ByVal par_name As String, ByVal model_obj_type As String, ByVal par_unit As String, ByVal absolute_max As Double, ByVal absolute_min As Double, ByVal ini_par_val As String)
            name = par_name
            abs_max = absolute_max
            abs_min = absolute_min
            units = par_unit
            obj_type = model_obj_type
            initial_par_val = ini_par_val
        End Sub
        Public Property name As String
        Public Property units As String
        ''' <summary>
        ''' The working bounds default to 0.0 and are separate from abs_max and abs_min.
        ''' </summary>
        Public Property max As Double = 0.0
        Public Property min As Double = 0.0
        Public Property abs_min As Double
        Public Property abs_max As Double
        Public Property obj_type As String
        Public Property change_type As Integer = 0
        ''' <summary>
        ''' The initial value is kept as a String, unlike the Double bounds.
        ''' </summary>
        Public Property initial_par_val As String
        Public Property activated As Boolean = False
    End Class

    Public Class obs_ts
        Public Property start_date As DateTime
    End Class

    Public Class observation_instance
        Public Property model_component As Integer = 0
        Public Property number As Integer = 1
        Public Property file As String = ""
        Public Property observation_type As Integer = 0
        Public Property activated As Boolean = False
        ''' <summary>
        ''' Each instance creates its own dictionaries, so observations never share a series.
        ''' </summary>
        Public Property flow_ts As Dictionary(Of String, Double) = New Dictionary(Of String, Double)
        Public Property temp_ts As Dictionary(Of String, Double) = New Dictionary(Of String, Double)
    End Class

    ''' <summary>
    ''' The seconds a status message stays up: show_message's timeout in ticks of ticker.
    ''' </summary>
    Public Enum Screen_Message_Type
        OK = 3
        warning = 5
    End Enum

#Region "DELEGATES AND SHIT"
    Private Delegate Sub InvokeWithString(ByVal [text] As String)
#End Region


End Class
