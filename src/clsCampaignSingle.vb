''' <summary>
''' One single-head permeameter campaign: its setup values, readings and results, written as a CSV
''' file in CampaignDirectory whose name comes from FileName.
''' </summary>
Public Class clsCampaignSingle

    Private CampaignDate As String = ""
    Private CampaignTime As String = ""
    Private CampaignLocation As String = ""
    Private CampaignSite As String = ""
    Private CampaignTemperature As Integer = 20
    Private CampaignHeadHeight As Integer
    Private CampaignReservoirArea As Double
    Private CampaignRadius As Integer
    Private CampaignSoilType As Integer
    Private CampaignSteadyR2Percent As Integer
    Private CampaignSteadyNumberIntervals As Integer
    Private CampaignSteadySearchStart As Integer
    Private CampaignSteadyFirstReading As Integer
    Private CampaignSteadyFlowRate As Double
    Private CampaignSteadyRateOfFall As Double
    Private CampaignWaterTemperature As Integer = 20
    Private CampaignKfs As Double
    Private CampaignPhim As Double
    Private CampaignShapeFactor As Double
    Private CampaignKfsUnit1 As Integer
    Private CampaignKfsUnit2 As Integer
    Private CampaignKfsUnitName1 As String
    Private CampaignKfsUnitName2 As String
    Private CampaignNotes As String = ""
    Private MonitorDeviceSerialNum As String = ""
    Private MonitorDeviceName As String = ""
    Private Readings As List(Of clsReading)
    Private CampaignIsSteadyState As Boolean = False
    Private CampaignIsSaved As Boolean = False
    ''' <summary>
    ''' Revision suffix for unfinished files. FileName resets it to 0 once the campaign is saved, so
    ''' saved files never carry "_Rev".
    ''' </summary>
    Private CSVrev As Integer = 0
    Private CampaignDirectory As String = ""
    ''' <summary>
    ''' This marker starts the notes section both when writing and when loading. Changing the text
    ''' stops notes in existing files from being found.
    ''' </summary>
    Private NoteHeader As String = "Campaign Notes:"
    Private LastFileName As String = ""

    Public Sub New(ByVal Directory As String)
        Readings = New List(Of clsReading)
        CampaignDirectory = Directory
    End Sub

    Public ReadOnly Property ReadFileName() As String
        Get
            Return LastFileName
        End Get
    End Property

    ''' <summary>
    ''' The date of this campaign.
    ''' </summary>
    Property ReadDate() As String
        Get
            Return CampaignDate
        End Get
        Set(ByVal value As String)
            CampaignDate = value.Trim()
        End Set
    End Property
    ''' <summary>
    ''' The time this campaign was started.
    ''' </summary>
    Property ReadTime() As String
        Get
            Return CampaignTime
        End Get
        Set(ByVal value As String)
            CampaignTime = value.Trim()
        End Set
    End Property
    ''' <summary>
    ''' The location of this campaign.
    ''' </summary>
    Property ReadLocation() As String
        Get
            Return CampaignLocation
        End Get
        Set(ByVal value As String)
            CampaignLocation = value
        End Set
    End Property
    ''' <summary>
    ''' The specific borehole or site of this campaign.
    ''' </summary>
    Property ReadSite() As String
        Get
            Return CampaignSite
        End Get
        Set(ByVal value As String)
            CampaignSite = value
        End Set
    End Property
    ''' <summary>
    ''' The flag if this campaign has been saved by the user.
    ''' </summary>
    Property ReadIsSaved() As Boolean
        Get
            Return CampaignIsSaved
        End Get
        Set(ByVal value As Boolean)
            CampaignIsSaved = value
        End Set
    End Property
    ''' <summary>
    ''' The flag if this campaign has been completed and a steady state determined.
    ''' </summary>
    Property ReadIsSteadyState() As Boolean
        Get
            Return CampaignIsSteadyState
        End Get
        Set(ByVal value As Boolean)
            CampaignIsSteadyState = value
        End Set
    End Property
    ''' <summary>
    ''' The original head height of this campaign in cm.
    ''' </summary>
    Property HeadHeight() As Integer
        Get
            Return CampaignHeadHeight
        End Get
        Set(ByVal value As Integer)
            CampaignHeadHeight = value
        End Set
    End Property
    ''' <summary>
    ''' The cross-sectional area of the borehole reservoir in square cm.
    ''' </summary>
    Property ReservoirArea() As Double
        Get
            Return CampaignReservoirArea
        End Get
        Set(ByVal value As Double)
            CampaignReservoirArea = value
        End Set
    End Property
    ''' <summary>
    ''' The borehole radius of this campaign in cm.
    ''' </summary>
    Property BoreholeRadius() As Integer
        Get
            Return CampaignRadius
        End Get
        Set(ByVal value As Integer)
            CampaignRadius = value
        End Set
    End Property
    ''' <summary>
    ''' The soil texture type of the campaign. (parameters pick from list of 4: 1=Loam, 2=Sandy 3=Stony 4=Clay).
    ''' </summary>
    Property SoilType() As Integer
        Get
            Return CampaignSoilType
        End Get
        Set(ByVal value As Integer)
            CampaignSoilType = value
        End Set
    End Property
    ''' <summary>
    ''' The allowable R squared percentage to determine if we are at a steady flow condition.  (Multiply this percentage by your R squared determinant)
    ''' </summary>
    Property SteadyR2Percent() As Integer
        Get
            Return CampaignSteadyR2Percent
        End Get
        Set(ByVal value As Integer)
            CampaignSteadyR2Percent = value
        End Set
    End Property
    ''' <summary>
    ''' The number of consecutive intervals to use when determining steady flow condition (if steady state R2 is met this number of times in a row).
    ''' </summary>
    Property SteadyNumberIntervals() As Integer
        Get
            Return CampaignSteadyNumberIntervals
        End Get
        Set(ByVal value As Integer)
            CampaignSteadyNumberIntervals = value
        End Set
    End Property
    ''' <summary>
    ''' The Reading number to start our steady state search at.
    ''' </summary>
    Property SteadySearchStart() As Integer
        Get
            Return CampaignSteadySearchStart
        End Get
        Set(ByVal value As Integer)
            CampaignSteadySearchStart = value
        End Set
    End Property
    ''' <summary>
    ''' The first reading index of the reading when steady state was determined.
    ''' </summary>
    Property SteadyFirstReading() As Integer
        Get
            Return CampaignSteadyFirstReading
        End Get
        Set(ByVal value As Integer)
            CampaignSteadyFirstReading = value
        End Set
    End Property
    ''' <summary>
    ''' The last flow rate during steady state in milliliters per minute.
    ''' </summary>
    Property SteadyFlowRate() As Double
        Get
            Return CampaignSteadyFlowRate
        End Get
        Set(ByVal value As Double)
            CampaignSteadyFlowRate = value
        End Set
    End Property
    ''' <summary>
    ''' The flow rate converted to rate of fall for the borehole reservoir in cm per minute.
    ''' </summary>
    Property SteadyRateOfFall() As Double
        Get
            Return CampaignSteadyRateOfFall
        End Get
        Set(ByVal value As Double)
            CampaignSteadyRateOfFall = value
        End Set
    End Property

    ''' <summary>
    ''' Temperature of the water used as the input for this campaign in degrees celsius.
    ''' </summary>
    Property WaterTemperature() As Integer
        Get
            Return CampaignWaterTemperature
        End Get
        Set(ByVal value As Integer)
            CampaignWaterTemperature = value
        End Set
    End Property

    ''' <summary>
    ''' The calculated Kfs which uses the shape factor and is the steady state intrinsic permeability of the soil-air-water system in cm per minute.
    ''' </summary>
    ReadOnly Property Kfs() As Double
        Get
            Return CampaignKfs
        End Get
    End Property
    ''' <summary>
    ''' The calculated Phim value of this campaign in cm2 per minute.
    ''' </summary>
    ReadOnly Property Phim() As Double
        Get
            Return CampaignPhim
        End Get
    End Property
    ''' <summary>
    ''' Shape of the boring hole in the form of depth to radius ratio (according to Wooding,1968a).
    ''' </summary>
    ReadOnly Property ShapeFactor() As Double
        Get
            Return CampaignShapeFactor
        End Get
    End Property

    ''' <summary>
    ''' The Kfs Unit0 input by the user for length (parameters 0=in 1=mm 2=cm 3=m).
    ''' </summary>
    Property KfsUnit1() As Integer
        Get
            Return CampaignKfsUnit1
        End Get
        Set(ByVal value As Integer)
            CampaignKfsUnit1 = value
            ' Any value other than 0, 1 or 3 is named "cm".
            CampaignKfsUnitName1 = "cm"
            If value = 0 Then CampaignKfsUnitName1 = "Inches"
            If value = 1 Then CampaignKfsUnitName1 = "mm"
            If value = 3 Then CampaignKfsUnitName1 = "Meters"
        End Set
    End Property
    ''' <summary>
    ''' The Kfs Unit1 input by the user for time (parameters 0=secs 1=mins 2=hours 3=days).
    ''' </summary>
    Property KfsUnit2() As Integer
        Get
            Return CampaignKfsUnit2
        End Get
        Set(ByVal value As Integer)
            CampaignKfsUnit2 = value
            ' Any value other than 0, 2 or 3 is named "min".
            CampaignKfsUnitName2 = "min"
            If value = 0 Then CampaignKfsUnitName2 = "sec"
            If value = 2 Then CampaignKfsUnitName2 = "hour"
            If value = 3 Then CampaignKfsUnitName2 = "day"
        End Set
    End Property

    ''' <summary>
    ''' Notes input by the user that will be saved with the Campaign.
    ''' </summary>
    Public Property ReadNotes() As String
        Get
            Return CampaignNotes
        End Get
        Set(ByVal value As String)
            CampaignNotes = value
        End Set
    End Property
    ''' <summary>
    ''' The serial number of the Monitor Device used for this campaign.
    ''' </summary>
    Public Property MonitorSerialNum() As String
        Get
            Return MonitorDeviceSerialNum
        End Get
        Set(ByVal value As String)
            MonitorDeviceSerialNum = value
        End Set
    End Property
    ''' <summary>
    ''' The Name of the Monitor Device used for this campaign.
    ''' </summary>
    Public Property MonitorName() As String
        Get
            Return MonitorDeviceName
        End Get
        Set(ByVal value As String)
            MonitorDeviceName = value
        End Set
    End Property
    ''' <summary>
    ''' Creates a new campaign file in the Monitor Directory.
    ''' </summary>
    Public Sub BuildNewFile()
        Dim FileContents As String = "Date: " & ReadDate & vbCrLf & _
            "Start Time: " & ReadTime & vbCrLf & _
            "Location: " & CampaignLocation & vbCrLf & _
            "Borehole: " & CampaignSite & vbCrLf & _
            "Water Head Height: " & CampaignHeadHeight & " cm" & vbCrLf & _
            "Reservoir Cross-Sectional Area: " & CampaignReservoirArea & " cm2" & vbCrLf & _
            "Borehole Radius: " & CampaignRadius & " cm" & vbCrLf & _
            "Soil Texture (1-4): " & CampaignSoilType & vbCrLf & _
            "Monitor Device Used: " & MonitorDeviceName & "   Serial #" & MonitorDeviceSerialNum & vbCrLf & _
            "Steady State R Squared > " & SteadyR2Percent & " for " & SteadyNumberIntervals & " consecutive readings" & vbCrLf
        Dim SteadyString As String = "(No Steady State Found)" & vbCrLf
        If CampaignIsSteadyState Then
            SteadyString = "Steady Flow Rate: " & CampaignSteadyFlowRate.ToString("0.0000") & " ml/min" & vbCrLf & _
                "Steady Rate of Fall: " & CampaignSteadyRateOfFall.ToString("0.0000") & " cm/min" & vbCrLf & _
                "Kfs: " & GlobalVars.ConvertKsat(CampaignKfs, CampaignKfsUnit1, CampaignKfsUnit2).ToString("0.00") & " " & _
                CampaignKfsUnitName1 & "/" & CampaignKfsUnitName2 & vbCrLf
        End If
        ' Eight columns. LoadFromText tells full rows from first-reading rows by this field count,
        ' so adding a column changes how rows load.
        Dim ReadingHeader As String = "Reading Time, Elapsed Time (sec), Reservoir Level (cm), Interval Level of Fall (cm), Rate of Fall (cm/min), " & _
            "Flow Rate (ml/min), R Squared, Status" & vbCrLf
        Dim ReadingString As String = ""
        Dim ThisReading As clsReading
        ' Reading 0 has no interval to compare against. It gets elapsed time "0" and only three
        ' fields, which LoadFromText reads as a three-field row.
        For i As Integer = 0 To ReadingCount() - 1
            ThisReading = Readings.Item(i)
            Dim ReadingTime As DateTime = ThisReading.ReadTime
            ReadingString &= ReadingTime.ToLongTimeString & "," & _
                If(i > 0, ThisReading.ReadIntervalTime.ToString, "0") & "," & _
                ThisReading.ReadLevel.ToString("#0")
            If i > 0 Then
                Dim SteadyState As String
                ' Order matters: an invalid reading is reported first, even when it falls inside
                ' the steady window.
                If Not ThisReading.ReadValid Then
                    SteadyState = "5 minutes with no reservoir drop"
                ElseIf i < CampaignSteadySearchStart Then
                    SteadyState = "Reading ignored for steady state"
                ElseIf i < CampaignSteadyFirstReading Or i >= CampaignSteadyFirstReading + CampaignSteadyNumberIntervals Then
                    SteadyState = "Not at steady state"
                Else
                    SteadyState = "STEADY STATE"
                End If
                ReadingString &= "," & ThisReading.ReadIntervalLevelOfFall.ToString("#0") & _
                    "," & ThisReading.RateOfFall.ToString("#0") & _
                    "," & (ThisReading.RateOfFall * CampaignReservoirArea).ToString("#0") & _
                    "," & ThisReading.Rsquared.ToString("#0.0") & "%," & SteadyState & vbCrLf
            Else
                ReadingString &= vbCrLf
            End If
        Next
        Dim Notes As String = ""
        ' The notes section and its header are written only when notes exist.
        If Not CampaignNotes.Length = 0 Then
            Notes = NoteHeader & vbCrLf & CampaignNotes & vbCrLf
        End If

        ' Written with isAppend False, so WriteToFile takes a new revision name and removes the
        ' previous file.
        WriteToFile(FileContents & vbCrLf & SteadyString & vbCrLf & ReadingHeader & ReadingString & vbCrLf & vbCrLf & Notes, False)
    End Sub
    ''' <summary>
    ''' Calculates the steady state and corresponding results for this campaign.
    ''' </summary>
    ''' <param name="isSteadyState">Flag for wether the current or last complete campaign was at a steady state.</param>
    Public Sub CalculateResults(ByVal isSteadyState As Boolean)
        CampaignIsSteadyState = isSteadyState
        If isSteadyState Then
            ' d is the borehole radius and C1 is the head height, both in cm.
            Dim d As Double = CampaignRadius
            Dim C1 As Double = HeadHeight
            Dim ShapeFactorNow As Double
            Dim SoilPhi As Double
            ' Each soil type sets an empirical shape-factor curve and a SoilPhi value. Any type
            ' other than 1 to 3 takes the clay branch, which shares the stony shape curve. Example
            ' for loam with H = 5 and r = 3: H/r = 1.667, 1.667 / (2.081 + 0.202) = 0.730, and
            ' 0.730^0.672 ≈ 0.81.
            If SoilType = 1 Then
                SoilPhi = 0.01
                ShapeFactorNow = (C1 / d / (2.081 + (0.121 * C1 / d))) ^ 0.672
            ElseIf SoilType = 2 Then
                SoilPhi = 0.04
                ShapeFactorNow = (C1 / d / (1.992 + (0.091 * C1 / d))) ^ 0.683
            ElseIf SoilType = 3 Then
                SoilPhi = 0.12
                ShapeFactorNow = (C1 / d / (2.074 + (0.093 * C1 / d))) ^ 0.754
            Else
                SoilPhi = 0.36
                ShapeFactorNow = (C1 / d / (2.074 + (0.093 * C1 / d))) ^ 0.754
            End If
            ' Rate of fall in cm/min times area in cm2 gives cm3/min, and dividing by 60 gives
            ' cm3/s. For example, 1.2 × 50 / 60 = 1 cm3/s.
            Dim FlowRateCm3PerSec As Double = CampaignSteadyRateOfFall * CampaignReservoirArea / 60
            ' The viscosity polynomial is skipped at 20 °C. At 20 it would give 0.0016 + 0.001 +
            ' 0.9979 = 1.0005, so the skip changes results by about 0.05%.
            If CampaignWaterTemperature <> 20 Then
                FlowRateCm3PerSec = FlowRateCm3PerSec * (4 * 10 ^ -6 * CampaignWaterTemperature * CampaignWaterTemperature + 5 * 10 ^ -5 * CampaignWaterTemperature + 0.9979)
            End If

            CampaignShapeFactor = ShapeFactorNow
            ' Q is per second here, so the trailing × 60 gives Kfs per minute.
            CampaignKfs = ShapeFactorNow * FlowRateCm3PerSec / ((2 * Math.PI * C1 * C1) + (Math.PI * ShapeFactorNow * d * d) + (2 * Math.PI * C1 / SoilPhi)) * 60
            ' This denominator is SoilPhi times the Kfs denominator, so with the same × 60 Phim
            ' equals Kfs / SoilPhi.
            CampaignPhim = ShapeFactorNow * FlowRateCm3PerSec / ((2 * Math.PI * SoilPhi * C1 * C1) + (Math.PI * ShapeFactorNow * SoilPhi * d * d) + (2 * Math.PI * C1)) * 60
        Else
            ' -1 marks "no result". clsCampaignDouble reads these values directly, so a non-steady
            ' head feeds -1 into its formulas.
            CampaignShapeFactor = -1
            CampaignKfs = -1
            CampaignPhim = -1
        End If
    End Sub
    ''' <summary>
    ''' Returns the filename used for this Campaign.  IncrementRev decides if the revision for the file name should be incremented.  Do
    ''' this for new starts.  If this campaign has been saved the revision will always be 0.
    ''' </summary>
    ''' <param name="IncrementRev">Optional flag to increment the Saved Revision when creating a new File Name.</param>
    ''' <returns>The campaign filename.</returns>
    Public Function FileName(ByVal IncrementRev As Boolean) As String
        ' Saving drops the revision, so a saved campaign always maps to one "_UserSaved" name.
        If CampaignIsSaved Then
            CSVrev = 0
        Else
            If IncrementRev Then
                CSVrev += 1
            End If
        End If
        ' Slashes and colons are replaced with hyphens because Windows file names cannot contain
        ' them. An unsaved campaign at rev 2 gives "SingleHead_<date>_<time>_Unfinished_Rev2.csv".
        Return "SingleHead_" & CampaignDate.Replace("/", "-").Trim & "_" & CampaignTime.Replace(":", "-").Trim &
            If(CampaignIsSaved, "_UserSaved", "_Unfinished") & If(CSVrev < 1, "", "_Rev" & CSVrev) & ".csv"
    End Function
    ''' <summary>
    ''' Reads the current campaign file and returns the text as a string.
    ''' </summary>
    ''' <returns>The contents of the Campaign file</returns>
    Public Function GetFileContents() As String
        ' LastFileName is the file last written or loaded, revision suffix included. The file must
        ' still exist under that name, or ReadAllText throws.
        Return My.Computer.FileSystem.ReadAllText(CampaignDirectory & LastFileName)
    End Function
    ''' <summary>
    ''' Reads the Readings from the existing file in the Monitor directory with filename FileNameToLoad
    ''' </summary>
    ''' <param name="FileNameToLoad">The filename of the campaign to be loaded.</param>
    Public Sub LoadFromFile(ByVal FileNameToLoad As String)
        LastFileName = FileNameToLoad
        ' Names built by FileName put "_UserSaved" after the 11-character "SingleHead_" prefix, so
        ' a match beyond index 10 marks a saved file.
        CampaignIsSaved = LastFileName.IndexOf("Saved") > 10
        LoadFromText(My.Computer.FileSystem.ReadAllText(CampaignDirectory & FileNameToLoad))
    End Sub
    ''' <summary>
    ''' Reads a String into this Campaign.
    ''' </summary>
    ''' <param name="FileContents">The text that should be read into this instance of the campaign.</param>
    Public Sub LoadFromText(ByVal FileContents As String)
        ' ControlChars.CrLf passed as the separator narrows to its first character, so this splits
        ' on carriage return only. Each later line keeps a leading line feed, which Trim and Val
        ' ignore.
        Dim S() As String = FileContents.Split(ControlChars.CrLf)
        Dim Headers() As String
        If S.Count > 6 Then
            ' BuildNewFile writes the first eight header lines as "Label: value".
            Headers = Array.ConvertAll(S.Take(8).ToArray(), Function(h) h.Substring(h.IndexOf(":") + 1))
            If Headers.Count = 8 Then
                CampaignDate = Headers(0).Trim
                CampaignTime = Headers(1).Trim
                CampaignLocation = Headers(2).Trim
                CampaignSite = Headers(3).Trim
                CampaignHeadHeight = Val(Headers(4))
                CampaignReservoirArea = Val(Headers(5))
                CampaignRadius = Val(Headers(6))
                CampaignSoilType = Val(Headers(7))
                Dim SteadyState As String() = Array.ConvertAll(S.SkipWhile(Function(h) Not h.Trim.StartsWith("Steady Flow Rate:")).Take(3).ToArray(), Function(h) h.Substring(h.IndexOf(":") + 1))
                ' A steady line has exactly three fields. Anything else clears the steady state
                ' and sets both rates to -1.
                If SteadyState.Count = 3 Then
                    CampaignSteadyFlowRate = Val(SteadyState(0))
                    CampaignSteadyRateOfFall = Val(SteadyState(1))
                    CampaignIsSteadyState = True
                Else
                    CampaignSteadyFlowRate = -1
                    CampaignSteadyRateOfFall = -1
                    CampaignIsSteadyState = False
                End If
                ' Kfs, Phim and the shape factor are recalculated rather than read. They use the
                ' current water temperature, which is not loaded from the text.
                CalculateResults(CampaignIsSteadyState)
                ' Readings are cleared only after the header checks pass, so rejected text keeps
                ' the previous readings.
                Readings.Clear()
                For i As Integer = 7 To S.Count - 1
                    If S(i).Trim = NoteHeader Then
                        Exit For
                    End If
                    Dim ReadingStrings() As String = S(i).Split(",")
                    Dim ThisRead As clsReading
                    Dim ThisLevel As Double
                    ' Rows with any other field count, such as blank lines, are skipped. Rows that
                    ' throw while parsing are dropped without notice.
                    If ReadingStrings.Count = 3 Then
                        Try
                            ThisLevel = Val(ReadingStrings(2))
                            ThisRead = New clsReading(ReadingStrings(0), ThisLevel, True)
                            ThisRead.ReadIntervalTime = ReadingStrings(1)
                            ThisRead.ReadIntervalLevelOfFall = 0
                            Readings.Add(ThisRead)
                        Catch ex As Exception
                        End Try
                    ElseIf ReadingStrings.Count = 8 Then
                        Try
                            ' The reading counts as invalid only when the status column is exactly
                            ' the timeout status that BuildNewFile writes.
                            Dim IsTimeout As Boolean = ReadingStrings(7).Trim = "5 minutes with no reservoir drop"
                            ThisRead = New clsReading(ReadingStrings(0), ReadingStrings(2), IsTimeout)
                            ThisRead.ReadIntervalTime = ReadingStrings(1)
                            ThisRead.ReadIntervalLevelOfFall = ReadingStrings(3)
                            ' The "%" that BuildNewFile appends to R squared is removed before
                            ' Val.
                            ReadingStrings(6) = ReadingStrings(6).Replace("%", "")
                            ThisRead.Rsquared = Val(ReadingStrings(6))
                            Readings.Add(ThisRead)
                        Catch ex As Exception
                        End Try
                    End If
                Next

                Dim FirstNote As Integer = FileContents.IndexOf(NoteHeader)
                ' A header at position 0 or 1 is treated as absent.
                If FirstNote > 1 Then
                    ' The + 2 skips the line break after the header. The notes then run to the end
                    ' of the text.
                    CampaignNotes = FileContents.Substring(FirstNote + NoteHeader.Length + 2)
                Else
                    CampaignNotes = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds a Reading to this campaign.
    ''' </summary>
    ''' <param name="NewRead">The reading to be added.</param>
    Public Sub ReadingAdd(ByVal NewRead As clsReading)
        Readings.Add(NewRead)
    End Sub
    ''' <summary>
    ''' Returns the requested reading.
    ''' </summary>
    ''' <param name="Idx">The index of the desired Reading.</param>
    ''' <returns>The Reading requested.</returns>
    Public Function Reading(ByVal Idx As Integer) As clsReading
        Return Readings.Item(Idx)
    End Function
    ''' <summary>
    ''' Gets the number of Readings in this campaign.
    ''' </summary>
    ''' <returns>The number of Readings.</returns>
    Public Function ReadingCount() As Integer
        Return Readings.Count
    End Function
    ''' <summary>
    ''' Sets the steady rate of fall in the campaign.  Setting to &lt; 0 causes the campaign to switch to not steady state.
    ''' </summary>
    ''' <param name="NewRateOfFall">The value in cm per minute, &lt; 0 to remove any steady state.</param>
    Public Sub SetFlowRate(ByVal NewRateOfFall As Double)
        ' A negative value clears the steady state. Otherwise flow is rate × area, for example 0.4
        ' cm/min × 25 cm2 = 10 ml/min.
        If NewRateOfFall < 0 Then
            CampaignIsSteadyState = False
            CampaignSteadyRateOfFall = -1
            CampaignSteadyFlowRate = -1
        Else
            CampaignIsSteadyState = True
            CampaignSteadyRateOfFall = NewRateOfFall
            CampaignSteadyFlowRate = NewRateOfFall * CampaignReservoirArea
        End If
    End Sub
    ''' <summary>
    ''' Writes the contents of the campaign to the file in the Monitor directory.  Deletes Unfinished file, if it exists.
    ''' </summary>
    ''' <param name="TextToWrite">The text of the file.</param>
    ''' <param name="isAppend">Append the file text.</param>
    Private Sub WriteToFile(ByVal TextToWrite, ByVal isAppend)
        ' Append writes to LastFileName first and falls back to a new name only if that write
        ' throws. A non-append write always takes a new, incremented name.
        Dim NewFileName As String
        If isAppend Then
            Try
                My.Computer.FileSystem.WriteAllText(CampaignDirectory & LastFileName, TextToWrite, isAppend)
                Exit Sub
            Catch ex As Exception
            End Try
        End If
        NewFileName = FileName(True)
        Try
            My.Computer.FileSystem.WriteAllText(CampaignDirectory & NewFileName, TextToWrite, isAppend)
        Catch ex As Exception
            ' The previous file is kept when the new one cannot be written.
            Exit Sub
        End Try
        ' Removing the previous file keeps one file per campaign, for example replacing
        ' "_Unfinished_Rev1" with "_Rev2" or "_UserSaved". Delete errors are ignored.
        If LastFileName <> NewFileName And LastFileName.Length > 0 Then
            Try
                My.Computer.FileSystem.DeleteFile(CampaignDirectory & LastFileName)
            Catch ex As Exception
            End Try
        End If
        LastFileName = NewFileName
    End Sub
End Class
