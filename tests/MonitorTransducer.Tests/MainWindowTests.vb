Imports System.Linq
Imports System.Threading
Imports System.Windows.Forms

''' <summary>The main window's jobs, run on the sample Monitors: zero, drag, live graph, logging for all, tooltips.</summary>
<Collection("Monitors")>
Public Class MainWindowTests

    ''' <summary>Pumps the window's messages until check holds or 15 s pass.</summary>
    Private Shared Function Pump(ByVal check As Func(Of Boolean)) As Boolean
        For tries As Integer = 1 To 300
            Application.DoEvents()
            If check() Then Return True
            Thread.Sleep(50)
        Next
        Return False
    End Function

    ''' <summary>Starts the main window on a copy of the sample Monitors, or again on the same copy.</summary>
    Private Shared Function StartMainWindow(ByRef folder As String) As Form_Main
        If folder Is Nothing Then
            folder = Path.Combine(Path.GetTempPath(), "devices" & Guid.NewGuid().ToString("N"))
            For Each device As String In Directory.GetDirectories("devices")
                Dim copy As String = Path.Combine(folder, Path.GetFileName(device))
                Directory.CreateDirectory(copy)
                File.Copy(Path.Combine(device, "eeprom.bin"), Path.Combine(copy, "eeprom.bin"))
                File.WriteAllText(Path.Combine(copy, "pressure.txt"), "2.5")
            Next
        End If
        Environment.SetEnvironmentVariable("MCP2210_DEVICES", folder)
        GlobalVars.deviceCount = 0
        Dim main As New Form_Main
        main.Show()
        Assert.True(Pump(Function() main.lblStatus.Text = "2 Monitor Transducers found" AndAlso
                             GlobalVars.tPanels(0).lblDeviceName.Text.Length > 0 AndAlso GlobalVars.tPanels(1).lblDeviceName.Text.Length > 0))
        Return main
    End Function

    ''' <summary>Runs the steps on a modal dialog of type T as soon as it is open.</summary>
    Private Shared Sub WhenOpen(Of T As Form)(ByVal steps As Action(Of T))
        Dim fill As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler fill.Tick, Sub()
                                  Dim dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault()
                                  If dialog Is Nothing OrElse Not dialog.Visible Then Exit Sub
                                  fill.Stop()
                                  steps(dialog)
                              End Sub
        fill.Start()
    End Sub

    Private Shared Sub CloseMainWindow(ByVal main As Form_Main)
        main.Close()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub MonitorSettingsAreSavedOnTheDeviceAndCancelChangesNothing()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim serial As String = GlobalVars.transdcrs(0).SerialNum
        WhenOpen(Of FormEditDevice)(Sub(settings)
                                        settings.tbxName.Text = "Renamed"
                                        settings.cboPunit.SelectedIndex = 2
                                        settings.cboGain.SelectedIndex = 5
                                        settings.btnSave.PerformClick()
                                    End Sub)
        main.PanelButtonClicked(0, 9)
        Assert.Equal("Monitor: Renamed", GlobalVars.tPanels(0).lblDeviceName.Text)
        WhenOpen(Of FormEditDevice)(Sub(settings)
                                        settings.tbxName.Text = "Not kept"
                                        settings.btnCancel.PerformClick()
                                    End Sub)
        main.PanelButtonClicked(0, 9)
        Assert.Equal("Renamed", GlobalVars.transdcrs(0).Name)
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged))
        CloseMainWindow(main)
        main = StartMainWindow(folder)
        Dim back As Transducer = GlobalVars.transdcrs.First(Function(t) t.SerialNum = serial)
        Assert.Equal("Renamed", back.Name)
        Assert.Equal(3, back.LogPUnit)
        Assert.Equal(64, back.Gain)
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub ZeroMakesEveryReadingZeroAndIsSavedOnTheDevice()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Assert.NotEqual(0, GlobalVars.transdcrs(0).CalibratedPressure(), 2)
        main.ToolStripMenuItemZero.PerformClick()
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged AndAlso Not GlobalVars.transdcrs(1).IsChanged))
        CloseMainWindow(main)
        main = StartMainWindow(folder)
        Assert.True(Pump(Function() GlobalVars.transdcrs(1).Pressure <> 0))
        Assert.Equal(0, GlobalVars.transdcrs(0).CalibratedPressure(), 2)
        Assert.Equal(0, GlobalVars.transdcrs(1).CalibratedPressure(), 2)
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub DraggingAPanelAboveAnotherReordersThemOnTheDevices()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim lower As Integer = If(GlobalVars.tPanels(0).displayNumber = 1, 0, 1)
        Dim serial As String = GlobalVars.transdcrs(lower).SerialNum
        main.PanelMouseDown(lower, 10, 10)
        main.PanelMouseMove(lower, 10, -1000)
        main.PanelMouseUp(lower, 10, -1000)
        Assert.Equal(0, GlobalVars.tPanels(lower).displayNumber)
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged AndAlso Not GlobalVars.transdcrs(1).IsChanged))
        CloseMainWindow(main)
        main = StartMainWindow(folder)
        Dim first As Integer = If(GlobalVars.tPanels(0).displayNumber = 0, 0, 1)
        Assert.Equal(serial, GlobalVars.transdcrs(first).SerialNum)
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub LiveGraphPlotsTheChosenMonitorsAndReturnsToThePanels()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        main.ToolStripMenuItemLiveGraph.PerformClick()
        Assert.True(main.PnlLiveGraph.Visible)
        ' The designer made the start button private.
        Dim btnStart As Button = GetType(Form_Main).GetProperty("BtnStart", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)
        main.BtnSelectAll.PerformClick()
        btnStart.PerformClick()
        Assert.True(Pump(Function() main.LblKey1.Visible AndAlso main.LblKey1.Text = GlobalVars.transdcrs(0).StabilizedPressure(10, 1)))
        main.BtnStop.PerformClick()
        Assert.Equal("Resume", btnStart.Text)
        Assert.True(main.BtnClear.Enabled)
        main.BtnCloseGraph.PerformClick()
        Assert.True(main.PnlMain.Visible)
        Assert.False(main.PnlLiveGraph.Visible)
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub StartAndStopLoggingActOnEveryMonitorWithALogFile()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        GlobalVars.transdcrs(0).LogFile = "All" & Guid.NewGuid().ToString("N").Substring(0, 6)
        GlobalVars.transdcrs(1).LogFile = GlobalVars.transdcrs(0).LogFile
        main.ToolStripMenuItemStartLogging.PerformClick()
        Assert.True(GlobalVars.transdcrs(0).LoggingActive And GlobalVars.transdcrs(1).LoggingActive)
        Assert.Equal("Logging is ON", GlobalVars.tPanels(1).lblLoggingStatus.Text)
        main.ToolStripMenuItemStopLogging.PerformClick()
        Assert.False(GlobalVars.transdcrs(0).LoggingActive Or GlobalVars.transdcrs(1).LoggingActive)
        GlobalVars.transdcrs(1).LogFile = ""
        main.ToolStripMenuItemStartLogging.PerformClick()
        Assert.True(GlobalVars.transdcrs(0).LoggingActive)
        Assert.False(GlobalVars.transdcrs(1).LoggingActive)
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub LoggingSetupInThePressureLoggerSchedulesTheMonitorsLogging()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim trans As Transducer = GlobalVars.transdcrs(0)
        trans.LogFile = "Sched" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Directory.CreateDirectory("C:/SEC/Monitor/Monitor_Log_Files")
        File.WriteAllText("C:/SEC/Monitor/Monitor_Log_Files/" & trans.LogFile & ".txt", "")
        main.PanelButtonClicked(0, 1)
        Dim logger As FormPressureLogger = Application.OpenForms.OfType(Of FormPressureLogger).Single()
        Dim start As Date = Now.AddHours(1)
        WhenOpen(Of FormEditLogging)(Sub(setup)
                                         setup.rbSchedule.Checked = True
                                         setup.dtpStart.Value = start
                                         setup.dtpEnd.Value = start.AddHours(1)
                                         setup.btnSave.PerformClick()
                                     End Sub)
        logger.btnLogSetup.PerformClick()
        Assert.True(trans.LoggingActive)
        Assert.False(trans.LoggingManual)
        Assert.Equal(start.ToString(), trans.StartDate.ToString())
        Assert.StartsWith("Logging scheduled for", logger.lblLoggingStatus.Text)
        logger.Close()
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub CalibrationFitsTheFivePointsAndIsSavedOnTheDevices()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim serial As String = GlobalVars.transdcrs(0).SerialNum
        Dim calibration As New FormCalibration
        calibration.Show()
        calibration.tbNegMax.Text = "-10"
        calibration.tbNegHalfMax.Text = "-5"
        calibration.tbHalfMax.Text = "5"
        calibration.tbMax.Text = "10"
        ' Each Monitor reads 2 % high and 0.1 psi over at every reference pressure.
        Dim captures As Button() = {calibration.btnNegMax, calibration.btnNegHalfMax, calibration.btnZero, calibration.btnHalfMax, calibration.btnMax}
        Dim references As Double() = {-10, -5, 0, 5, 10}
        For k As Integer = 0 To 4
            Dim reads As Double = references(k) * 1.02 + 0.1
            For Each device As String In Directory.GetDirectories(folder)
                File.WriteAllText(Path.Combine(device, "pressure.txt"), reads.ToString(Globalization.CultureInfo.InvariantCulture))
            Next
            Assert.True(Pump(Function() Math.Abs(CDbl(calibration.dgvMonitors.Item(3, 1).Value) - reads) < 0.001))
            captures(k).PerformClick()
        Next
        calibration.btnCalibrate.PerformClick()
        Assert.Equal(-0.1 / 1.02, GlobalVars.transdcrs(0).NewAdjA, 4)
        Assert.Equal(1 / 1.02, GlobalVars.transdcrs(0).NewAdjB, 4)
        Assert.Equal(0, GlobalVars.transdcrs(0).NewAdjC, 6)
        calibration.btnSave.PerformClick()
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged AndAlso Not GlobalVars.transdcrs(1).IsChanged))
        CloseMainWindow(main)
        main = StartMainWindow(folder)
        Dim back As Transducer = GlobalVars.transdcrs.First(Function(t) t.SerialNum = serial)
        Assert.Equal(1 / 1.02, back.AdjPrsrB, 4)
        Assert.Equal(10, back.CalibratedPressure(), 2)
        Assert.False(String.IsNullOrEmpty(back.Name))
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub ShowTooltipsTurnsThePanelTooltipsOnAndOff()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        main.ToolStripMenuItemShowTooltips.PerformClick()
        Assert.True(GlobalVars.tPanels(1).ToolTip1.Active)
        main.ToolStripMenuItemShowTooltips.PerformClick()
        Assert.False(GlobalVars.tPanels(1).ToolTip1.Active)
        CloseMainWindow(main)
    End Sub

End Class
