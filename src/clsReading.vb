''' <summary>
''' This class contains information about a given Reading, including the time of the reading
''' and the level.
''' </summary>
''' <remarks>
''' This information will reside in the Readings.csv text file in the location path (The MonitorTransducer4 directory under
''' My Documents.
''' </remarks>
Public Class clsReading

    ''' <summary>The exact time the Reading was taken, stored as a System.DateTime object</summary>
    Private ReadingTime As Date 'system date time
    ''' <summary>The interval time from previous Reading</summary>
    Private ReadingIntervalTime As Long 'in seconds
    ''' <summary>The measured level of H2O at the time of the reading</summary>
    Private ReadingLevel As Double 'in metres
    ''' <summary>The difference in water level between this reading and last reading.</summary>
    Private ReadingIntervalLevelOfFall As Double 'in metres, positive is drop, negative is rise.
    ''' <summary>Keep track of whether Reading is valid (true) or a timeout (false)</summary>
    Private ReadingValid As Boolean 'false means non-reading due to wait time.
    Public Rsquared As Double

    ''' <summary>Constructor makes a new reading with the time, level, and Reading label and sets the timestamp</summary>
    Public Sub New(ByVal NewTime As Date, _
                                ByVal NewLevel As Double, _
                                ByVal IsTimeoutReading As Boolean)
        ReadingTime = NewTime
        ReadingLevel = NewLevel
        ' The flag is inverted: True from the caller marks a timeout and is stored as not valid.
        ' Interval time and level of fall stay 0 until they are set.
        ReadingValid = Not IsTimeoutReading
    End Sub

    ''' <summary>Reads or sets the Reading time stamp</summary>
    Public Property ReadTime() As Date
        Get
            Return ReadingTime
        End Get
        Set(ByVal value As Date)
            ReadingTime = value
        End Set
    End Property
    ''' <summary>Reads or sets the exact time since last reading</summary>
    Public Property ReadIntervalTime() As Long
        Get
            Return ReadingIntervalTime
        End Get
        Set(ByVal value As Long)
            ReadingIntervalTime = value
        End Set
    End Property
    ''' <summary>Reads or sets the Reading level of H2O</summary>
    Public Property ReadLevel() As Double
        Get
            Return ReadingLevel
        End Get
        Set(ByVal value As Double)
            ReadingLevel = value
        End Set
    End Property

    ''' <summary>Reads or sets the level of fall since last reading</summary>
    Public Property ReadIntervalLevelOfFall() As Double
        Get
            Return ReadingIntervalLevelOfFall
        End Get
        Set(ByVal value As Double)
            ReadingIntervalLevelOfFall = value
        End Set
    End Property

    ''' <summary>Reads or sets whether Reading is valid.</summary>
    Public Property ReadValid() As Boolean
        Get
            Return ReadingValid
        End Get
        Set(ByVal value As Boolean)
            ReadingValid = value
        End Set
    End Property

    ''' <summary>Computes the rate of fall over the Reading interval</summary>
    Public Function RateOfFall() As Double
        ' Fall in metres over time in seconds, times 60, gives metres per minute. For example,
        ' 0.012 m over 30 s gives 0.012 / 30 * 60 = 0.024. The division is done in Double, so a
        ' zero interval gives infinity or NaN rather than an exception. A rise gives a negative
        ' rate.
        Return ReadingIntervalLevelOfFall / ReadingIntervalTime * 60
    End Function

End Class
