Public Class GlobalVars
    Public Shared Locations As clsLocations
    Public Shared Settings As clsSettings
    Public Shared MainWindow As System.Windows.Forms.Form

    Public Shared MaxPanels As Integer = 20
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 41 transducers and tPanels holds 21; sizes are
    ''' fixed at class load, so later changes to MaxPanels resize nothing.
    ''' </summary>
    Public Shared transdcrs(MaxPanels * 2) As Transducer
    Public Shared tPanels(MaxPanels) As TransducerPanel
    Public Shared deviceCount As Integer = 0
    Public Shared ReadingStatus As Integer = 0
    Public Shared LastEpromJustLoaded As Boolean = False


    Public Shared errorMsg As String = ""
    Public Shared errorTitle As String = ""
    'These variables are to check timing
    Public Shared TimingLoopCount As Integer = 4
    Public Shared TimingLoopDelay As Integer = 150

    Public Shared readOldEPROM As Boolean = False
    'set this to the path for saving Guelph Locations
    Public Shared GuelphLocationsPath As String = "C:\SEC\Monitor\Guelph\Locations\"

    Public Shared Function NumTransNeedRead()


        Dim numNeedRead As Integer = 0
        ' Only the first deviceCount slots are checked and each must hold a Transducer;
        ' deviceCount 0 returns 0.
        For i As Integer = 0 To deviceCount - 1
            If transdcrs(i).isLoaded = False Then
                numNeedRead += 1
            End If
        Next

        Return numNeedRead

    End Function

    Public Shared Function NumPrsrUnits() As Integer
        ' Must equal the highest index PressureUnits accepts.
        Return 9
    End Function

    Public Shared Function PressureUnits(ByVal index As Integer) As String
        ' Indexes run 1 to 9; 0 or any other value gives an empty string.
        If index = 1 Then Return "psi"
        If index = 2 Then Return "bar"
        If index = 3 Then Return "kPa"
        If index = 4 Then Return "centibar"
        If index = 5 Then Return "millibar"
        If index = 6 Then Return "kgf/cm" & Chr(178)
        If index = 7 Then Return "mmHg"
        If index = 8 Then Return "inHg"
        If index = 9 Then Return "cmH2O"
        Return ""
    End Function
    Public Shared Function GetPressureUnitName(ByVal unitName As String) As String
        'This function returns a pressure unit name
        'A check is done on the incoming string and a compatible unit is returned;
        'if there is no compatible unit then PSI is returned.
        unitName = unitName.Trim.ToLower
        ' centibar and millibar both contain "bar", so they must be tested before the plain bar
        ' check.
        If unitName.IndexOf("centibar") >= 0 Then Return "centibar"
        If unitName.IndexOf("millibar") >= 0 Then Return "millibar"
        If unitName.IndexOf("bar") >= 0 Then Return "bar"
        If unitName.IndexOf("kpa") >= 0 Then Return "kPa"
        If unitName.IndexOf("kgf/cm") >= 0 Then Return "kgf/cm" & Chr(178)
        If unitName.IndexOf("mmhg") >= 0 Then Return "mmHg"
        If unitName.IndexOf("inhg") >= 0 Then Return "inHg"
        If unitName.IndexOf("cmh2o") >= 0 Then Return "cmH2O"
        ' Empty or unrecognised names end here as psi.
        Return "psi"
    End Function
    Public Shared Function NumTempUnits() As Integer
        ' Must equal the highest index TemperatureUnits accepts.
        Return 3
    End Function

    Public Shared Function TemperatureUnits(ByVal index As Integer) As String
        ' Indexes run 1 to 3; 0 or any other value gives an empty string.
        If index = 1 Then Return "Celsius"
        If index = 2 Then Return "Fahrenheit"
        If index = 3 Then Return "Kelvin"
        Return ""
    End Function
    Public Shared Function GetTempUnitName(ByVal unitName As String) As String
        'This function returns a temperature unit name; an unrecognised name gives Celsius.
        unitName = unitName.Trim.ToLower
        If unitName.StartsWith("f") Then Return "Fahrenheit"
        If unitName.StartsWith("k") Then Return "Kelvin"
        Return "Celsius"
    End Function
    Public Shared Function ConvertKsat(ByVal KsatValue As Double, ByVal UnitLength As Integer, ByVal UnitTime As Integer) As Double
        'this function will convert a ksat value into its base units (inches/min, cm/min, m/day)
        Dim convFactor As Double = 1
        ' Scales a per-cm, per-minute value to the chosen units; an unknown index leaves the
        ' factor at 1. Example: 0.5 with mm (1) and hours (2) gives 0.5 × 60 × 10 = 300.
        Select Case UnitTime
            Case 0 ' seconds
                convFactor = 1 / 60
            Case 1 ' minute
            Case 2 'hours
                convFactor = 60
            Case 3 'days
                convFactor = 60 * 24
        End Select
        Select Case UnitLength
            Case 0 'inches
                convFactor = convFactor / 2.54
            Case 1 'mm
                convFactor = convFactor * 10
            Case 2 'cm
            Case 3 'meters
                convFactor = convFactor / 100
        End Select
        Return KsatValue * convFactor
    End Function

    Public Shared Function GetKsatUnitText(ByVal UnitType As Integer, ByVal UnitIdx As Integer) As String
        'used to fill the text box next to the ksat variable
        'parameters   UnitType = 1 = LENGTH as in inches/min
        '                        2 = TIME as in inches/min
        '             UnitIdx  = for length: 0 = inches, 1 = mm, 2 = cm, 3 = meters
        '                        for time: 0 = seconds, 1 = min, 2 = hours, 3 = days
        'Return string of the unit text

        If UnitType = 1 Then  'length
            ' Index meanings match the cases in ConvertKsat; any other type or index returns an
            ' empty string.
            If UnitIdx = 0 Then Return "Inches"
            If UnitIdx = 1 Then Return "mm"
            If UnitIdx = 2 Then Return "cm"
            If UnitIdx = 3 Then Return "Meters"

        ElseIf UnitType = 2 Then 'time
            If UnitIdx = 0 Then Return "sec"
            If UnitIdx = 1 Then Return "min"
            If UnitIdx = 2 Then Return "hour"
            If UnitIdx = 3 Then Return "day"
        End If
        Return ""
    End Function
    Public Shared Function FormatKsat(ByVal KsatValue As Double) As String
        'this function formats a ksat value for reports
        If Double.IsNaN(KsatValue) Then Return "NaN"
        ' Zero prints as a blank, not "0.0".
        If KsatValue = 0 Then Return ""
        ' Magnitudes under 0.01 or over 999 use exponent form, so 0.0042 gives "4.2E-3" while
        ' 5.678 gives "5.68".
        If (KsatValue > -0.01 And KsatValue < 0.01) Or (KsatValue > 999 Or KsatValue < -999) Then 'use exponential
            Return KsatValue.ToString("0.0#E0")
        Else
            Return KsatValue.ToString("0.0#")
        End If

    End Function
    Public Shared Function CrossSectionalArea(ByVal diameter As Double) As Double
        ' Area is in the square of the diameter's unit; diameter 2 gives about 3.1416.
        Return Math.PI * ((diameter / 2) ^ 2)
    End Function
    Public Shared Function SoilTypeDescription(ByVal index As Integer) As String
        ' Categories run 1 to 4; any other index returns an empty string.
        If index = 1 Then
            Return "Compacted, structure-less, clayey or silty materials such as landfill caps and liner, lacustrine or marine sediments, etc."
        End If
        If index = 2 Then
            Return "Soils which are both fine textured (clayey or silty) and unstructured; may also include some fine sands."
        End If
        If index = 3 Then
            Return "Most structured soils from clays through loams; also includes unstructured medium and fine sands. The category most frequently applicable for agricultural soils."
        End If
        If index = 4 Then
            Return "Coarse and gravely sands; may also include some highly structured soils with large and/or numerous cracks, macropores, etc."
        End If
        Return ""
    End Function
    Public Shared Function LocationPath(ByVal LocName As String) As String

        ' The path ends in a backslash so a site or file name can be appended; GuelphLocationsPath
        ' must keep its own trailing backslash.
        Return GuelphLocationsPath & LocName & "\"

    End Function
    Public Shared Function SitePath(ByVal LocName As String, ByVal SiteName As String) As String
        Return GuelphLocationsPath & LocName & "\" & SiteName & "\"
    End Function

End Class
