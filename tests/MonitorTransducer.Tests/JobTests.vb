Imports System.Threading

''' <summary>The jobs, each through the program's own code: devices, the EEPROM, PR16 and Guelph rules.</summary>
<Collection("Monitors")>
Public Class JobTests

    ''' <summary>Runs the program's device loop against simulated Monitors until check holds or 10 s pass.</summary>
    Private Shared Function RunDevices(ByVal folder As String, ByVal check As Func(Of Boolean), Optional ByVal restart As Boolean = True) As Boolean
        ' The device loop takes its devices from the folder named in MCP2210_DEVICES, one per
        ' subfolder, so each run sees only the Monitors this test made.
        Environment.SetEnvironmentVariable("MCP2210_DEVICES", folder)
        ' The loop is inclusive and covers MaxPanels * 2 + 1 slots. With restart False, slot 0
        ' keeps its Transducer object, so a caller holding it sees the new run's readings and the
        ' state it set, while every other slot is replaced.
        For i As Integer = 0 To GlobalVars.MaxPanels * 2
            If restart Or i > 0 Then GlobalVars.transdcrs(i) = New Transducer
        Next
        GlobalVars.deviceCount = 0
        Dim comm As New DeviceCommunication
        Dim loopThread As New Thread(AddressOf comm.MainLoop) With {.IsBackground = True}
        loopThread.Start()
        Dim ok As Boolean = False
        ' There are at most 100 checks, each after a 100 ms sleep, which gives about 10 s. The
        ' first check comes only after 100 ms, even when the condition already holds.
        For tries As Integer = 1 To 100
            Thread.Sleep(100)
            If check() Then ok = True : Exit For
        Next
        ' The loop thread is aborted and then joined, so it has ended before the result returns
        ' and cannot touch the shared slots during the assertions or the next run.
        loopThread.Abort()
        loopThread.Join()
        Return ok
    End Function

    ''' <summary>
    ''' Each argument becomes a folder SN0, SN1 and so on, holding that text as its pressure.txt.
    ''' NewDevices("2.5", "-1.25") makes SN0 read 2.5 and SN1 read -1.25, and the GUID keeps each
    ''' call's folder apart.
    ''' </summary>
    Private Shared Function NewDevices(ParamArray psi As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "devices" & Guid.NewGuid().ToString("N"))
        For i As Integer = 0 To psi.Length - 1
            Directory.CreateDirectory(Path.Combine(folder, "SN" & i))
            File.WriteAllText(Path.Combine(folder, "SN" & i, "pressure.txt"), psi(i))
        Next
        Return folder
    End Function

    <Fact>
    Public Sub StartFindsTheMonitorsAndReadsTheirPressure()
        ' Twelve Monitors, more than eleven handles.
        Dim folder As String = NewDevices("2.5", "-1.25", "1", "1", "1", "1", "1", "1", "1", "1", "1", "1")
        ' Waits until all twelve are counted and the twelfth, at index 11, is loaded with a
        ' nonzero raw pressure.
        Assert.True(RunDevices(folder, Function() GlobalVars.deviceCount = 12 AndAlso GlobalVars.transdcrs(11).isLoaded AndAlso GlobalVars.transdcrs(11).Pressure <> 0))
        Assert.Equal("SN0", GlobalVars.transdcrs(0).MfgSerialNum)
        ' The calibrated value equals the text in pressure.txt to three decimals, for SN1's
        ' negative reading too.
        Assert.Equal(2.5, GlobalVars.transdcrs(0).CalibratedPressure(), 3)
        Assert.Equal(-1.25, GlobalVars.transdcrs(1).CalibratedPressure(), 3)
        ' A transfer that fails on a Monitor still counted reopens it, and its readings go on.
        Dim first As Transducer = GlobalVars.transdcrs(0)
        ' Slot 0 is kept in the second run, so its handle changes when the new loop opens the
        ' device. Only then does the check close that handle and write 3, and it passes once the
        ' reading reaches 3, after the device is opened again.
        Dim oldHandle As IntPtr = first.FileHandle
        Dim closed As Boolean = False
        Assert.True(RunDevices(folder, Function()
                                           ' closed makes the close and the file write happen on
                                           ' one check only; later checks just wait for the new
                                           ' reading.
                                           If Not closed AndAlso first.FileHandle <> oldHandle Then
                                               closed = True
                                               mcp2210_dll_m.MCP2210.M_Mcp2210_Close(first.FileHandle)
                                               File.WriteAllText(Path.Combine(folder, "SN0", "pressure.txt"), "3")
                                           End If
                                           Return closed AndAlso Math.Abs(first.CalibratedPressure() - 3) < 0.001
                                       End Function, False))
    End Sub

    <Fact>
    Public Sub SettingsAndZeroAreSavedOnTheDeviceAndReadBack()
        Dim folder As String = NewDevices("1.0")
        ' Steady-state values that another program put on the EEPROM are kept.
        Dim image(255) As Byte
        ' These bytes are set before the first load, and byte 98 is checked after the settings are
        ' saved.
        image(98) = 90
        image(99) = 3
        File.WriteAllBytes(Path.Combine(folder, "SN0", "eeprom.bin"), image)
        Assert.True(RunDevices(folder, Function() GlobalVars.transdcrs(0).isLoaded))
        Dim t As Transducer = GlobalVars.transdcrs(0)
        t.Name = "Tank One"
        t.SerialNum = "T100"
        t.Model = 3
        t.LogPUnit = 3
        t.Gain = 64
        t.FreqUnit = 4
        t.CalibrationMethod = 2
        t.AdjPrsrA = -0.75
        t.StartDate = #12/3/2026 10:00:00 AM#
        ' The loop writes the marked settings to the device; the next run passes once IsChanged is
        ' False again.
        t.IsChanged = True
        ' With restart False, t stays in slot 0, so the loop sees the very object whose settings
        ' were changed.
        Assert.True(RunDevices(folder, Function() Not t.IsChanged, False))
        Assert.Equal(90, CInt(File.ReadAllBytes(Path.Combine(folder, "SN0", "eeprom.bin"))(98)))
        ' Read back under a day-first regional setting.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            ' With restart True every Transducer is new, so each value checked below comes from
            ' the device's EEPROM.
            Assert.True(RunDevices(folder, Function() GlobalVars.transdcrs(0).isLoaded AndAlso GlobalVars.transdcrs(0).Pressure <> 0))
        Finally
            ' Reset in Finally so later tests run under the default culture even if this run
            ' fails.
            Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
        End Try
        Dim back As Transducer = GlobalVars.transdcrs(0)
        Assert.Equal(#12/3/2026 10:00:00 AM#, back.StartDate)
        Assert.Equal("Tank One", back.Name)
        Assert.Equal("T100", back.SerialNum)
        Assert.Equal("5306PV15", back.ModelName)
        Assert.Equal(3, back.LogPUnit)
        Assert.Equal(64, back.Gain)
        Assert.Equal(4, back.FreqUnit)
        Assert.Equal(2, back.CalibrationMethod)
        ' pressure.txt holds 1.0 and the saved AdjPrsrA is -0.75, giving 1.0 - 0.75 = 0.25.
        Assert.Equal(0.25, back.CalibratedPressure(), 2)
    End Sub

    <Fact>
    Public Sub ScheduledLoggingOnlyInsideItsWindow()
        Dim trans As New Transducer With {.LogFile = "Window" & Guid.NewGuid().ToString("N").Substring(0, 6),
            .LoggingActive = True, .LoggingManual = False, .Frequency = 5, .FreqUnit = 1}
        ' The window opens an hour from now, so this call must not log, though a minute has passed
        ' since the last reading.
        trans.StartDate = Now.AddHours(1)
        trans.EndDate = Now.AddHours(2)
        trans.LastReading = Now.AddMinutes(-1)
        Assert.False(trans.LogReadingIfTimeToLog())
        ' Moving the start an hour back puts now inside the window, whose end is still an hour
        ' ahead, and the call logs.
        trans.StartDate = Now.AddHours(-1)
        Assert.True(trans.LogReadingIfTimeToLog())
        trans.LoggingActive = False
        ' LastReading is set back a minute again, so this call differs from the logging one only
        ' in LoggingActive.
        trans.LastReading = Now.AddMinutes(-1)
        Assert.False(trans.LogReadingIfTimeToLog())
    End Sub

    <Fact>
    Public Sub LoggedValueIsTheAverageOfTheLastReadingsInTheLogUnit()
        Dim t As New Transducer With {.isLoaded = True, .Gain = 32}
        ' This call comes before any pressure is set. The expected mean is of 1000, 2000 and 3000
        ' alone, which is 2000; a zero from this call would make it 1500.
        t.UpdateAverages()
        For Each raw As Integer In {1000, 2000, 3000}
            t.Pressure = raw
            t.UpdateAverages()
        Next
        ' 2000 times this factor is 0.871738, shown as "0.87" in unit 1.
        Dim psi As Double = 2000 * 0.000435869
        Assert.Equal(psi.ToString("0.00"), t.StabilizedPressure(10, 1))
        ' Unit 3 is the unit-1 value times 6.8947573, the kPa per psi: 0.871738 × 6.8947573 ≈
        ' 6.01.
        Assert.Equal((psi * 6.8947573).ToString("0.00"), t.StabilizedPressure(10, 3))
        ' A count of 1 takes only the last reading, 3000, which gives 1.31.
        Assert.Equal((3000 * 0.000435869).ToString("0.00"), t.StabilizedPressure(1, 1))
    End Sub

    <Fact>
    Public Sub PR16KsatFromFlowRateTemperatureAndGeometry()
        Dim trans As New Transducer With {.IsConstantHead = True, .ReservoirDiameter = 5.13, .SampleDiameter = 5,
            .SampleLength = 5, .HeadHeight = 10, .PR16Temperature = 20}
        trans.PR16FlowRate = 12
        ' At 20 °C the adjusted rate is the measured one. The formula used at 25 °C would give a
        ' factor of 1.0005 here, so 20 °C does not go through it.
        Assert.Equal(12, trans.PR16AdjFlowRate, 6)
        ' Constant head: the adjusted rate over the area of the 5 cm sample, times SampleLength /
        ' HeadHeight = 5 / 10 = 0.5.
        Assert.Equal(12 / GlobalVars.CrossSectionalArea(5) * 0.5, trans.PR16CalculateKsat(), 6)
        trans.PR16Temperature = 25
        ' At 25 °C the factor is 0.0025 + 0.00125 + 0.9979 = 1.00165, so 12 becomes 12.0198.
        Assert.Equal(12 * (0.000004 * 625 + 0.00005 * 25 + 0.9979), trans.PR16AdjFlowRate, 6)
        trans.IsConstantHead = False
        trans.FallingHeadB = 0.002
        ' Falling head: the expected value is SampleLength × reservoir area / sample area ×
        ' FallingHeadB, with no flow rate in it.
        Assert.Equal(5 * GlobalVars.CrossSectionalArea(5.13) / GlobalVars.CrossSectionalArea(5) * 0.002, trans.PR16CalculateKsat(), 9)
        ' Going from unit 1 to unit 2 multiplies by 60 × 10 = 600, so 0.5 becomes 300.
        Assert.Equal(0.5 * 60 * 10, GlobalVars.ConvertKsat(0.5, 1, 2), 6)
    End Sub

    ''' <summary>A campaign of the site folder dir, steady at the rate of fall given, saved to its file.</summary>
    Friend Shared Function SteadyCampaign(ByVal dir As String, ByVal head As Integer, ByVal rateOfFall As Double) As clsCampaignSingle
        ' In "10:" & 10 + head the sum is taken before the concatenation, so head 5 gives
        ' "10:15:00" and head 10 gives "10:20:00". Two campaigns in one folder therefore get
        ' different times.
        Dim c As New clsCampaignSingle(dir) With {.ReadDate = "12/14/2026", .ReadTime = "10:" & 10 + head & ":00", .ReadLocation = "NORTH",
            .ReadSite = "SITE 1", .HeadHeight = head, .ReservoirArea = 35.22, .BoreholeRadius = 3, .SoilType = 3,
            .SteadyNumberIntervals = 2, .SteadyFirstReading = 1, .ReadIsSaved = True}
        c.ReadingAdd(New clsReading(#10:15:00 AM#, 40, False))
        Dim r1 As New clsReading(#10:16:00 AM#, 38, False) With {.ReadIntervalTime = 60, .ReadIntervalLevelOfFall = 2}
        Dim r2 As New clsReading(#10:17:00 AM#, 38, True) With {.ReadIntervalTime = 60}
        c.ReadingAdd(r1)
        c.ReadingAdd(r2)
        ' The rate is set before CalculateResults, and BuildNewFile comes last, so the file holds
        ' the computed results.
        c.SetFlowRate(rateOfFall)
        c.CalculateResults(True)
        c.BuildNewFile()
        Return c
    End Function

    Private Shared Function NewSiteFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "Site" & Guid.NewGuid().ToString("N")) & "\"
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    <Fact>
    Public Sub GuelphCampaignFileLoadsBack()
        Dim dir As String = NewSiteFolder()
        ' Slower than 0.5 cm/min, the steady rates are kept to their decimals.
        Dim c As clsCampaignSingle = SteadyCampaign(dir, 5, 0.45)

        Dim back As New clsCampaignSingle(dir)
        ' The copy is filled from the campaign's file text alone, so each value below must survive
        ' that format.
        back.LoadFromText(c.GetFileContents())
        Assert.Equal("12/14/2026", back.ReadDate)
        Assert.Equal("NORTH", back.ReadLocation)
        Assert.Equal("SITE 1", back.ReadSite)
        Assert.Equal(5, back.HeadHeight)
        Assert.Equal(35.22, back.ReservoirArea, 6)
        Assert.Equal(3, back.BoreholeRadius)
        Assert.True(back.ReadIsSteadyState)
        ' The steady flow rate is the rate of fall times the reservoir area: 0.45 × 35.22 =
        ' 15.849.
        Assert.Equal(0.45 * 35.22, back.SteadyFlowRate, 4)
        Assert.Equal(c.Kfs, back.Kfs, 6)
        Assert.Equal(3, back.ReadingCount())
        Assert.True(back.Reading(1).ReadValid)
        Assert.False(back.Reading(2).ReadValid)
    End Sub

    <Fact>
    Public Sub DoubleHeadFromA5AndA10CmCampaignIsSavedAndLoadsBack()
        Dim dir As String = NewSiteFolder()
        Dim doubleHead As New clsCampaignDouble(dir) With {.ReadDate = "12/15/2026", .ReadTime = "00:01",
            .Single1 = SteadyCampaign(dir, 5, 20), .Single2 = SteadyCampaign(dir, 10, 30)}
        ' Both single campaigns share the site folder, and the double-head values are computed
        ' before the checks.
        doubleHead.CalculateDoubleAndAverage()
        ' Both heads steady at 20 and 30 cm/min in a 3 cm borehole of soil category 3, as run on the sample Monitor.
        Assert.Equal(0.750243, doubleHead.Kfs, 5)
        ' Phim in cm2/min, as the file and screen label it; a single head's is its Kfs over the soil's 0.12.
        Assert.Equal(13.7146, doubleHead.PhiM, 3)
        Assert.Equal(doubleHead.Single1.Kfs / 0.12, doubleHead.Single1.Phim, 9)
        ' AveKfs is the plain mean of the two single-head Kfs values.
        Assert.Equal((doubleHead.Single1.Kfs + doubleHead.Single2.Kfs) / 2, doubleHead.AveKfs, 9)
        doubleHead.SaveCampaignFile()
        Dim back As New clsCampaignDouble(dir)
        back.LoadCampaignFile(doubleHead.PathFileName())
        Assert.Equal(doubleHead.Kfs, back.Kfs, 9)
        Assert.Equal(doubleHead.AveKfs, back.AveKfs, 9)
        Assert.Equal(5, back.Single1.HeadHeight)
        Assert.Equal(10, back.Single2.HeadHeight)
        Assert.Equal(30, back.Single2.SteadyRateOfFall, 6)
    End Sub

End Class
