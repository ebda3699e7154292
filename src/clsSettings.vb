''' <summary>
''' User settings are held as one comma-separated line of 16 fields in Settings.txt under
''' GuelphLocationsPath.
''' </summary>
Public Class clsSettings
    ''' <summary>Location information -- LastLocation string contains the current location that the user is working in</summary>
    Private LastLocation As String
    ''' <summary>Site information -- LastSite string contains the current site that the user is working in</summary>
    Private LastSite As String

    ''' <summary>Head height (in cm) between instrument and H2O at start of pump test.</summary>
    Private LastHeadHeight As Integer
    ''' <summary>Radius of the casing above the water in the well.  Assumed constant during pump test.</summary>
    Private LastRCA As Double
    ''' <summary>Measurement time interval (typically 1s, 2s, or more)</summary>
    Private LastTimeInterval As Integer
    ''' <summary>Units for the measurement time (0 = minutes, 1 = seconds, 2 = ms)</summary>
    Private LastTimeUnit As Integer
    ''' <summary>Threshhold percentage in variation in range to decide a well value is 'steady'</summary>
    Private LastSteadyPercent As Integer
    ''' <summary>Last number of consecutive readings required before a well value is deemed 'steady'</summary>
    Private LastSteadyConsecutiveReadings As Integer
    ''' <summary>Last KFS Unit for range on KFS #1</summary>
    Private LastKfsUnit1 As Integer
    ''' <summary>Last KFS Unit for range on KFS #2</summary>
    Private LastKfsUnit2 As Integer
    ''' <summary>Should MT play sound at measurement time?</summary>
    Private LastAlertReading As Boolean
    '<summary>Last alert-on-steady setting</summary>
    Private LastAlertSteady As Boolean

    '<summary>Returns the number of float observations to average for each reported value</summary>
    Private SettingsNumAverages As Integer
    ' Return the decimal count for the three values pressure, level, rate
    Private SettingsDecimalsPressure As Integer
    Private SettingsDecimalsLevel As Integer
    Private SettingsDecimalsRate As Integer

    Public Sub New()
        ' Construction always touches the disk: the directory may be created and Settings.txt may
        ' be written.
        LoadSettings()  'by loading settings in New, we don't need to call this separately
    End Sub

    '<summary>Accessor for the LastLocation string</summary>
    Public Property Location() As String
        Get
            Return LastLocation
        End Get
        Set(ByVal value As String)
            LastLocation = value
        End Set
    End Property

    ''' <summary>Accessor for the LastSite string</summary>
    Public Property Site() As String
        Get
            Return LastSite
        End Get
        Set(ByVal value As String)
            LastSite = value
        End Set
    End Property
    ''' <summary>Accessor for the LastHeadHeight Integer</summary>
    Public Property HeadHeight() As Integer
        Get
            Return LastHeadHeight
        End Get
        Set(ByVal value As Integer)
            LastHeadHeight = value
        End Set
    End Property
    ''' <summary>Accessor for the LastRCA value (in cm^2)</summary>
    Public Property RCA() As Double
        Get
            Return LastRCA
        End Get
        Set(ByVal value As Double)
            LastRCA = value
        End Set
    End Property
    ''' <summary>Accessor for the LastTimeInterval Integer</summary>
    Public Property TimeInterval() As Integer
        Get
            Return LastTimeInterval
        End Get
        Set(ByVal value As Integer)
            LastTimeInterval = value
        End Set
    End Property
    ''' <summary>Accessor for the LastTimeUnit Integer.  0 = minutes, 1 = seconds, 2 = ms</summary>
    Public Property TimeUnit() As Integer
        Get
            Return LastTimeUnit
        End Get
        Set(ByVal value As Integer)
            LastTimeUnit = value
        End Set
    End Property
    ''' <summary>Accessor for the LastSteadyPercent</summary>
    Public Property SteadyPercent() As Integer
        Get
            Return LastSteadyPercent
        End Get
        Set(ByVal value As Integer)
            LastSteadyPercent = value
        End Set
    End Property
    ''' <summary>Accessor for the LastSteadyConsecutiveReadings integer</summary>
    Public Property SteadyConsecutiveReadings() As Integer
        Get
            Return LastSteadyConsecutiveReadings
        End Get
        Set(ByVal value As Integer)
            LastSteadyConsecutiveReadings = value
        End Set
    End Property
    ''' <summary>Accessor for the LastKfsUnit1 Integer</summary>
    Public Property KfsUnit1() As Integer
        Get
            Return LastKfsUnit1
        End Get
        Set(ByVal value As Integer)
            LastKfsUnit1 = value
        End Set
    End Property
    ''' <summary>Accessor for the LastKfsUnit2 Integer</summary>
    Public Property KfsUnit2() As Integer
        Get
            Return LastKfsUnit2
        End Get
        Set(ByVal value As Integer)
            LastKfsUnit2 = value
        End Set
    End Property
    ''' <summary>Accessor for the LastAlertReading Boolean</summary>
    Public Property AlertReading() As Boolean
        Get
            Return LastAlertReading
        End Get
        Set(ByVal value As Boolean)
            LastAlertReading = value
        End Set
    End Property
    ''' <summary>Accessor for the LastAlert Boolean</summary>
    Public Property AlertSteady() As Boolean
        Get
            Return LastAlertSteady
        End Get
        Set(ByVal value As Boolean)
            LastAlertSteady = value
        End Set
    End Property

    ''' <summary>Accessor for the number of pressure samples for average</summary>
    Public Property NumAverages() As Integer
        Get
            Return SettingsNumAverages
        End Get
        Set(ByVal value As Integer)
            SettingsNumAverages = value
        End Set
    End Property

    ''' <summary>Accessor for the display decimal precision for pressure</summary>
    Public Property DecimalsPressure() As Integer
        Get
            Return SettingsDecimalsPressure
        End Get
        Set(ByVal value As Integer)
            SettingsDecimalsPressure = value
        End Set
    End Property

    ''' <summary>Accessor for the display decimal precision for level</summary>
    Public Property DecimalsLevel() As Integer
        Get
            Return SettingsDecimalsLevel
        End Get
        Set(ByVal value As Integer)
            SettingsDecimalsLevel = value
        End Set
    End Property

    ''' <summary>Accessor for the display decimal precision for rate</summary>
    Public Property DecimalsRate() As Integer
        Get
            Return SettingsDecimalsRate
        End Get
        Set(ByVal value As Integer)
            SettingsDecimalsRate = value
        End Set
    End Property

    ''' <summary>Load the Settings for MT app including location, etc. from the Settings.txt file; write to file if the file doesn't exist</summary>
    Public Sub LoadSettings()
        Dim TempGuelphPath As String = GlobalVars.GuelphLocationsPath

        If My.Computer.FileSystem.DirectoryExists(TempGuelphPath) Then
            ' Any failure here, such as a missing file or a value CInt or CDbl cannot convert,
            ' drops to the defaults below. The defaults replace every field, so no partly loaded
            ' mix survives.
            Try
                'read all the settings from the file
                Dim TempSettingText As String = My.Computer.FileSystem.ReadAllText(TempGuelphPath & "Settings.txt")
                'and split the string on the commas
                Dim SettingsString() As String = TempSettingText.Split(CType(",", Char))
                'make sure we got 16 settings
                If SettingsString.Count = 16 Then
                    ' Commas in the names are stored as back quotes, as in the borehole file.
                    LastLocation = SettingsString(0).Replace("`", ",")
                    LastSite = SettingsString(1).Replace("`", ",")
                    LastHeadHeight = CInt(SettingsString(2))
                    LastRCA = CDbl(SettingsString(3))
                    LastTimeInterval = CInt(SettingsString(4))
                    LastTimeUnit = CInt(SettingsString(5))
                    LastSteadyPercent = CInt(SettingsString(6))
                    LastSteadyConsecutiveReadings = CInt(SettingsString(7))
                    LastKfsUnit1 = CInt(SettingsString(8))
                    LastKfsUnit2 = CInt(SettingsString(9))
                    ' Any value other than T reads as False.
                    LastAlertReading = SettingsString(10) = "T"
                    LastAlertSteady = SettingsString(11) = "T"
                    SettingsNumAverages = CInt(SettingsString(12))
                    ' The file order is level, pressure, rate, and SaveSettings must write the
                    ' same order.
                    SettingsDecimalsLevel = CInt(SettingsString(13))
                    SettingsDecimalsPressure = CInt(SettingsString(14))
                    SettingsDecimalsRate = CInt(SettingsString(15))
                    ' Constrain values to safe range
                    SettingsNumAverages = Math.Max(Math.Min(SettingsNumAverages, 10), 1)
                    SettingsDecimalsLevel = Math.Max(Math.Min(SettingsDecimalsLevel, 4), 0)
                    SettingsDecimalsPressure = Math.Max(Math.Min(SettingsDecimalsPressure, 4), 0)
                    SettingsDecimalsRate = Math.Max(Math.Min(SettingsDecimalsRate, 4), 0)
                    ' A good load returns here, skipping the defaults and leaving the file as it
                    ' was.
                    Exit Sub
                End If
            Catch ex As Exception   'settings read error
                'do nothing, just let it go into default settings
            End Try
        Else
            ' A newly created folder holds no settings file yet, so execution continues to the
            ' defaults.
            My.Computer.FileSystem.CreateDirectory(TempGuelphPath)
        End If
        'at this point the file isn't present or we had a format error, jump out and set default settings

        LastLocation = ""
        LastSite = ""
        LastHeadHeight = 5
        LastRCA = 35.22 ' ----  Based on nominal 5 cm casing !!
        LastTimeInterval = 1
        LastTimeUnit = 2
        LastSteadyPercent = 5
        LastSteadyConsecutiveReadings = 5
        LastKfsUnit1 = 1
        LastKfsUnit2 = 1
        LastAlertReading = False
        LastAlertSteady = False
        SettingsNumAverages = 4
        SettingsDecimalsLevel = 1
        SettingsDecimalsPressure = 1
        SettingsDecimalsRate = 2

        ' Defaults are written straight back, so an unreadable or malformed file is overwritten
        ' and its old contents are lost.
        SaveSettings()

    End Sub

    ''' <summary>Write the Settings settings to the file</summary>
    Public Sub SaveSettings()
        Dim TempGuelphPath As String = GlobalVars.GuelphLocationsPath

        ' Field positions must match the indexes read in LoadSettings. Booleans go out as T or F,
        ' and commas in the location and site names as back quotes.
        Dim SettingsString As String = LastLocation.Replace(",", "`") & "," & LastSite.Replace(",", "`") & "," & LastHeadHeight & "," & _
                            LastRCA & "," & LastTimeInterval & "," & _
                            LastTimeUnit & "," & LastSteadyPercent & "," & LastSteadyConsecutiveReadings & "," & _
                            LastKfsUnit1 & "," & LastKfsUnit2 & "," & If(LastAlertReading, "T", "F") & "," & _
                            If(LastAlertSteady, "T", "F") & "," & _
                            SettingsNumAverages & "," & SettingsDecimalsLevel & "," & SettingsDecimalsPressure & "," & SettingsDecimalsRate
        ' False overwrites the whole file rather than appending.
        My.Computer.FileSystem.WriteAllText(TempGuelphPath & "Settings.txt", SettingsString, False)
    End Sub
End Class
