Imports Microsoft.Office.Interop
Imports System.Linq
Imports System.Threading
Imports System.Windows.Forms

''' <summary>The main window's jobs, run on the sample Monitors: zero, drag, live graph, logging for all, tooltips.</summary>
<Collection("Monitors")>
Public Class MainWindowTests

    ''' <summary>Pumps the window's messages until check holds or the seconds pass.</summary>
    Private Shared Function Pump(ByVal check As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        ' seconds * 20 tries of 50 ms give about the time asked. DoEvents runs first, so window
        ' timers and events on this thread happen before each check, and a condition already true
        ' returns at once.
        For tries As Integer = 1 To seconds * 20
            Application.DoEvents()
            If check() Then Return True
            Thread.Sleep(50)
        Next
        ' Callers that only want the window to run for a while, such as Pump(Function() False, 2),
        ' ignore this result.
        Return False
    End Function

    ''' <summary>Starts the main window on a copy of the sample Monitors, or again on the same copy.</summary>
    Private Shared Function StartMainWindow(ByRef folder As String) As Form_Main
        ' folder is ByRef. Nothing makes a new copy and hands its path back, so a second call with
        ' that path starts the window on the same devices, with whatever the first window wrote to
        ' their EEPROMs.
        If folder Is Nothing Then
            folder = Path.Combine(Path.GetTempPath(), "devices" & Guid.NewGuid().ToString("N"))
            ' The sample Monitors are the subfolders of "devices" under the current directory.
            ' Only each eeprom.bin is copied, and every copy reads 2.5.
            For Each device As String In Directory.GetDirectories("devices")
                Dim copy As String = Path.Combine(folder, Path.GetFileName(device))
                Directory.CreateDirectory(copy)
                File.Copy(Path.Combine(device, "eeprom.bin"), Path.Combine(copy, "eeprom.bin"))
                File.WriteAllText(Path.Combine(copy, "pressure.txt"), "2.5")
            Next
        End If
        Environment.SetEnvironmentVariable("MCP2210_DEVICES", folder)
        ' The count is reset before the form starts, so the status text counts only this folder's
        ' devices.
        GlobalVars.deviceCount = 0
        Dim main As New Form_Main
        main.Show()
        ' The wait needs exactly two Monitors and a name on both panels.
        Assert.True(Pump(Function() main.lblStatus.Text = "2 Monitor Transducers found" AndAlso
                             GlobalVars.tPanels(0).lblDeviceName.Text.Length > 0 AndAlso GlobalVars.tPanels(1).lblDeviceName.Text.Length > 0))
        Return main
    End Function

    ''' <summary>Runs the steps on a modal dialog of type T (of that class name, if given) as soon as it is open.</summary>
    Private Shared Sub WhenOpen(Of T As Form)(ByVal steps As Action(Of T), Optional ByVal className As String = Nothing)
        ' A modal dialog blocks the call that opens it, so WhenOpen must be called first. A form
        ' timer keeps ticking inside the dialog's message loop and finds the dialog there.
        Dim fill As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler fill.Tick, Sub()
                                  ' It takes the first visible open form of type T; className
                                  ' narrows the search when T is Form, as for the message box
                                  ' class "MessageBoxForm".
                                  Dim dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault(
                                      Function(f) f.Visible AndAlso (className Is Nothing OrElse f.GetType().Name = className))
                                  If dialog Is Nothing Then Exit Sub
                                  ' The timer stops before the steps run, so they run once, even
                                  ' when they open another dialog and wait in its loop.
                                  fill.Stop()
                                  steps(dialog)
                              End Sub
        fill.Start()
    End Sub

    ''' <summary>A control that the designer made private.</summary>
    Private Shared Function PrivateControl(ByVal form As Form, ByVal name As String) As Object
        ' It reads a non-public instance property of that name by reflection, which is how these
        ' controls are reached.
        Return form.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>A button that the designer made private.</summary>
    Private Shared Function PrivateButton(ByVal form As Form, ByVal name As String) As Button
        ' The Object is converted to Button on return, so a name that is not a button fails here.
        Return PrivateControl(form, name)
    End Function

    Private Shared Sub CloseMainWindow(ByVal main As Form_Main)
        ' The form is closed and disposed, so the next StartMainWindow builds a new Form_Main.
        main.Close()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub MonitorSettingsAreSavedOnTheDeviceAndCancelChangesNothing()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        ' The serial is kept to find the same Monitor after the restart, whichever slot it then
        ' takes.
        Dim serial As String = GlobalVars.transdcrs(0).SerialNum
        ' Set up before the click that opens the settings dialog. Unit index 2 and gain index 5
        ' read back below as LogPUnit 3 and Gain 64.
        WhenOpen(Of FormEditDevice)(Sub(settings)
                                        settings.tbxName.Text = "Renamed"
                                        settings.cboPunit.SelectedIndex = 2
                                        settings.cboGain.SelectedIndex = 5
                                        settings.btnSave.PerformClick()
                                    End Sub)
        main.PanelButtonClicked(0, 9)
        Assert.Equal("Monitor: Renamed", GlobalVars.tPanels(0).lblDeviceName.Text)
        ' The panel shows its own Monitor's unit, not the other Monitor's psi.
        Pump(Function() False, 2)
        ' The panel text is the Monitor's own 10-reading mean in unit 3.
        Assert.Equal(GlobalVars.transdcrs(0).StabilizedPressure(10, 3), GlobalVars.tPanels(0).lblPressureValue.Text)
        WhenOpen(Of FormEditDevice)(Sub(settings)
                                        settings.tbxName.Text = "Not kept"
                                        settings.btnCancel.PerformClick()
                                    End Sub)
        ' Cancel after a change leaves the saved name in place.
        main.PanelButtonClicked(0, 9)
        Assert.Equal("Renamed", GlobalVars.transdcrs(0).Name)
        ' The settings must be written to the device before the window closes.
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged))
        CloseMainWindow(main)
        ' The restart uses the same folder, so the values read back can only come from the device.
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
        ' Before the zero, the reading is the 2.5 written to pressure.txt.
        Assert.NotEqual(0, GlobalVars.transdcrs(0).CalibratedPressure(), 2)
        main.ToolStripMenuItemZero.PerformClick()
        ' Both Monitors must be written before the close, or the zero would not reach the device.
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged AndAlso Not GlobalVars.transdcrs(1).IsChanged))
        CloseMainWindow(main)
        main = StartMainWindow(folder)
        ' Waits for a raw reading on the second Monitor. A nonzero raw value with a calibrated 0
        ' shows the zero is kept as an offset on the device.
        Assert.True(Pump(Function() GlobalVars.transdcrs(1).Pressure <> 0))
        Assert.Equal(0, GlobalVars.transdcrs(0).CalibratedPressure(), 2)
        Assert.Equal(0, GlobalVars.transdcrs(1).CalibratedPressure(), 2)
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub DraggingAPanelAboveAnotherReordersThemOnTheDevices()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        ' lower is the panel shown second (displayNumber 1), and it is the one dragged.
        Dim lower As Integer = If(GlobalVars.tPanels(0).displayNumber = 1, 0, 1)
        Dim serial As String = GlobalVars.transdcrs(lower).SerialNum
        ' Dropped on the form 10 px above the upper panel's top.
        Dim upper As TransducerPanel = GlobalVars.tPanels(1 - lower)
        ' The first three terms put the upper panel's top in form coordinates, and the - 10 sets
        ' the drop 10 px above it. Subtracting the dragged panel's Top and adding the 10 px at
        ' which it was grabbed gives the y passed to the handlers.
        Dim drop As Integer = upper.Top + main.pnlScroll.Top + main.PnlMain.Top - 10 - GlobalVars.tPanels(lower).Top + 10
        ' Down, move and up come in that order, as in a drag.
        main.PanelMouseDown(lower, 10, 10)
        main.PanelMouseMove(lower, 10, drop)
        main.PanelMouseUp(lower, 10, drop)
        Assert.Equal(0, GlobalVars.tPanels(lower).displayNumber)
        ' Both Monitors store a new order, so both must be written before the close.
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged AndAlso Not GlobalVars.transdcrs(1).IsChanged))
        CloseMainWindow(main)
        main = StartMainWindow(folder)
        ' After the restart, the panel shown first must belong to the dragged Monitor, with the
        ' order read from the devices.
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
        Dim btnStart As Button = PrivateButton(main, "BtnStart")
        main.BtnSelectAll.PerformClick()
        btnStart.PerformClick()
        ' Waits for the first key label to show Monitor 0's 10-reading mean in unit 1.
        Assert.True(Pump(Function() main.LblKey1.Visible AndAlso main.LblKey1.Text = GlobalVars.transdcrs(0).StabilizedPressure(10, 1)))
        main.BtnStop.PerformClick()
        ' After a stop, Start reads Resume and Clear is enabled.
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
        ' Both Monitors get the same new log name. Logging starts only on Monitors with a log
        ' file, as the end of the test checks.
        GlobalVars.transdcrs(0).LogFile = "All" & Guid.NewGuid().ToString("N").Substring(0, 6)
        GlobalVars.transdcrs(1).LogFile = GlobalVars.transdcrs(0).LogFile
        main.ToolStripMenuItemStartLogging.PerformClick()
        Assert.True(GlobalVars.transdcrs(0).LoggingActive And GlobalVars.transdcrs(1).LoggingActive)
        Assert.Equal("Logging is ON", GlobalVars.tPanels(1).lblLoggingStatus.Text)
        ' PR16 is refused while logging, and the panels go on showing readings.
        WhenOpen(Of Form)(Sub(message) message.Close(), "MessageBoxForm")
        GlobalVars.tPanels(0).BtnPR16.PerformClick()
        File.WriteAllText(Path.Combine(folder, GlobalVars.transdcrs(0).MfgSerialNum, "pressure.txt"), "3.75")
        ' A new pressure text still reaches the panel while logging goes on.
        Assert.True(Pump(Function() GlobalVars.tPanels(0).lblPressureValue.Text = "3.75"))
        main.ToolStripMenuItemStopLogging.PerformClick()
        Assert.False(GlobalVars.transdcrs(0).LoggingActive Or GlobalVars.transdcrs(1).LoggingActive)
        ' With Monitor 1's log file cleared, the next start skips it.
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
        ' The log folder is fixed on drive C and is created here in case it does not exist.
        Directory.CreateDirectory("C:/SEC/Monitor/Monitor_Log_Files")
        Dim logFile As String = "C:/SEC/Monitor/Monitor_Log_Files/" & trans.LogFile & ".txt"
        ' A reading in cmH2O, then a line whose date has no time, which ends the load.
        File.WriteAllText(logFile, "Date,Time,Pressure" & Environment.NewLine & trans.Name & ", " & trans.SerialNum & ", 12/15/2026 10:00:00, 70.31, cmH2O" &
                          Environment.NewLine & trans.Name & ", " & trans.SerialNum & ", 12/15/2026, 1.00, psi" & Environment.NewLine)
        ' Closes whichever message box comes up while the logger opens.
        WhenOpen(Of Form)(Sub(message) message.Close(), "MessageBoxForm")
        main.PanelButtonClicked(0, 1)
        Dim logger As FormPressureLogger = Application.OpenForms.OfType(Of FormPressureLogger).Single()
        ' The Y axis is titled with the Monitor's logging unit.
        Assert.Equal("Pressure in " & GlobalVars.PressureUnits(trans.LogPUnit), PrivateControl(logger, "Chart1").ChartAreas(0).AxisY.Title)
        ' The grid keeps the unit as written in the log.
        Assert.Equal("cmH2O", logger.dgvReadings(5, 0).Value)
        ' 70.31 cmH2O is about 1 psi, so the first point plots as 1, converted from cmH2O.
        Assert.Equal(1, PrivateControl(logger, "Chart1").Series(0).Points(0).YValues(0), 3)
        ' The log is not left open, so readings can still be appended.
        File.AppendAllText(logFile, "")
        Dim start As Date = Now.AddHours(1)
        ' Set up before the setup button opens the dialog. The window starts in an hour and lasts
        ' one hour.
        WhenOpen(Of FormEditLogging)(Sub(setup)
                                         setup.rbSchedule.Checked = True
                                         setup.dtpStart.Value = start
                                         setup.dtpEnd.Value = start.AddHours(1)
                                         setup.btnSave.PerformClick()
                                     End Sub)
        logger.btnLogSetup.PerformClick()
        Assert.True(trans.LoggingActive)
        Assert.False(trans.LoggingManual)
        ' Compared as default text, which shows whole seconds, so fractions of a second are left
        ' out.
        Assert.Equal(start.ToString(), trans.StartDate.ToString())
        Assert.StartsWith("Logging scheduled for", logger.lblLoggingStatus.Text)
        ' Unplugged: the screen says so once and closes.
        WhenOpen(Of Form)(Sub(message) message.Close(), "MessageBoxForm")
        ' Setting status 0 makes the logger show its message, which the handler above closes, and
        ' then close itself.
        trans.status = 0
        Assert.True(Pump(Function() logger.IsDisposed))
        ' The timer is off after disposal, so it does not tick on a closed form.
        Assert.False(logger.tmrMonitor.Enabled)
        CloseMainWindow(main)
    End Sub

    ''' <summary>The setup screen after Calibrate Pressure on five captured points.</summary>
    Private Shared Function CalibratedScreen(ByVal folder As String) As FormCalibration
        ' The calibration screen is shown modeless, so the test drives it and pumps its messages
        ' itself.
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
            ' Each Monitor is made to read reference × 1.02 + 0.1: -10 reads -10.1, 0 reads 0.1
            ' and 5 reads 5.2.
            Dim reads As Double = references(k) * 1.02 + 0.1
            For Each device As String In Directory.GetDirectories(folder)
                ' The invariant culture writes a decimal point whatever the machine's culture.
                File.WriteAllText(Path.Combine(device, "pressure.txt"), reads.ToString(Globalization.CultureInfo.InvariantCulture))
            Next
            ' Waits until the grid cell at column 3, row 1 shows the new value, so the capture
            ' takes this reading and not the previous one.
            Assert.True(Pump(Function() Math.Abs(CDbl(calibration.dgvMonitors.Item(3, 1).Value) - reads) < 0.001))
            captures(k).PerformClick()
        Next
        calibration.btnCalibrate.PerformClick()
        Return calibration
    End Function

    <Fact>
    Public Sub CalibrationFitsTheFivePointsAndIsSavedOnTheDevices()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim serial As String = GlobalVars.transdcrs(0).SerialNum
        Dim calibration As FormCalibration = CalibratedScreen(folder)
        ' Inverting read = 1.02 × true + 0.1 gives true = -0.1 / 1.02 + read / 1.02, about -0.098
        ' + 0.980 × read. There is no square term, so NewAdjC is 0.
        Assert.Equal(-0.1 / 1.02, GlobalVars.transdcrs(0).NewAdjA, 4)
        Assert.Equal(1 / 1.02, GlobalVars.transdcrs(0).NewAdjB, 4)
        Assert.Equal(0, GlobalVars.transdcrs(0).NewAdjC, 6)
        calibration.btnSave.PerformClick()
        ' Both Monitors get new coefficients, so both must be written before the close.
        Assert.True(Pump(Function() Not GlobalVars.transdcrs(0).IsChanged AndAlso Not GlobalVars.transdcrs(1).IsChanged))
        CloseMainWindow(main)
        main = StartMainWindow(folder)
        Dim back As Transducer = GlobalVars.transdcrs.First(Function(t) t.SerialNum = serial)
        Assert.Equal(1 / 1.02, back.AdjPrsrB, 4)
        ' pressure.txt still holds the last capture, 10 × 1.02 + 0.1 = 10.3, and (10.3 - 0.1) /
        ' 1.02 = 10.
        Assert.Equal(10, back.CalibratedPressure(), 2)
        Assert.False(String.IsNullOrEmpty(back.Name))
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub PrintSpecSheetsWritesEachMonitorsModelSerialAndFormula()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim calibration As FormCalibration = CalibratedScreen(folder)
        ' Serial numbers are assigned starting from 5000, and each spec sheet's file name carries
        ' its Monitor's new serial.
        calibration.tbSerialNumber.Text = "5000"
        calibration.btnSetSerialNumbers.PerformClick()
        calibration.btnPrint.PerformClick()
        For Each trans As Transducer In GlobalVars.transdcrs.Take(2)
            ' Each sheet is opened through Excel interop. The Data sheet holds the model at row 2,
            ' the serial at row 3 (both in column 3) and the B coefficient at row 14, column 6.
            Dim book As Excel.Workbook = New Excel.Application().Workbooks.Open("C:\SEC\Monitor\SpecSheets\SpecSheet" & trans.SerialNum & ".xlsx")
            Dim data As Excel.Worksheet = book.Worksheets("Data")
            Assert.Equal(trans.ModelName, data.Cells(2, 3))
            Assert.Equal(trans.SerialNum, CStr(data.Cells(3, 3)))
            ' Val reads the cell as a number, here about 0.9804.
            Assert.Equal(1 / 1.02, Val(data.Cells(14, 6)), 4)
            book.Close()
        Next
        ' Answers Yes to the question the screen asks on Close.
        WhenOpen(Of Form)(Sub(question) question.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick(), "MessageBoxForm")
        calibration.Close()
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub PR16FallingHeadRunStopsBelowItsEndHeightWithKsatAndItsFile()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim pressureFile As String = Path.Combine(folder, GlobalVars.transdcrs(0).MfgSerialNum, "pressure.txt")
        File.WriteAllText(pressureFile, "0.1")
        ' 0.1 psi is about 7 cm of water. The mean of 5 readings in unit 10 reads "7.0" once it
        ' has settled.
        Assert.True(Pump(Function() GlobalVars.transdcrs(0).StabilizedPressure(5, 10) = "7.0"))
        main.PanelButtonClicked(0, 2)
        Dim pr16 As FormPR16Readings = Application.OpenForms.OfType(Of FormPR16Readings).Single()
        ' The startup timer must finish before the run is set up.
        Assert.True(Pump(Function() Not pr16.tmrStartup.Enabled))
        pr16.tbLogFileName.Text = "Falling" & Guid.NewGuid().ToString("N").Substring(0, 6)
        pr16.rbFallingHead.Checked = True
        Dim ended As Boolean = False
        ' The run's end shows a message box; the handler records it and closes it.
        WhenOpen(Of Form)(Sub(message)
                              ended = True
                              message.Close()
                          End Sub, "MessageBoxForm")
        PrivateButton(pr16, "btnStart").PerformClick()
        Assert.True(Pump(Function() pr16.dgvReadings.RowCount = 1))
        ' The 4.5 cm correction factor is added whole.
        Assert.Equal("11.5", pr16.dgvReadings(4, 0).Value)
        ' The CSV name starts with the log name and an underscore; Single requires exactly one
        ' match.
        Dim csvFile As String = Directory.GetFiles("C:/SEC/Monitor/PR16_Log_Files", pr16.tbLogFileName.Text & "_*.CSV").Single()
        ' The head falls from about 7 cm to below the 0.5 cm end height (4.5 cm correction factor included).
        For Each psi As String In {"0.08", "0.06", "0.04", "0.02", "0", "-0.02", "-0.04", "-0.06", "-0.08"}
            File.WriteAllText(pressureFile, psi)
            ' Held open elsewhere for one reading, the file misses that row and the run goes on.
            Dim held As FileStream = If(psi = "0.02", New FileStream(csvFile, FileMode.Open, FileAccess.Read, FileShare.Read), Nothing)
            ' Waits up to 2 s per step, and less once the run has ended.
            Pump(Function() ended, 2)
            If held IsNot Nothing Then held.Close()
        Next
        Assert.True(Pump(Function() ended))
        Assert.True(Val(pr16.lblKsatVal.Text) > 0)
        Dim csv As String = File.ReadAllText(csvFile)
        Assert.Contains("Falling Head Measurement", csv)
        ' A line starting "2, " shows that later readings were still written.
        Assert.Contains(Environment.NewLine & "2, ", csv)
        Assert.Contains("Ksat: " & pr16.lblKsatVal.Text, csv)
        pr16.Close()
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub PR16ConstantHeadRunReadsEverySixSecondsForAMinuteAndStopsWhenAsked()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        Dim pressureFile As String = Path.Combine(folder, GlobalVars.transdcrs(0).MfgSerialNum, "pressure.txt")
        main.PanelButtonClicked(0, 2)
        Dim pr16 As FormPR16Readings = Application.OpenForms.OfType(Of FormPR16Readings).Single()
        Assert.True(Pump(Function() Not pr16.tmrStartup.Enabled))
        pr16.tbLogFileName.Text = "Constant" & Guid.NewGuid().ToString("N").Substring(0, 6)
        pr16.tbRunTime.Text = "1"
        PrivateButton(pr16, "btnStart").PerformClick()
        Assert.True(Pump(Function() pr16.dgvReadings.RowCount = 1))
        ' This change is the reading that the next row must carry.
        File.WriteAllText(pressureFile, "2.4")
        Dim started As Date = Now
        Assert.True(Pump(Function() pr16.dgvReadings.RowCount = 2))
        ' The second row comes within 3 to 8 s of the change, as readings are six seconds apart.
        Assert.InRange((Now - started).TotalSeconds, 3, 8)
        Assert.True(Val(pr16.dgvReadings(5, 1).Value) > 0)
        ' Stopping a running test asks first, and the handler answers Yes.
        WhenOpen(Of Form)(Sub(question) question.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick(), "MessageBoxForm")
        PrivateButton(pr16, "btnStart").PerformClick()
        Assert.Equal("Start", PrivateButton(pr16, "btnStart").Text)
        Dim csv As String = File.ReadAllText(Directory.GetFiles("C:/SEC/Monitor/PR16_Log_Files", pr16.tbLogFileName.Text & "_*.CSV").Single())
        Assert.Contains("Constant Head Measurement", csv)
        Assert.Contains("Run test for: 1 minute", csv)
        Assert.Contains(Environment.NewLine & "2, ", csv)
        pr16.Close()
        CloseMainWindow(main)
    End Sub

    ''' <summary>A new Guelph locations folder with the location named and its SITE 1 (radius 3 cm, 20 °C, soil category 3); returns the site's folder.</summary>
    Private Shared Function NewLocationAndSite(ByVal name As String) As String
        ' GuelphLocationsPath is shared program state. Each call points it at a new empty folder
        ' ending in a backslash, so tests do not see each other's locations.
        GlobalVars.GuelphLocationsPath = Path.Combine(Path.GetTempPath(), "Locations" & Guid.NewGuid().ToString("N")) & "\"
        Directory.CreateDirectory(GlobalVars.GuelphLocationsPath)
        ' The location is added first, then its site, in the folder that LocationPath gives for
        ' the name.
        Dim locations As New clsLocations(GlobalVars.GuelphLocationsPath)
        Dim location As New clsLocation("", -1) With {.Index = 0, .Name = name, .Description = ""}
        locations.AddLocation(location)
        location.AddBorehole(New clsBorehole("", -1, GlobalVars.LocationPath(name)) With {.Index = 0, .Location = location, .Name = "SITE 1", .Description = "",
                                                                .BHRadius = 3, .BHTemperature = 20, .SoilType = 3})
        Return GlobalVars.SitePath(name, "SITE 1")
    End Function

    <Fact>
    Public Sub GuelphCampaignReadsEachCentimetreFindsSteadyStateAndSaveWritesItsFile()
        Dim site As String = NewLocationAndSite("EAST FARM")
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        ' The campaign screen starts on the location and site chosen in the settings.
        GlobalVars.Settings.Location = "EAST FARM"
        GlobalVars.Settings.Site = "SITE 1"
        Dim pressureFile As String = Path.Combine(folder, GlobalVars.transdcrs(0).MfgSerialNum, "pressure.txt")
        main.PanelButtonClicked(0, 3)
        Dim guelph As FormGuelphCampaign = Application.OpenForms.OfType(Of FormGuelphCampaign).Single()
        ' Waits for the screen to select the site.
        Assert.True(Pump(Function() guelph.cbBorehole.SelectedIndex = 0))
        ' Eight intervals, as many as the readings fed below.
        guelph.tbSSNumIntervals.Text = "8"
        PrivateButton(guelph, "btnStart").PerformClick()
        Assert.True(Pump(Function() guelph.dgvReadings.RowCount = 1))
        ' The sensor reading rises about 1.1 cm of water (0.016 psi) at a time: one reading each, the level falling steadily.
        For i As Integer = 1 To 8
            ' i = 1 writes 2.516 and i = 8 writes 2.628, and each write adds one row.
            File.WriteAllText(pressureFile, (2.5 + i * 0.016).ToString(Globalization.CultureInfo.InvariantCulture))
            Assert.True(Pump(Function() guelph.dgvReadings.RowCount = i + 1))
        Next
        Assert.True(Val(guelph.lblKfs.Text) > 0)
        ' Clicking Start again stops the run before the save.
        PrivateButton(guelph, "btnStart").PerformClick()
        PrivateButton(guelph, "BtnSaveCampaign").PerformClick()
        ' Saving closes the screen.
        Assert.True(Pump(Function() Not guelph.Visible))
        Dim back As New clsCampaignSingle(site)
        back.LoadFromText(File.ReadAllText(Directory.GetFiles(site, "*_UserSaved.csv").Single()))
        Assert.True(back.ReadIsSteadyState)
        ' The start reading plus one for each of the eight steps makes nine.
        Assert.Equal(9, back.ReadingCount())
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub ViewCampaignsShowsAStoredCampaignAndADoubleHeadOfTwoIsSaved()
        Dim site As String = NewLocationAndSite("NORTH")
        ' Two campaigns in one site, with heads 5 and 10 cm, as in the double-head check of
        ' JobTests.
        JobTests.SteadyCampaign(site, 5, 20)
        JobTests.SteadyCampaign(site, 10, 30)
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        main.PanelButtonClicked(0, 4)
        Dim view As FormGuelphViewCampaigns = Application.OpenForms.OfType(Of FormGuelphViewCampaigns).Single()
        Assert.True(Pump(Function() Not view.tmrStartup.Enabled AndAlso view.dgvCampaigns.RowCount = 2))
        ' Choosing the second campaign fills its grid with its three readings.
        view.dgvCampaigns.CurrentCell = view.dgvCampaigns(0, 1)
        Assert.Equal(3, view.dgvCampaign1.RowCount)
        ' Double-head mode, then each campaign row is picked in turn.
        PrivateButton(view, "BtnDoubleHead").PerformClick()
        For Each row As Integer In {0, 1}
            view.dgvCampaigns.CurrentCell = view.dgvCampaigns(0, row)
            PrivateButton(view, "BtnSelectCampaign").PerformClick()
        Next
        ' The label shows the 0.750243 that JobTests computes for the same pair, rounded.
        Assert.Equal("0.75", view.LblKfsDouble.Text)
        WhenOpen(Of Form)(Sub(message) message.Close(), "MessageBoxForm")
        PrivateButton(view, "BtnSaveDouble").PerformClick()
        Assert.Single(Directory.GetFiles(site, "DoubleHead_*.csv"))
        PrivateButton(view, "BtnViewCampaigns").PerformClick()
        ' Back in the campaign list, the double-head save is disabled.
        Assert.False(PrivateButton(view, "BtnSaveDouble").Enabled)
        view.Close()
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub LocationsScreenAddsASiteInItsLocationEditsOneAndViewsCampaigns()
        ' Location WEST gets SITE 1, soil category 3, with one steady campaign in it.
        JobTests.SteadyCampaign(NewLocationAndSite("WEST"), 5, 20)
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        GlobalVars.Settings.Location = "WEST"
        main.PanelButtonClicked(0, 3)
        Dim guelph As FormGuelphCampaign = Application.OpenForms.OfType(Of FormGuelphCampaign).Single()
        Dim soilShown As Boolean = False
        Dim viewClosed As Boolean = False
        ' Each nested WhenOpen is set up inside the Locations dialog's steps, before the click
        ' that opens its own modal dialog.
        WhenOpen(Of FormLocations)(Sub(locations)
                                       locations.cbLocations.SelectedIndex = 0
                                       WhenOpen(Of FormAddEditBorehole)(Sub(add)
                                                                            add.tbName.Text = "PIT A"
                                                                            PrivateControl(add, "rbSoilType1").Checked = True
                                                                            add.BtnSave.PerformClick()
                                                                        End Sub)
                                       locations.BtnAddBorehole.PerformClick()
                                       ' FindStringExact finds SITE 1 by its exact text, whatever
                                       ' the list order.
                                       locations.cbBoreholes.SelectedIndex = locations.cbBoreholes.FindStringExact("SITE 1")
                                       WhenOpen(Of FormAddEditBorehole)(Sub(edit)
                                                                            ' Records whether the edit dialog shows SITE 1's
                                                                            ' stored category 3, then cancels.
                                                                            soilShown = PrivateControl(edit, "rbSoilType3").Checked
                                                                            edit.BtnCancel.PerformClick()
                                                                        End Sub)
                                       locations.BtnEditBorehole.PerformClick()
                                       ' A close that fails leaves the dialog open: it is hidden, so the test goes on.
                                       WhenOpen(Of FormGuelphViewCampaigns)(Sub(view)
                                                                                view.Close()
                                                                                ' viewClosed is True only if Close hid the viewer.
                                                                                viewClosed = Not view.Visible
                                                                                view.Hide()
                                                                            End Sub)
                                       locations.BtnViewCampaigns.PerformClick()
                                       locations.Close()
                                   End Sub)
        ' This opens the Locations dialog, whose steps are set up above.
        guelph.LocationsToolStripMenuItem.PerformClick()
        Assert.True(viewClosed)
        Assert.True(soilShown)
        ' The new site's folder sits under its location and not under the current directory.
        Assert.True(Directory.Exists(GlobalVars.SitePath("WEST", "PIT A")))
        Assert.False(Directory.Exists("PIT A"))
        guelph.Close()
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub UnpluggingAMonitorAndPluggingItBackRebuildsThePanels()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        ' Moving Monitor 1's folder away looks to the device loop like an unplugged device.
        Dim device As String = Path.Combine(folder, GlobalVars.transdcrs(1).MfgSerialNum)
        Dim unplugged As String = folder & "-unplugged"
        Directory.Move(device, unplugged)
        Assert.True(Pump(Function() main.lblStatus.Text = "1 Monitor Transducer found" AndAlso Not GlobalVars.tPanels(1).Visible))
        ' Zero acts on the attached Monitor alone.
        main.ToolStripMenuItemZero.PerformClick()
        Directory.Move(unplugged, device)
        Assert.True(Pump(Function() main.lblStatus.Text = "2 Monitor Transducers found" AndAlso GlobalVars.tPanels(1).Visible))
        ' The Monitor is found by its folder name, since its slot may change.
        Dim replugged As Transducer = GlobalVars.transdcrs.First(Function(t) t.MfgSerialNum = Path.GetFileName(device))
        Assert.True(Pump(Function() replugged.isLoaded AndAlso replugged.Pressure <> 0 AndAlso Not replugged.IsChanged))
        ' The replugged Monitor still reads 2.5, because the zero made while it was away left it
        ' unchanged.
        Assert.Equal(2.5, replugged.CalibratedPressure(), 2)
        CloseMainWindow(main)
    End Sub

    <Fact>
    Public Sub ShowTooltipsTurnsThePanelTooltipsOnAndOff()
        Dim folder As String = Nothing
        Dim main As Form_Main = StartMainWindow(folder)
        ' Each click flips whether the panel tooltips are active.
        main.ToolStripMenuItemShowTooltips.PerformClick()
        Assert.True(GlobalVars.tPanels(1).ToolTip1.Active)
        main.ToolStripMenuItemShowTooltips.PerformClick()
        Assert.False(GlobalVars.tPanels(1).ToolTip1.Active)
        CloseMainWindow(main)
    End Sub

End Class
