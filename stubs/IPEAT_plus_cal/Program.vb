' Stand-in for the calibration engine IPEAT_plus_cal.exe, an outside program that can't be had here.
' It works in its current directory on the files that Finish Setup wrote there: the number of model
' evaluations and the perturbation factor from IPEAT_Control.set, the observed values from the
' IPEAT_Obs*.set files (-99 is no value). Each run scores a copy of the observations perturbed
' within the factor, seeded by the run number, as 1 - NSE, appends the best score so far to
' IPEAT_ParaOBJbest.out and prints a progress line. The last line starts with "Fortran Pause",
' which the program takes as the end of the run.
Imports System.Globalization
Imports System.IO

Module Program
    Function Main() As Integer
        Dim control As String() = File.ReadAllLines("IPEAT_Control.set")
        Dim factor As Double = Double.Parse(control(1).Split(" "c)(0), CultureInfo.InvariantCulture)
        Dim runs As Integer = Integer.Parse(control(2).Split(" "c)(0))
        Dim observed As New List(Of Double)
        For Each obs_file As String In Directory.GetFiles(".", "IPEAT_Obs*.set")
            For Each line As String In File.ReadAllLines(obs_file).Skip(1)
                Dim fields As String() = line.Split({ControlChars.Tab, " "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim value As Double
                If fields.Length > 3 AndAlso Double.TryParse(fields(3), NumberStyles.Float, CultureInfo.InvariantCulture, value) AndAlso value <> -99 Then observed.Add(value)
            Next
        Next
        If observed.Count = 0 Then
            Console.WriteLine("No observed values in IPEAT_Obs*.set")
            Return 1
        End If

        Dim mean As Double = observed.Average()
        Dim spread As Double = observed.Sum(Function(v) (v - mean) ^ 2)
        File.WriteAllText("IPEAT_ParaOBJbest.out", "  RUN      OBJ_BEST" & vbCrLf)
        Dim best As Double = Double.MaxValue
        For run As Integer = 1 To runs
            Dim random As New Random(run)
            Dim errors As Double = observed.Sum(Function(v) (v * factor * (2 * random.NextDouble() - 1)) ^ 2)
            Dim objective As Double = If(spread > 0, errors / spread, errors)
            best = Math.Min(best, objective)
            File.AppendAllText("IPEAT_ParaOBJbest.out", "     " & run.ToString() & "     " & best.ToString("0.000000", CultureInfo.InvariantCulture) & vbCrLf)
            Console.WriteLine("Model evaluation " & run.ToString() & " of " & runs.ToString() & "   1-NSE: " & objective.ToString("0.0000", CultureInfo.InvariantCulture))
            Threading.Thread.Sleep(200)
        Next
        Console.WriteLine("Fortran Pause - calibration finished")
        Return 0
    End Function
End Module
