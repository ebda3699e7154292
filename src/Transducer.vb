' Holds one pressure transducer's settings, calibration and live readings, and turns raw counts
' into logged, displayed and test values. Raw counts are stored through Pressure and Temperature,
' and the getters scale them on each read. CalibratedPressure applies the A, B, C coefficients,
' and UpdateAverages pushes each result into a 50-slot ring that StabilizedPressure averages
' backwards from the newest entry. LogReadingIfTimeToLog checks the active flag, the date window
' and the interval built by SetFrequency, then appends a ten-reading average to a text log.
' Burn-in capture rides on UpdateAverages between StartBurnInTest and StopBurnInTest, and
' SaveBurnInTest writes the captured values to CSV. The geometry and flow properties recompute
' their derived Ksat and adjusted-flow values whenever an input is set.
Option Explicit On
Imports Microsoft.VisualBasic
Partial Public Class Transducer

    ''' <summary>
    ''' Chooses how CalibratedPressure uses the A, B, C coefficients: 1 solves a quadratic for the
    ''' true pressure, and any other value evaluates a polynomial in the scaled reading.
    ''' </summary>
    Public CalibrationMethod = 1
    ''' <summary>
    ''' Unit codes for SetFrequency; a FreqUnit outside 2 to 4 falls back to seconds.
    ''' </summary>
    Private Const UNIT_SEC As Integer = 1
    Private Const UNIT_MIN As Integer = 2
    Private Const UNIT_HOUR As Integer = 3
    Private Const UNIT_DAY As Integer = 4
    ''' <summary>
    ''' LogReadingIfTimeToLog writes each log file into this folder as the LogFile name plus .txt,
    ''' and creates the folder when it is missing.
    ''' </summary>
    Private Const LOGFOLDER As String = "C:\SEC\Monitor\Monitor_Log_Files"


    Private TransMode As Integer = 0
    Private TransName As String = ""
    Private TransSerialNum As String = ""

    Private TransModel As Integer = 0
    Private TransModelName As String = ""
    Private TransModelPSI As Integer = 0

    Private TransMfg As String = ""
    Private TransMfgModel As String = ""
    Private TransMfgSerialNum As String = ""

    Public TransPressureBytes As String = ""
    Public TransPressureBits As String = ""
    Public EpromBuffer(255) As Integer

    Private TransFileHandle As IntPtr

    Private TransBitValues As String = ""
    Private TranslogFile As String = ""
    Private TransFreq As Integer
    Private TransFreqUnit As Integer
    Private TranslogPUnit As Integer
    Private TranslogTUnit As Integer
    Private TransStartDate As Date
    Private TransEndDate As Date
    Private TransLogManual As Boolean
    Private TransLogActive As Boolean
    Private TransLastReading As Date

    Private TransPriority As Integer
    Private TransGain As Integer

    ''' <summary>
    ''' Raw pressure count as set by the caller; the Pressure getter converts it to psi on every
    ''' read, so CalibratedPressure and UpdateAverages see the latest count.
    ''' </summary>
    Private TransPressure As Double
    Private TransTemperature As Double
    Private TransCalMax As Double
    Private TransCalHalf As Double
    Private TransCalZero As Double
    Private TransCalNegHalf As Double
    Private TransCalNegMax As Double

    ''' <summary>
    ''' Active calibration coefficients; the defaults 0, 1, 0 make CalibratedPressure return the
    ''' scaled pressure unchanged under either method.
    ''' </summary>
    Private TransAdjPrsrA As Double = 0
    Private TransAdjPrsrB As Double = 1
    Private TransAdjPrsrC As Double = 0

    Private TransAnalogMax As Double
    Private TransAnalogHalf As Double
    Private TransAnalogZero As Double
    Private TransAnalogNegHalf As Double
    Private TransAnalogNegMax As Double

    Private TransAnalogA As Double
    Private TransAnalogB As Double
    Private TransAnalogC As Double

    Private TransAdjTemp As Double = 0

    Private TransMaxPSI As Integer = 0
    Private TransIsConstantHead As Boolean = True
    Private TransSteadyStatePercent As Integer = 0
    Private TransSteadyStateConsecutive As Integer = 0

    Private TransReservoirDiameter As Double = 0
    Private TransSampleDiameter As Double = 0
    Private TransAirTubeDiameter As Double = 0
    Private TransSampleLength As Double = 0
    Private TransHeadHeight As Double = 0
    Private TransFallingHeadCF As Double = 0
    Private TransFallingHeadB As Double = 0


    Private TransPR16Runtime As Double = 0
    Private TransPR16FlowRate As Double = 0
    Private TransPR16Temperature As Double = 0
    Private TransPR16AdjFlowRate As Double = 0
    Private TransPR16Ksat As Double = 0
    Private TransPR16KsatUnit1 As String = ""
    Private TransPR16KsatUnit2 As String = ""

    Private TransGuelphFlowRate As Double = 0

    Private TransIsChanged As Boolean = False
    Private TransIsLoaded As Boolean = False


    Private TransStatus As Integer = -1
    Private TransDebugText As String = ""
    Private TransDebugCounter As Integer = 0

    Public PR16FormIsOpen As Boolean = False
    Public GuelphFormIsOpen As Boolean = False
    Public PR16FormStatus As Integer = 0
    Public GuelphFormStatus As Integer = 0

    Public isLogError As Boolean = False
    Public DeviceStatus As String = ""

    ''' <summary>
    ''' Public coefficient slots kept apart from the AdjPrsr and Analog fields; CalibratedPressure
    ''' reads only the AdjPrsr ones.
    ''' </summary>
    Public NewAdjA As Double = 0
    Public NewAdjB As Double = 1
    Public NewAdjC As Double = 0

    Public NewAnalogA As Double = 0
    Public NewAnalogB As Double = 1
    Public NewAnalogC As Double = 0

    Public NewAdjTemp As Double = 0

    Public NewCalMax As Double = 0
    Public NewCalHalf As Double = 0
    Public NewCalZero As Double = 0
    Public NewCalNegHalf As Double = 0
    Public NewCalNegMax As Double = 0

    ''' <summary>
    ''' Count of filled ring slots, capped at 50; StabilizedPressure never averages more than this
    ''' many.
    ''' </summary>
    Private NumAveragesLoaded As Integer = 0
    ''' <summary>
    ''' Index of the newest entry in Pressures; it is 0 only before the first store, then cycles
    ''' from 1 to 50.
    ''' </summary>
    Private LastAveIndex As Integer = 0
    ''' <summary>
    ''' Ring of calibrated psi values in indices 1 to 50; UpdateAverages never writes index 0.
    ''' </summary>
    Private Pressures(50) As Double

    ''' <summary>
    ''' While set, UpdateAverages also copies each value into burnInP at BurnInIndex.
    ''' </summary>
    Private isBurnInTest As Boolean = False
    Private BurnInIndex As Integer = 0
    ''' <summary>
    ''' Sized to 0..90000 by StartBurnInTest; UpdateAverages writes into it only while burn-in is
    ''' on.
    ''' </summary>
    Public burnInP() As Double

    ''' <summary>
    ''' Interval that LogReadingIfTimeToLog requires since LastReading. It stays a zero span until
    ''' SetFrequency runs, so until then any call with elapsed time qualifies.
    ''' </summary>
    Private TransFreqSpan As TimeSpan

    ''' <summary>
    ''' Makes UpdateAverages drop the first loaded reading; nothing in this file sets it back to
    ''' True.
    ''' </summary>
    Private isFirstReading As Boolean = True
    ''' <summary>
    ''' Sample length times the reservoir-to-sample area ratio, kept current by PreCalcForKsat and
    ''' multiplied by FallingHeadB.
    ''' </summary>
    Private KsatFactor As Double = 0



    'Mode()   1->Log Mode
    '         2->Burn-in Mode
    '         0->unknown 
    Public Property Mode() As Integer
        Get
            Return TransMode
        End Get
        Set(ByVal Value As Integer)
            TransMode = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return TransName
        End Get
        Set(ByVal Value As String)
            TransName = Value
        End Set
    End Property

    Public Property SerialNum() As String
        Get
            Return TransSerialNum
        End Get
        Set(ByVal Value As String)
            TransSerialNum = Value
        End Set
    End Property

    Public Property Model() As Integer
        Get
            Return TransModel
        End Get
        Set(ByVal Value As Integer)
            ' Number()  Type of Monitor Transducers
            '      1    5306PV01
            '      2    5306PV05
            '      3    5306PV15
            '      4    5306D001
            '      5    5306D005
            '      6    5306D015
            '      7    5306D030
            '      8    5306D100
            '      9    5306D250
            TransModel = Value
            ' Maps codes 1 to 9 to a model name and its psi rating; any other code clears the name
            ' and sets psi to 0. Unlike the ModelName setter, this path leaves MaxPSI as it was.
            If value = 1 Then
                TransModelName = "5306PV01"
                TransModelPSI = 1
            ElseIf value = 2 Then
                TransModelName = "5306PV05"
                TransModelPSI = 5
            ElseIf value = 3 Then
                TransModelName = "5306PV15"
                TransModelPSI = 15
            ElseIf value = 4 Then
                TransModelName = "5306D001"
                TransModelPSI = 1

            ElseIf value = 5 Then
                TransModelName = "5306D005"
                TransModelPSI = 5
            ElseIf value = 6 Then
                TransModelName = "5306D015"
                TransModelPSI = 15

            ElseIf value = 7 Then
                TransModelName = "5306D030"
                TransModelPSI = 30

            ElseIf value = 8 Then
                TransModelName = "5306D100"
                TransModelPSI = 100

            ElseIf value = 9 Then
                TransModelName = "5306D250"
                TransModelPSI = 250

            Else
                TransModelName = ""
                TransModelPSI = 0
            End If

        End Set
    End Property
    Public Property ModelName() As String
        Get
            Return TransModelName
        End Get
        Set(ByVal Value As String)
            TransModelName = Value

            ' Reverse of the Model mapping; an unknown name is blanked, and both the code and psi
            ' drop to 0.
            If TransModelName = "5306PV01" Then
                TransModel = 1
                TransModelPSI = 1
            ElseIf TransModelName = "5306PV05" Then
                TransModel = 2
                TransModelPSI = 5
            ElseIf TransModelName = "5306PV15" Then
                TransModel = 3
                TransModelPSI = 15

            ElseIf TransModelName = "5306D001" Then
                TransModel = 4
                TransModelPSI = 1

            ElseIf TransModelName = "5306D005" Then
                TransModel = 5
                TransModelPSI = 5

            ElseIf TransModelName = "5306D015" Then
                TransModel = 6
                TransModelPSI = 15

            ElseIf TransModelName = "5306D030" Then
                TransModel = 7
                TransModelPSI = 30

            ElseIf TransModelName = "5306D100" Then
                TransModel = 8
                TransModelPSI = 100
            ElseIf TransModelName = "5306D250" Then
                TransModel = 9
                TransModelPSI = 250
            Else
                TransModelName = ""
                TransModel = 0
                TransModelPSI = 0
            End If
            ' MaxPSI follows the model's rating here, including 0 for an unknown name; setting
            ' MaxPSI afterwards overrides it.
            TransMaxPSI = TransModelPSI

        End Set
    End Property
    ''' <summary>
    ''' Read-only; it changes only through the Model or ModelName setter.
    ''' </summary>
    Public ReadOnly Property ModelPSI() As Integer
        Get
            Return TransModelPSI
        End Get
    End Property

    Public Property Mfg() As String
        Get
            Return TransMfg
        End Get
        Set(ByVal Value As String)
            TransMfg = Value
        End Set
    End Property

    Public Property MfgModel() As String
        Get
            Return TransMfgModel
        End Get
        Set(ByVal Value As String)
            TransMfgModel = Value
        End Set
    End Property

    Public Property MfgSerialNum() As String
        Get
            Return TransMfgSerialNum
        End Get
        Set(ByVal Value As String)
            TransMfgSerialNum = Value
        End Set
    End Property



    Public Property FileHandle() As IntPtr
        Get
            Return TransFileHandle
        End Get
        Set(ByVal Value As IntPtr)
            TransFileHandle = Value
        End Set
    End Property

    Public Property BitValues() As String
        Get
            Return TransBitValues
        End Get
        Set(ByVal Value As String)
            TransBitValues = Value
        End Set
    End Property

    Public Property LogFile() As String
        Get
            Return TranslogFile
        End Get
        Set(ByVal Value As String)
            TranslogFile = Value
        End Set
    End Property
    Public Property Frequency() As Integer
        Get
            Return TransFreq
        End Get
        Set(ByVal Value As Integer)
            TransFreq = Value
            ' Frequency and FreqUnit each rebuild the span with the other's current value, so they
            ' can be set in either order and the span is right once both are set.
            SetFrequency(TransFreq, TransFreqUnit)
        End Set

    End Property

    Public Property FreqUnit() As Integer
        Get
            Return TransFreqUnit
        End Get
        Set(ByVal Value As Integer)
            TransFreqUnit = value
            SetFrequency(TransFreq, TransFreqUnit)
        End Set

    End Property

    Public Property LogPUnit() As Integer
        Get
            Return TranslogPUnit
        End Get
        Set(ByVal Value As Integer)
            TranslogPUnit = Value
        End Set
    End Property

    Public Property LogTUnit() As Integer
        Get
            Return TranslogTUnit
        End Get
        Set(ByVal Value As Integer)
            TranslogTUnit = Value
        End Set
    End Property
    Public Property StartDate() As Date
        Get
            Return TransStartDate
        End Get
        Set(ByVal Value As Date)
            TransStartDate = Value
        End Set
    End Property
    Public Property EndDate() As Date
        Get
            Return TransEndDate
        End Get
        Set(ByVal Value As Date)
            TransEndDate = Value
        End Set
    End Property

    Public Property LoggingManual() As Boolean
        Get
            Return TransLogManual
        End Get
        Set(ByVal Value As Boolean)
            TransLogManual = Value
        End Set
    End Property
    Public Property LoggingActive() As Boolean
        Get
            Return TransLogActive
        End Get
        Set(ByVal Value As Boolean)
            TransLogActive = Value
        End Set
    End Property
    ''' <summary>
    ''' LogReadingIfTimeToLog sets this to Now on each logging tick; the default Date value is far
    ''' in the past, so the first interval check passes at once.
    ''' </summary>
    Public Property LastReading() As Date
        Get
            Return TransLastReading
        End Get
        Set(ByVal Value As Date)
            TransLastReading = Value
        End Set
    End Property

    Public Property Priority() As Integer
        Get
            Return TransPriority
        End Get
        Set(ByVal Value As Integer)
            TransPriority = Value
        End Set
    End Property


    Public Property Gain() As Integer
        Get
            Return TransGain
        End Get
        Set(ByVal Value As Integer)
            TransGain = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter turns the raw count into psi. Counts above 65535 are shifted down by 2^17 to read
    ''' as negative, each count is worth 0.000435869 psi, and the result is scaled by 32 / Gain. A
    ''' count of 1000 with Gain 32 gives 1000 × 0.000435869 × 32 / 32 ≈ 0.436 psi, and Gain 64
    ''' halves that. Gain must be nonzero for a finite value.
    ''' </summary>
    Public Property Pressure() As Double
        Get
            ' check for negative number:  greater than unsigned 16-bit number
            Dim p = If(TransPressure > 65535, TransPressure - (2 ^ 17), TransPressure) * 0.000435869 ' psi per click
            ' scale using Gain
            p = p * 32 / TransGain
            Return p
        End Get
        Set(ByVal Value As Double)
            TransPressure = Value
        End Set
    End Property

    Public Property Temperature() As Double
        Get
            ' Raw count times 0.02232143 minus 273; a count of 13000 gives 290.18 − 273 ≈ 17.2.
            Return TransTemperature * 0.02232143 - 273
        End Get
        Set(ByVal Value As Double)
            TransTemperature = Value
        End Set
    End Property

    Public Property CalMax() As Double
        Get
            Return TransCalMax
        End Get
        Set(ByVal Value As Double)
            TransCalMax = Value
        End Set
    End Property

    Public Property CalHalf() As Double
        Get
            Return TransCalHalf
        End Get
        Set(ByVal Value As Double)
            TransCalHalf = Value
        End Set
    End Property

    Public Property CalZero() As Double
        Get
            Return TransCalZero
        End Get
        Set(ByVal Value As Double)
            TransCalZero = Value
        End Set
    End Property
    Public Property CalNegHalf() As Double
        Get
            Return TransCalNegHalf
        End Get
        Set(ByVal Value As Double)
            TransCalNegHalf = Value
        End Set
    End Property

    Public Property CalNegMax() As Double
        Get
            Return TransCalNegMax
        End Get
        Set(ByVal Value As Double)
            TransCalNegMax = Value
        End Set
    End Property
    Public Property AdjPrsrA() As Double
        Get
            Return TransAdjPrsrA
        End Get
        Set(ByVal Value As Double)
            TransAdjPrsrA = Value
        End Set
    End Property

    Public Property AdjPrsrB() As Double
        Get
            Return TransAdjPrsrB
        End Get
        Set(ByVal Value As Double)
            TransAdjPrsrB = Value
        End Set
    End Property

    Public Property AdjPrsrC() As Double
        Get
            Return TransAdjPrsrC
        End Get
        Set(ByVal Value As Double)
            TransAdjPrsrC = Value
        End Set
    End Property
    Public Property AnalogMax() As Double
        Get
            Return TransAnalogMax
        End Get
        Set(ByVal Value As Double)
            TransAnalogMax = Value
        End Set
    End Property

    Public Property AnalogHalf() As Double
        Get
            Return TransAnalogHalf
        End Get
        Set(ByVal Value As Double)
            TransAnalogHalf = Value
        End Set
    End Property

    Public Property AnalogZero() As Double
        Get
            Return TransAnalogZero
        End Get
        Set(ByVal Value As Double)
            TransAnalogZero = Value
        End Set
    End Property
    Public Property AnalogNegHalf() As Double
        Get
            Return TransAnalogNegHalf
        End Get
        Set(ByVal Value As Double)
            TransAnalogNegHalf = Value
        End Set
    End Property

    Public Property AnalogNegMax() As Double
        Get
            Return TransAnalogNegMax
        End Get
        Set(ByVal Value As Double)
            TransAnalogNegMax = Value
        End Set
    End Property

    Public Property AnalogA() As Double
        Get
            Return TransAnalogA
        End Get
        Set(ByVal Value As Double)
            TransAnalogA = Value
        End Set
    End Property

    Public Property AnalogB() As Double
        Get
            Return TransAnalogB
        End Get
        Set(ByVal Value As Double)
            TransAnalogB = Value
        End Set
    End Property

    Public Property AnalogC() As Double
        Get
            Return TransAnalogC
        End Get
        Set(ByVal Value As Double)
            TransAnalogC = Value
        End Set
    End Property

    Public Property AdjTemp() As Double
        Get
            Return TransAdjTemp
        End Get
        Set(ByVal Value As Double)
            TransAdjTemp = Value
        End Set
    End Property

    Public Property MaxPSI() As Integer
        Get
            Return TransMaxPSI
        End Get
        Set(ByVal Value As Integer)
            TransMaxPSI = Value
        End Set
    End Property

    Public Property IsConstantHead() As Boolean
        Get
            Return TransIsConstantHead
        End Get
        Set(ByVal Value As Boolean)
            TransIsConstantHead = Value
        End Set
    End Property

    Public Property SteadyStatePercent() As Integer
        Get
            Return TransSteadyStatePercent
        End Get
        Set(ByVal Value As Integer)
            TransSteadyStatePercent = Value
        End Set
    End Property

    Public Property SteadyStateConsecutive() As Integer
        Get
            Return TransSteadyStateConsecutive
        End Get
        Set(ByVal Value As Integer)
            TransSteadyStateConsecutive = Value
        End Set
    End Property

    Public Property ReservoirDiameter() As Double
        Get
            Return TransReservoirDiameter
        End Get
        Set(ByVal Value As Double)
            TransReservoirDiameter = Value
            ' Each geometry setter recomputes KsatFactor, so their order does not matter; set them
            ' all before FallingHeadB, which reads the factor.
            PreCalcForKsat()
        End Set
    End Property

    Public Property SampleDiameter() As Double
        Get
            Return TransSampleDiameter
        End Get
        Set(ByVal Value As Double)
            TransSampleDiameter = Value
            PreCalcForKsat()
        End Set
    End Property

    Public Property AirTubeDiameter() As Double
        Get
            Return TransAirTubeDiameter
        End Get
        Set(ByVal Value As Double)
            TransAirTubeDiameter = Value
            ' Air tube diameter is not part of KsatFactor's formula; this call only recomputes the
            ' factor from the other values.
            PreCalcForKsat()
        End Set
    End Property

    Public Property SampleLength() As Double
        Get
            Return TransSampleLength
        End Get
        Set(ByVal Value As Double)
            TransSampleLength = Value
            PreCalcForKsat()
        End Set
    End Property


    Public Property HeadHeight() As Double
        Get
            Return TransHeadHeight
        End Get
        Set(ByVal Value As Double)
            TransHeadHeight = Value
        End Set
    End Property

    Public Property FallingHeadCF() As Double
        Get
            Return TransFallingHeadCF
        End Get
        Set(ByVal Value As Double)
            TransFallingHeadCF = Value
        End Set
    End Property

    Public Property FallingHeadB() As Double
        Get
            Return TransFallingHeadB
        End Get
        Set(ByVal Value As Double)
            TransFallingHeadB = Value
            ' Falling-head Ksat uses KsatFactor as it stands now; changing the geometry later does
            ' not update PR16Ksat until B is set again.
            PR16Ksat = KsatFactor * FallingHeadB
        End Set
    End Property

    Public Property PR16Runtime() As Double
        Get
            Return TransPR16Runtime
        End Get
        Set(ByVal Value As Double)
            TransPR16Runtime = Value
        End Set
    End Property

    Public Property PR16FlowRate() As Double
        Get
            Return TransPR16FlowRate
        End Get
        Set(ByVal Value As Double)
            TransPR16FlowRate = Value
            ' The flow rate and temperature setters both refresh the adjusted rate, so
            ' PR16AdjFlowRate is current after either is set.
            CalculateAdjustedFlowRate()
        End Set
    End Property
    ''' <summary>
    ''' Read-only: only CalculateAdjustedFlowRate refreshes it.
    ''' </summary>
    Public ReadOnly Property PR16AdjFlowRate() As Double
        Get
            Return TransPR16AdjFlowRate
        End Get
    End Property

    Public Property PR16Temperature() As Double
        Get
            Return TransPR16Temperature
        End Get
        Set(ByVal Value As Double)
            TransPR16Temperature = Value
            CalculateAdjustedFlowRate()
        End Set
    End Property

    ''' <summary>
    ''' Both PR16CalculateKsat and the FallingHeadB setter write this, so whichever ran last sets
    ''' the value.
    ''' </summary>
    Public Property PR16Ksat() As Double
        Get
            Return TransPR16Ksat
        End Get
        Set(ByVal Value As Double)
            TransPR16Ksat = Value
        End Set
    End Property

    Public Property PR16KsatUnit1() As String
        Get
            Return TransPR16KsatUnit1
        End Get
        Set(ByVal Value As String)
            TransPR16KsatUnit1 = Value
        End Set
    End Property

    Public Property PR16KsatUnit2() As String
        Get
            Return TransPR16KsatUnit2
        End Get
        Set(ByVal Value As String)
            TransPR16KsatUnit2 = Value
        End Set
    End Property

    Public Property GuelphFlowRate() As Double
        Get
            Return TransGuelphFlowRate
        End Get
        Set(ByVal Value As Double)
            TransGuelphFlowRate = Value
        End Set
    End Property

    Public Property IsChanged() As Boolean
        Get
            Return TransIsChanged
        End Get
        Set(ByVal Value As Boolean)
            TransIsChanged = Value
        End Set
    End Property

    Public Property isLoaded() As Boolean
        Get
            Return TransIsLoaded
        End Get
        Set(ByVal Value As Boolean)
            TransIsLoaded = Value
        End Set
    End Property

    Public Property status() As Integer
        Get
            Return TransStatus
        End Get
        Set(ByVal Value As Integer)
            TransStatus = Value
        End Set
    End Property

    Public Property debugText() As String
        Get
            Return TransDebugText
        End Get
        Set(ByVal Value As String)
            TransDebugText = Value
            ' Each assignment to debugText raises debugCounter through its property, even when the
            ' text is unchanged.
            debugCounter += 1
        End Set
    End Property
    Public Property debugCounter() As Integer
        Get
            Return TransDebugCounter
        End Get
        Set(ByVal Value As Integer)
            TransDebugCounter = Value
        End Set
    End Property

    Private Sub PreCalcForKsat()
        Try
            ' Reservoir cross-section over sample cross-section, times sample length. Any
            ' exception from the calculation leaves the factor at 0, which makes a later
            ' falling-head Ksat 0.
            KsatFactor = SampleLength * CrossSectionalArea(ReservoirDiameter) / CrossSectionalArea(SampleDiameter)
        Catch ex As Exception
            KsatFactor = 0
        End Try
    End Sub

    Public Function PR16CalculateKsat() As Double

        ' constant head: Ksat from the adjusted flow rate
        If (IsConstantHead) Then
            ' Only the constant-head case is computed here: adjusted flow / sample area × (length
            ' / head height). In falling-head mode the function returns whatever the FallingHeadB
            ' setter last stored, so callers get a value in both modes.
            PR16Ksat = TransPR16AdjFlowRate / CrossSectionalArea(SampleDiameter) * (SampleLength / HeadHeight)
        End If
        Return PR16Ksat
    End Function

    ''' <summary>
    ''' Multiplies the raw rate by the temperature factor 0.000004·T² + 0.00005·T + 0.9979. At T =
    ''' 25 that is 0.0025 + 0.00125 + 0.9979 = 1.00165. The polynomial gives 1.0005 at T = 20, so
    ''' the exact-20 branch pins the factor to 1 there.
    ''' </summary>
    Private Sub CalculateAdjustedFlowRate()
        'calculate adjusted flow rate based on temperature
        If PR16Temperature = 20 Then
            TransPR16AdjFlowRate = TransPR16FlowRate
        Else
            TransPR16AdjFlowRate = TransPR16FlowRate * (0.000004 * PR16Temperature * PR16Temperature + 0.00005 * PR16Temperature + 0.9979)
        End If
    End Sub



    Public Function ConvertedPressure(ByVal PressureUnit As Integer) As Double
        ' Calibrates first, then converts the psi result to the requested unit code.
        Return ConvertFromPSI(CalibratedPressure(), PressureUnit)
    End Function

    Public Function CalibratedPressure() As Double
        ' Method 1 treats the coefficients as the quadratic that maps true pressure v to the
        ' scaled reading, Pressure = A·v² + B·v + C, and solves it for v.
        If CalibrationMethod = 1 Then
            Dim v As Double = 0
            ' With A = 0 this reduces to the line v = (Pressure − C) / B; if B is also 0, there is
            ' no solution and 0 is returned.
            If TransAdjPrsrA = 0 Then
                If TransAdjPrsrB <> 0 Then
                    v = (Pressure - TransAdjPrsrC) / TransAdjPrsrB
                End If
            Else
                Dim sqrtDiscriminant, T1, T2, a2 As Double
                ' A negative discriminant makes Math.Sqrt return NaN, and the NaN carries through
                ' to the result.
                sqrtDiscriminant = Math.Sqrt(TransAdjPrsrB * TransAdjPrsrB - 4 * TransAdjPrsrA * (TransAdjPrsrC - Pressure))
                a2 = TransAdjPrsrA * 2
                T1 = (-TransAdjPrsrB - sqrtDiscriminant) / a2
                T2 = (-TransAdjPrsrB + sqrtDiscriminant) / a2
                ' Of the two roots, the one nearer the raw reading is kept. For A = 0.01, B = 1, C
                ' = 0 and Pressure 2, the discriminant is 1.08, which gives roots of about −101.96
                ' and 1.96, so 1.96 is returned.
                If (Math.Abs(T1 - Pressure) < Math.Abs(T2 - Pressure)) Then
                    v = T1
                Else
                    v = T2
                End If
            End If
            Return v
        Else
            ' Any other method evaluates A + B·P + C·P³ directly. There is no squared term, so the
            ' coefficients mean something different from method 1.
            Return TransAdjPrsrA + TransAdjPrsrB * Pressure + TransAdjPrsrC * Pressure * Pressure * Pressure
        End If

    End Function
    Public Function ConvertFromPSI(ByVal PressureVal As Double, ByVal PressureUnit As Integer) As Double
        ' Unit code 1, and any code not matched below, returns psi unchanged. Codes 3 and 4 share
        ' one factor, and 9 through 11 share the cm-of-water factor, so those codes differ only in
        ' formatting.
        If PressureUnit = 2 Then
            PressureVal *= 0.068947573
        End If
        If PressureUnit = 3 Then
            PressureVal *= 6.8947573
        End If
        If PressureUnit = 4 Then
            PressureVal *= 6.8947573
        End If
        If PressureUnit = 5 Then
            PressureVal *= 68.947573
        End If
        If PressureUnit = 6 Then
            PressureVal *= 0.070306958
        End If
        If PressureUnit = 7 Then
            PressureVal *= 51.714933
        End If
        If PressureUnit = 8 Then
            PressureVal *= 2.0362544
        End If
        If (PressureUnit >= 9 And PressureUnit <= 11) Then
            PressureVal *= 70.3069578296 ' cm of water
        End If
        Return PressureVal
    End Function

    Public Function ConvertToPSI(ByVal PressureVal As Double, ByVal PressureUnit As Integer) As Double
        ' Inverse of ConvertFromPSI, dividing by the same factors, so a round trip with the same
        ' code returns the input.
        If PressureUnit = 2 Then
            PressureVal /= 0.068947573
        End If
        If PressureUnit = 3 Then
            PressureVal /= 6.8947573
        End If
        If PressureUnit = 4 Then
            PressureVal /= 6.8947573
        End If
        If PressureUnit = 5 Then
            PressureVal /= 68.947573
        End If
        If PressureUnit = 6 Then
            PressureVal /= 0.070306958
        End If
        If PressureUnit = 7 Then
            PressureVal /= 51.714933
        End If
        If PressureUnit = 8 Then
            PressureVal /= 2.0362544
        End If
        If (PressureUnit >= 9 And PressureUnit <= 11) Then
            PressureVal /= 70.3069578296 ' cm of water
        End If
        Return PressureVal
    End Function

    Public Sub UpdateAverages()
        ' Nothing is recorded until the transducer is loaded.
        If Not isLoaded Then Return
        ' The first call after loading only clears the flag, so that reading never enters the
        ' averages.
        If isFirstReading Then
            isFirstReading = False
            Return
        End If
        Dim v As Double = CalibratedPressure()

        ' The count stops at 50, matching the ring size.
        If (NumAveragesLoaded < 50) Then
            NumAveragesLoaded += 1
        End If
        ' Advance, then store: from 0 the first value goes to slot 1, and after slot 50 the index
        ' wraps back to 1.
        If (LastAveIndex < 50) Then
            LastAveIndex += 1
        Else
            LastAveIndex = 1
        End If
        Pressures(LastAveIndex) = v

        ' The burn-in copy writes at BurnInIndex before advancing. At index 90000, the array's
        ' last slot, the value is stored and capture switches itself off.
        If (isBurnInTest) Then
            burnInP(BurnInIndex) = v
            If (BurnInIndex < 90000) Then
                BurnInIndex += 1
            Else
                isBurnInTest = False
            End If
        End If

    End Sub
    Public Function StabilizedPressure(ByVal NumToAve As Integer, ByVal PressureUnit As Integer) As String
        If Not isLoaded Then Return "..."
        ' Asking for more values than are stored averages only what exists. With none stored, the
        ' sum 0 is divided by 0 and gives NaN, which the log writer replaces with ---.
        If (NumToAve > NumAveragesLoaded) Then
            NumToAve = NumAveragesLoaded
        End If
        Dim I, aveIndex As Integer
        Dim v As Double = 0
        aveIndex = LastAveIndex
        ' Walks backwards from the newest slot, wrapping from 1 to 50; with LastAveIndex 2 and
        ' NumToAve 4, it sums slots 2, 1, 50 and 49.
        For I = 1 To NumToAve
            v += Pressures(aveIndex)
            If aveIndex > 1 Then
                aveIndex -= 1
            Else
                aveIndex = 50
            End If
        Next
        ' The average is in psi, so it is converted before the unit-specific formatting.
        Return FormatPressure(ConvertFromPSI((v / NumToAve), PressureUnit), PressureUnit)
    End Function

    Public Function FormatPressure(ByVal PressureVal As Double, ByVal PressureUnit As Integer) As String
        ' Codes not listed below, including 0, fall back to one decimal place.
        Dim FormatStr As String = "0.0"

        If PressureUnit = 1 Then
            FormatStr = "0.00"
        End If
        If PressureUnit = 2 Then
            FormatStr = "0.0000"
        End If

        If PressureUnit = 3 Then
            FormatStr = "0.00"
        End If
        If PressureUnit = 4 Then
            FormatStr = "0.00"
        End If
        If PressureUnit = 5 Then
            FormatStr = "0.0"
        End If
        If PressureUnit = 6 Then
            FormatStr = "0.0000"
        End If
        If PressureUnit = 7 Then
            FormatStr = "0.0"
        End If
        If PressureUnit = 8 Then
            FormatStr = "0.0000"
        End If
        If PressureUnit = 9 Then
            FormatStr = "0.00"
        End If
        If PressureUnit = 10 Then
            FormatStr = "0.0"
        End If
        If PressureUnit = 11 Then
            ' PadRight sets the total width, and "0." is two characters, so DecimalsPressure = 2
            ' gives "0.00" and 0 leaves "0.".
            FormatStr = "0.".PadRight(GlobalVars.Settings.DecimalsPressure + 2, "0"c)

        End If
        ' Formats with the current culture's decimal separator.
        Return PressureVal.ToString(FormatStr)
    End Function
    ''' <summary>
    ''' Returns True only when a tick is taken and every file step succeeds. A tick needs logging
    ''' active, plus either manual mode or Now strictly between StartDate and EndDate, and more than
    ''' TransFreqSpan since LastReading. On any file error it shows a message box, sets isLogError
    ''' and returns False without touching LastReading, so the next call tries again.
    ''' </summary>
    Public Function LogReadingIfTimeToLog() As Boolean


        '
        'Look at virtual transducer info and log reading if it is time
        '
        If LoggingActive And (LoggingManual Or (Now > TransStartDate And Now < TransEndDate)) Then
            ' The test is strictly greater-than: with a 10-second span, a call exactly 10 s after
            ' the last reading waits for a later call.
            If (Now - TransLastReading) > TransFreqSpan Then
                ' its time to dump a reading.
                ' 1. check if log file exists
                ' 2. if not, recreate log file with header
                ' 3. append log file
                ' 4. save last log time
                ' 5. set changed flag so we know to update later

                ' 1. check if log file exists

                Dim f As String = LOGFOLDER & "\" & TranslogFile & ".txt"
                ' A missing file triggers folder creation and a fresh header line; an existing
                ' file is only appended to.
                If Not My.Computer.FileSystem.FileExists(f) Then
                    ' make sure the directory exists.
                    Dim i As Integer = f.LastIndexOf("\")
                    Dim mydir As String = ""
                    Dim myfile As String = f
                    ' The folder part is everything before the last backslash.
                    If i > -1 Then
                        mydir = f.Substring(0, i)
                        myfile = f.Substring(i + 1)
                        If Not My.Computer.FileSystem.DirectoryExists(mydir) Then
                            Try
                                My.Computer.FileSystem.CreateDirectory(mydir)
                            Catch ex As Exception
                                MessageBox.Show("Unable to create the folder in which to place the log file " & f & System.Environment.NewLine & ex.Message, "Error Creating Directory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                isLogError = True
                                Return False
                            End Try
                        End If
                    End If
                    ' 2. if not, recreate log file with header
                    Try

                        ' The header is written with append False, so the file starts with this
                        ' line.
                        My.Computer.FileSystem.WriteAllText(f, "Monitor Name," & " " & "Serial Number," & " " & "Date/Time," & " " & "Pressure," & " " & "Pressure Unit" & vbCrLf, False)
                    Catch ex As Exception
                        MessageBox.Show("Unable to create the log file " & f & System.Environment.NewLine & ex.Message, "Error Creating Log File", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        isLogError = True
                        Return False
                    End Try
                End If
                ' 3. append log file
                ' algorithm:
                '   a. insure stable pressure in some way
                '   b. log it
                Try
                    ' With one stored average or none, nothing is written, yet the code still goes
                    ' on to update LastReading and return True, so that tick counts as logged.
                    If NumAveragesLoaded > 1 Then ' not the 0th reading
                        ' The ten newest calibrated readings are averaged, then converted and
                        ' formatted in the log pressure unit.
                        Dim Pstr As String = StabilizedPressure(10, LogPUnit)
                        If (Pstr.ToLower() = "nan") Then
                            Pstr = "---"
                        End If
                        ' Each row follows the header's five columns: name, serial, local
                        ' timestamp, pressure and unit label, appended to the file.
                        My.Computer.FileSystem.WriteAllText(f, TransName & ", " & TransSerialNum & ", " & Now.ToString() & ", " & Pstr & ", " & PressureUnits(LogPUnit) & vbCrLf, True)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Unable to append readings to log file " & f & System.Environment.NewLine & ex.Message, "Error Writing to Log File", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    isLogError = True
                    Return False
                End Try

                ' 4. Save log times

                LastReading = Now

                ' 5. Update the GUI
                IsChanged = True
                Return True
            End If
        End If
        Return False
    End Function

    Public Sub StartBurnInTest()
        ' Preserve keeps earlier samples if the array already exists, but BurnInIndex restarts at
        ' 0, so a new run overwrites from the start of the 90001 slots.
        ReDim Preserve burnInP(0 To 90000) ' 125 hours, more or less
        BurnInIndex = 0
        isBurnInTest = True
    End Sub

    Public Sub StopBurnInTest()
        ' Stops capture without clearing data, so SaveBurnInTest can still write what was
        ' collected.
        isBurnInTest = False
    End Sub
    ''' <summary>
    ''' Returns a message for the user describing either success or the failure, rather than
    ''' throwing from the folder and file calls.
    ''' </summary>
    Public Function SaveBurnInTest() As String
        Dim f As String = "C:\SEC\Monitor\BurnInTest"
        Dim F2 As String
        If Not My.Computer.FileSystem.DirectoryExists(f) Then
            Try
                My.Computer.FileSystem.CreateDirectory(f)
            Catch ex As Exception
                F2 = "Unable to create the ''C:\SEC\Monitor\BurnInTest'' folder" & vbCrLf & ex.Message
                Return F2
            End Try
        End If
        ' The file name joins the trimmed Name and SerialNum; saving again for the same transducer
        ' replaces the earlier file, because the write does not append.
        f = f & "\" & "BurnInTest" & "_" & TransName.Trim() & "_" & TransSerialNum.Trim() & ".csv"
        Dim s As String
        Try
            ' One header row, then one calibrated psi value per line, in the order UpdateAverages
            ' stored them.
            s = "Pressure (PSI)" & vbCrLf
            ' BurnInIndex is the next slot to fill, so the loop stops before it.
            For i As Integer = 0 To BurnInIndex - 1
                s = s & burnInP(i).ToString() & vbCrLf
            Next
            ' The whole text is built first, then written in one call with append False.
            My.Computer.FileSystem.WriteAllText(f, s, False)
            F2 = BurnInIndex.ToString() & " readings have been saved to the log file" & vbCrLf & f
        Catch ex As Exception
            F2 = "Unable to append readings to log file " & f & vbCrLf & ex.Message
        End Try


        Return F2
    End Function
    ''' <summary>
    ''' Sets the logging interval that LogReadingIfTimeToLog waits for: freq seconds, minutes, hours
    ''' or days by unit (UNIT_SEC to UNIT_DAY); any other unit counts as seconds.
    ''' </summary>
    Public Sub SetFrequency(ByVal freq As Integer, ByVal unit As Integer)
        ' For example, Frequency 15 with FreqUnit UNIT_MIN gives a 15-minute span.
        If unit = UNIT_MIN Then
            TransFreqSpan = TimeSpan.FromMinutes(freq)
        ElseIf unit = UNIT_HOUR Then
            TransFreqSpan = TimeSpan.FromHours(freq)
        ElseIf unit = UNIT_DAY Then
            TransFreqSpan = TimeSpan.FromDays(freq)
        Else
            TransFreqSpan = TimeSpan.FromSeconds(freq)
        End If
    End Sub
    Public Function FormatTemp(ByVal TempVal As Double) As String
        ' One decimal place, using the current culture's separator.
        Return TempVal.ToString("0.0")
    End Function
    ''' <summary>
    ''' Unit 1, and any code not listed, is Celsius; 2 is Fahrenheit and 3 Kelvin, as
    ''' TemperatureUnits numbers them. ConvertFromCelsius is the exact inverse.
    ''' </summary>
    Public Function ConvertToCelsius(ByVal TempVal As Double, ByVal TempUnit As Integer) As Double
        If TempUnit = 2 Then
            ' For example, 212 becomes (212 − 32) × 5 / 9 = 100.
            TempVal = (TempVal - 32) * 5 / 9
        End If
        If TempUnit = 3 Then
            TempVal -= 273.15
        End If
        Return TempVal
    End Function
    Public Function ConvertFromCelsius(ByVal TempVal As Double, ByVal TempUnit As Integer) As Double
        If TempUnit = 2 Then
            ' For example, 100 becomes 100 × 9 / 5 + 32 = 212, undoing ConvertToCelsius.
            TempVal = TempVal * 9 / 5 + 32
        End If
        If TempUnit = 3 Then
            TempVal += 273.15
        End If
        Return TempVal
    End Function
End Class
