''' <summary>
''' Holds one reading's timestamp, pressure and temperature; the timestamp is kept as a Date but
''' read and written as a string.
''' </summary>
Public Class Reading

    Public Property DateTime() As String
        Get
            Return ReadDateTime
        End Get
        Set(ByVal NewDateTime As String)
            ' The string is converted to a Date here, so text that cannot be parsed as a date
            ' raises an exception.
            ReadDateTime = NewDateTime
        End Set
    End Property

    Public Property Pressure() As Double
        Get
            Return ReadPressure
        End Get
        Set(ByVal NewReading As Double)
            ReadPressure = NewReading
        End Set
    End Property
    Public Property Temperature() As Double
        Get
            Return ReadTemp
        End Get
        Set(ByVal NewTemp As Double)
            ReadTemp = NewTemp
        End Set
    End Property
    Private ReadDateTime As Date
    Private ReadPressure As Double
    Private ReadTemp As Double

End Class
