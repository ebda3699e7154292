''' <summary>
''' Combines two single-head borehole campaigns at different heads into a two-head result, and also
''' averages their own results. Both heads share the directory given to the constructor.
''' CalculateDoubleAndAverage reads each head's steady rate of fall, head height and shape factor,
''' plus head 1's radius and area, so both heads need their steady values and CalculateResults
''' applied first. SaveCampaignFile writes a summary row followed by each head's file text.
''' LoadCampaignFile splits such a file back into the two heads.
''' </summary>
Public Class clsCampaignDouble
    Private SingleHead1 As clsCampaignSingle
    Private SingleHead2 As clsCampaignSingle
    Private CampaignDate As String
    Private CampaignTime As String
    ''' <summary>
    ''' Unit codes for length and time, used only to build the unit label in the saved header; no
    ''' stored value is converted with them.
    ''' </summary>
    Private KfsUnitLength As Integer
    Private KfsUnitTime As Integer
    Private DoubleKfs As Double
    Private DoublePhiM As Double
    Private AverageKfs As Double
    Private AveragePhiM As Double
    Private DoubleFlowRate As Double
    Private DoubleSorptivity As Double
    Private DoubleThetaFS As Double
    Private DoubleThetaI As Double
    Private CampaignDirectory As String

    Public Sub New(ByVal ReadDirectory As String)
        SingleHead1 = New clsCampaignSingle(ReadDirectory)
        SingleHead2 = New clsCampaignSingle(ReadDirectory)
        CampaignDirectory = ReadDirectory
    End Sub

    Public Property Single1() As clsCampaignSingle
        Get
            Return SingleHead1
        End Get
        Set(ByVal value As clsCampaignSingle)
            SingleHead1 = value
        End Set
    End Property
    Public Property Single2() As clsCampaignSingle
        Get
            Return SingleHead2
        End Get
        Set(ByVal value As clsCampaignSingle)
            SingleHead2 = value
        End Set
    End Property
    Public Property ReadDate() As String
        Get
            Return CampaignDate
        End Get
        Set(ByVal value As String)
            CampaignDate = value
        End Set
    End Property
    Public Property ReadTime() As String
        Get
            Return CampaignTime
        End Get
        Set(ByVal value As String)
            CampaignTime = value
        End Set
    End Property
    Public Property KfsUnit1() As Integer
        Get
            Return KfsUnitLength
        End Get
        Set(ByVal value As Integer)
            KfsUnitLength = value
        End Set
    End Property
    Public Property KfsUnit2() As Integer
        Get
            Return KfsUnitTime
        End Get
        Set(ByVal value As Integer)
            KfsUnitTime = value
        End Set
    End Property
    Public ReadOnly Property Kfs() As Double
        Get
            Return DoubleKfs
        End Get
    End Property
    Public ReadOnly Property PhiM() As Double
        Get
            Return DoublePhiM
        End Get
    End Property
    Public ReadOnly Property AveKfs() As Double
        Get
            Return AverageKfs
        End Get
    End Property
    Public ReadOnly Property AvePhiM() As Double
        Get
            Return AveragePhiM
        End Get
    End Property
    Public ReadOnly Property FlowRate() As Double
        Get
            Return DoubleFlowRate
        End Get
    End Property
    Public ReadOnly Property Sorptivity() As Double
        Get
            Return DoubleSorptivity
        End Get
    End Property
    Public ReadOnly Property ThetaFS() As Double
        Get
            Return DoubleThetaFS
        End Get
    End Property
    Public ReadOnly Property ThetaI() As Double
        Get
            Return DoubleThetaI
        End Get
    End Property
    ''' <summary>
    ''' Slashes in the date and colons in the time become dashes so both can sit in a file name. The
    ''' directory is joined as is, so it must end with a path separator.
    ''' </summary>
    Public Function PathFileName() As String
        Return CampaignDirectory & "DoubleHead_" & CampaignDate.Replace("/", "-").Trim & "_" & _
            CampaignTime.Replace(":", "-").Trim & ".csv"
    End Function
    Public Sub CalculateDoubleAndAverage()
        Dim DoubleROF1 As Double = SingleHead1.SteadyRateOfFall
        Dim DoubleROF2 As Double = SingleHead2.SteadyRateOfFall
        Dim DoubleH1 As Double = SingleHead1.HeadHeight
        Dim DoubleH2 As Double = SingleHead2.HeadHeight
        Dim DoubleRadius As Double = SingleHead1.BoreholeRadius
        Dim ReservoirArea As Double = SingleHead1.ReservoirArea
        ' Rate of fall (cm/min) times area (cm2) gives cm3/min; dividing by 60 gives cm3/s.
        Dim DoubleQ1 As Double = DoubleROF1 * ReservoirArea / 60
        Dim DoubleQ2 As Double = DoubleROF2 * ReservoirArea / 60
        Dim DoubleC1 As Double = SingleHead1.ShapeFactor
        Dim DoubleC2 As Double = SingleHead2.ShapeFactor
        ' Common denominator of the two-head solution. Abs keeps the first term positive whichever
        ' head is higher. Equal heads with equal shape factors make it zero, and the Double
        ' divisions below give infinity or NaN instead of throwing.
        Dim TempC As Double = Math.PI * (2 * DoubleH1 * DoubleH2 * Math.Abs(DoubleH2 - DoubleH1) + DoubleRadius * DoubleRadius * (DoubleH1 * DoubleC2 - DoubleH2 * DoubleC1))
        Dim Omega11, Omega12, Omega21, Omega22 As Double
        ' Weights of the two simultaneous equations: Kfs = Ω12·Q2 − Ω11·Q1 and PhiM = Ω21·Q1 −
        ' Ω22·Q2.
        Omega11 = DoubleH2 * DoubleC1 / TempC
        Omega12 = DoubleH1 * DoubleC2 / TempC
        Omega21 = (2 * DoubleH2 * DoubleH2 + DoubleRadius * DoubleRadius * DoubleC2) * DoubleC1 / (2 * TempC)
        Omega22 = (2 * DoubleH1 * DoubleH1 + DoubleRadius * DoubleRadius * DoubleC1) * DoubleC2 / (2 * TempC)
        ' × 60 converts Kfs and PhiM from per second to per minute.
        DoubleKfs = (Omega12 * DoubleQ2 - Omega11 * DoubleQ1) * 60
        DoublePhiM = (Omega21 * DoubleQ1 - Omega22 * DoubleQ2) * 60
        ' Each head's Kfs and Phim are -1 when CalculateResults found no steady state, and that -1
        ' enters the average unchanged.
        AverageKfs = (SingleHead1.Kfs + SingleHead2.Kfs) / 2
        AveragePhiM = (SingleHead1.Phim + SingleHead2.Phim) / 2
    End Sub
    Public Sub LoadCampaignFile(ByVal FileNameToLoad As String)
        Dim WholeFileString As String = My.Computer.FileSystem.ReadAllText(FileNameToLoad)
        Dim S() As String = WholeFileString.Split(ControlChars.CrLf)
        Dim SingleIdx As Integer = -1
        ' The saved layout is header, data row, blank line and then the "5 cm Campaign" marker at
        ' index 3, so a shorter file is ignored.
        If S.Count > 19 Then    'big enough to be saved properly
            If S(3).Trim = "5 cm Campaign" Then     'Saved in proper format
                'Search for location of the Single Campaign for Head #2
                For i As Integer = 4 To S.Count - 5
                    If S(i).Trim = "10 cm Campaign" Then
                        SingleIdx = i
                        Exit For
                    End If
                Next
                ' SingleIdx stays -1 when no second marker is found, which makes this test fail,
                ' so nothing is loaded and all fields keep their previous values.
                If SingleIdx > 8 Then   'Object from File is large enough
                    Dim Strings1() As String = S(1).Split(",")
                    CampaignDate = Strings1(0).Trim
                    CampaignTime = Strings1(1).Trim
                    ' Field order matches the data row SaveCampaignFile writes: date, time, double
                    ' Phi, double Kfs, average Phi, average Kfs. Val returns 0 for text that isn't
                    ' a number.
                    DoublePhiM = Val(Strings1(2))
                    DoubleKfs = Val(Strings1(3))
                    AveragePhiM = Val(Strings1(4))
                    AverageKfs = Val(Strings1(5))
                    Dim SingleFileText As String = S(4)
                    ' Stopping at SingleIdx - 2 drops the blank line that SaveCampaignFile writes
                    ' just before the second marker.
                    For i As Integer = 5 To SingleIdx - 2
                        SingleFileText &= vbCrLf & S(i)
                    Next
                    SingleHead1.LoadFromText(SingleFileText)

                    SingleFileText = S(SingleIdx + 1)
                    For i As Integer = SingleIdx + 2 To S.Count - 1
                        SingleFileText &= vbCrLf & S(i)
                    Next
                    SingleHead2.LoadFromText(SingleFileText)
                End If
            End If
        End If
    End Sub
    Public Sub SaveCampaignFile()
        ' Unit text comes from GlobalVars using the same code pairs as KfsUnit1 and KfsUnit2.
        Dim UnitText As String = GlobalVars.GetKsatUnitText(1, KfsUnitLength) & "/" & GlobalVars.GetKsatUnitText(2, KfsUnitTime)
        Dim HeaderString As String = "Calculation Date, Time, Double Method Phi (cm2/min), " & _
            "Double Method Kfs (" & UnitText & "), Average Method Phi (cm2/min), Average Method Kfs (" & UnitText & ")" & vbCrLf
        Dim DataString As String = ReadDate & "," & ReadTime & "," & DoublePhiM & "," & DoubleKfs & _
             "," & AveragePhiM & "," & AverageKfs & vbCrLf

        ' Overwrites any existing file. GetFileContents reads each head's last written or loaded
        ' file, so both files must still exist under those names.
        My.Computer.FileSystem.WriteAllText(PathFileName(), HeaderString & DataString & vbCrLf & _
            "5 cm Campaign" & vbCrLf & SingleHead1.GetFileContents() & vbCrLf & vbCrLf & _
            "10 cm Campaign" & vbCrLf & SingleHead2.GetFileContents, False)
    End Sub
End Class
