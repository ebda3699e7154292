''' <summary>
''' Main window that shows one movable panel per attached Monitor and hosts an embedded live graph,
''' driven entirely by timers. TimerStartup starts the communication thread and the display and log
''' timers. TimerMainDisplay reads the shared device count and reading status, rebuilds panels when
''' the count changes, and otherwise refreshes labels. TimerLog relinks serial numbers to plot slots
''' and checkboxes to colour series, then logs readings. The graph uses a chain of mappings:
''' transducer index to plot slot, keyed by serial number, then plot slot to one of eight colour
''' series, so a Monitor keeps its data row and colour when others are unplugged. Panel order is
''' kept in each Transducer's Priority, which is swapped when a panel is dragged.
''' </summary>
Public Class Form_Main
    Inherits System.Windows.Forms.Form
    Private Const LOGFOLDER As String = "C:\SEC\Monitor\Monitor_Log_Files"

    Private comm As New DeviceCommunication
    ''' <summary>
    ''' The thread object is built with the form, but it is only started in TimerStartup_Tick and
    ''' only aborted in Form_Main_FormClosing.
    ''' </summary>
    Private commThread As New System.Threading.Thread(AddressOf comm.MainLoop)
    ''' <summary>
    ''' DeviceCount is copied from GlobalVars.deviceCount on each display tick. OldDeviceCount is
    ''' the count the panels were last built for; a difference between the two triggers a rebuild.
    ''' </summary>
    Private DeviceCount As Integer
    Private OldDeviceCount As Integer
    Private CurrentTransducer As Transducer
    ''' <summary>
    ''' SortOrder(position) holds the transducer index shown at that position, in ascending
    ''' Priority, as filled by SortPanels. Only the first DeviceCount entries are meaningful.
    ''' </summary>
    Private SortOrder(MaxPanels) As Integer
    ''' <summary>
    ''' PressureUnit indexes PressureUnits and the LastYscale arrays. SetPressureUnit sets it from
    ''' the last attached transducer.
    ''' </summary>
    Private PressureUnit As Integer
    Private strPressureUnit As String
    Private dragPanel As TransducerPanel
    ''' <summary>
    ''' A value of -1 means no drag is in progress. The three mouse handlers use this value to
    ''' ignore events from other panels.
    ''' </summary>
    Private dragPanelIndex As Integer = -1
    Private dragStartX As Integer
    Private dragStartY As Integer
    ''' <summary>
    ''' dragDownX and dragDownY hold the pointer position at mouse-down. Each move subtracts them
    ''' from the new position to get the offset to apply.
    ''' </summary>
    Private dragDownX As Integer
    Private dragDownY As Integer
    ''' <summary>
    ''' Set by the setup command-line argument. It turns the zero menu into the calibration dialog
    ''' and is passed to FormEditDevice.
    ''' </summary>
    Private isSetupMode As Boolean
    Private isFormReady As Boolean
    Private needResize As Boolean

    'Graphing
    Private DeviceSeries(MaxPanels) As Integer     'Corresp to CBX index. Holds series number for each checked monitor. Null if not checked.
    Private GraphSeries(7) As Integer    'Corresp to series num (array index). Holds CBX index of each series. Null if not in use
    ''' <summary>
    ''' One key label per colour series (0 to 7). Each label's BackColor is the colour the graph
    ''' form uses for that series.
    ''' </summary>
    Private LblKeys(7) As Label
    ''' <summary>
    ''' Indexes 1 to 11 are used and index 0 stays empty. LblY1 shows the axis minimum and LblY11
    ''' shows the maximum.
    ''' </summary>
    Private LblYLbls(11) As Label
    Private TrnsPlotNum(MaxPanels) As Integer        'Holds the plot number associated with each transducer
    Private PlotTrnsNum(MaxPanels) As Integer        'Holds the transducer number associated with each plot series
    Private PlotSerNum(MaxPanels) As String        'Holds the serial number associated with each plot number
    Private DeviceSerNum(MaxPanels) As String       'Holds the serial number of each currently attached Monitor
    Private cbxTrans(MaxPanels) As CheckBox
    ''' <summary>
    ''' numCBXs is the number of checkboxes created so far in cbxTrans. SetTransducerLinks compares
    ''' it with DeviceCount to decide whether to create or dispose boxes.
    ''' </summary>
    Private numCBXs As Integer
    Private xScaleRange As Double       'x range in seconds. Current graph times start at this negative value and move toward zero
    Private yScaleMax As Double
    Private yScaleMin As Double
    ''' <summary>
    ''' The last Y-axis range, indexed by pressure unit. Switching back to a unit restores the range
    ''' that was last used for it, because AdjustYScale writes the current range back here.
    ''' </summary>
    Private LastYscaleMax(13) As Double
    Private LastYscaleMin(13) As Double
    Private lastXbarTime As Date
    ''' <summary>
    ''' This is True from StartGraph until StopGraph. ClearGraph and StartGraph both check it first.
    ''' </summary>
    Private isGraphRunning As Boolean
    ''' <summary>
    ''' A re-entrancy guard, so that a TimerLog tick does nothing while a previous tick's work is
    ''' still running.
    ''' </summary>
    Private isLoggingRunning As Boolean
    Private paintGrid As Boolean
    Private processChecks As Boolean
    ''' <summary>
    ''' The graph form is created here, but it becomes a child control of PnlLiveParent only in
    ''' TimerStartup_Tick.
    ''' </summary>
    Private frmLiveGraph As New FormGraph
    ''' <summary>
    ''' The caption used for the zero menu item in AddPanels. It becomes "Calibrate" in setup mode.
    ''' </summary>
    Private CalibrateText As String = "Zero Pressure"
    ''' <summary>
    ''' Copied back into lblStatus when TimerSaveMsg fires.
    ''' </summary>
    Private oldStatus As String
    Private GraphTab As TabPage
    Private testingValue As Integer
    ''' <summary>
    ''' Toggled on every display tick, so panel pressure text is refreshed only on every other tick.
    ''' </summary>
    Private DisplayValueCounter As Boolean
    Private debugTiming() As String
    Private debugTimingIndex As Integer
    ''' <summary>
    ''' Makes the PnlMain background image get removed only once, on the first tick that sees a
    ''' device.
    ''' </summary>
    Private isSplashScreenCleared As Boolean

    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim s As String
        Dim fs As IO.StreamReader
        ' A particular command-line argument enables setup mode and reads optional timing values
        ' from Setup.Txt. Any other arguments are ignored.
        For Each s In My.Application.CommandLineArgs
            If s = "SECconfig21842" Then
                CalibrateText = "Calibrate"
                isSetupMode = True
                Try
                    ' The relative path is resolved against the current working directory. If the
                    ' file is missing or cannot be read, the outer Catch skips all of this and
                    ' leaves the timing globals unchanged.
                    fs = New IO.StreamReader("Setup.Txt")
                    If Not fs.EndOfStream Then
                        Try
                            Dim val As Integer = CInt(fs.ReadLine)
                            ' A line that is not a whole number makes CInt throw, and the value is
                            ' left as it was. Numbers other than 2 or 4 are ignored too.
                            If val = 2 Or val = 4 Then TimingLoopCount = val
                        Catch ex As Exception
                        End Try
                        If Not fs.EndOfStream Then
                            Try
                                Dim d As Integer = CInt(fs.ReadLine)
                                ' Both bounds are strict, so a delay of 51 to 9998 is accepted.
                                ' For example, "500" is used while "50" and "9999" are ignored.
                                If d > 50 And d < 9999 Then TimingLoopDelay = d
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                    fs.Close()
                Catch
                End Try
            End If
        Next s

        ' The designer labels are collected into arrays so that a series or tick number can index
        ' them directly.
        LblKeys(0) = LblKey1
        LblKeys(1) = LblKey2
        LblKeys(2) = LblKey3
        LblKeys(3) = LblKey4
        LblKeys(4) = LblKey5
        LblKeys(5) = LblKey6
        LblKeys(6) = LblKey7
        LblKeys(7) = LblKey8

        ' LblYLbls(0) is left empty so that the array index matches the label's number.
        LblYLbls(1) = LblY1
        LblYLbls(2) = LblY2
        LblYLbls(3) = LblY3
        LblYLbls(4) = LblY4
        LblYLbls(5) = LblY5
        LblYLbls(6) = LblY6
        LblYLbls(7) = LblY7
        LblYLbls(8) = LblY8
        LblYLbls(9) = LblY9
        LblYLbls(10) = LblY10
        LblYLbls(11) = LblY11

        ' These are the default axis ranges for each pressure unit. Indexes 0 and 10 are not set
        ' and stay 0 for both min and max.
        LastYscaleMin(1) = -15
        LastYscaleMax(1) = 15
        LastYscaleMin(2) = -1
        LastYscaleMax(2) = 1
        LastYscaleMin(3) = -100
        LastYscaleMax(3) = 100
        LastYscaleMin(4) = -100
        LastYscaleMax(4) = 100
        LastYscaleMin(5) = -1000
        LastYscaleMax(5) = 1000
        LastYscaleMin(6) = -1
        LastYscaleMax(6) = 1
        LastYscaleMin(7) = -1000
        LastYscaleMax(7) = 1000
        LastYscaleMin(8) = -30
        LastYscaleMax(8) = 30
        LastYscaleMin(9) = -10
        LastYscaleMax(9) = 10

        LastYscaleMin(11) = 0
        LastYscaleMax(11) = 45
        LastYscaleMin(12) = 30
        LastYscaleMax(12) = 100
        LastYscaleMin(13) = 270
        LastYscaleMax(13) = 320


        ' Setting the index from -1 to 1 raises SelectedIndexChanged, which sets the graph's x
        ' range to 1 * 60 = 60 seconds.
        cboGraphTimeRange.SelectedIndex = 1
        ' GraphSeries(i) = -1 marks series i as unused. Each series colour is taken from its key
        ' label.
        For i As Integer = 0 To 7
            GraphSeries(i) = -1
            frmLiveGraph.colorKey(i) = LblKeys(i).BackColor
        Next

        xScaleRange = 60

        ' Panel and Transducer objects are created for every one of the MaxPanels slots up front,
        ' although only the first DeviceCount are ever shown. The link arrays start unlinked, with
        ' -1 for indexes and "" for serial numbers.
        For i As Integer = 0 To MaxPanels - 1
            tPanels(i) = New TransducerPanel
            transdcrs(i) = New Transducer
            DeviceSeries(i) = -1
            TrnsPlotNum(i) = -1
            PlotTrnsNum(i) = -1
            PlotSerNum(i) = ""
            DeviceSerNum(i) = ""
        Next

        ToolTip1.SetToolTip(BtnSelectAll, "Select all attached Monitors to be graphed." & Environment.NewLine &
 "If there are more than 8 Monitors, only the first 8 will be selected.")
        ToolTip1.SetToolTip(BtnStart, "Start the live graph.  Readings will be taken and plotted" & Environment.NewLine &
            "every 0.5 seconds.")
        ToolTip1.SetToolTip(BtnStop, "Stop the live graph." & Environment.NewLine &
            "You will be able to resume the graph without losing data.")
        ToolTip1.SetToolTip(BtnClear, "Clear all values currently shown in the graph")
        ToolTip1.SetToolTip(cboGraphTimeRange, "Select the range of time from 30 seconds to 10 minutes to display on the X axis." & Environment.NewLine &
            "10 minutes of data is always stored so even after viewing a shorter range," & Environment.NewLine &
            "you can re-display a longer range without losing data.")
        Settings = New clsSettings
        Locations = New clsLocations(GuelphLocationsPath)
        ' The timer's first tick arrives through the message loop after Load returns, so the
        ' thread and the other timers start once the form is initialised.
        TimerStartup.Enabled = True
        MainWindow = Me
    End Sub

    Private Sub Form_Main_FormClosing(ByVal sender As Object,
                                   ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While the graph is showing, the first close request is cancelled and only returns to the
        ' main view. A later close, with the graph hidden, aborts the communication thread and
        ' lets the form close.
        If PnlLiveGraph.Visible Then
            e.Cancel = True
            CloseGraph()
        Else
            commThread.Abort()
        End If
    End Sub

    Private Sub Form_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Main monitor panels are in the scroll panel.
        'The left and top deal with AutoScroll
        AdjustScrollPanel()
    End Sub

    Private Sub ToolStripMenuItemStartLogging_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStartLogging.Click
        ' Only panels for attached Monitors, indexes 0 to DeviceCount-1, are affected.
        For i = 0 To DeviceCount - 1
            tPanels(i).SetLogStatus(True, True)
        Next
    End Sub

    Private Sub ToolStripMenuItemStopLogging_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStopLogging.Click
        For i = 0 To DeviceCount - 1
            tPanels(i).SetLogStatus(False, True)
        Next
    End Sub
    Private Sub ToolStripMenuItemZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemZero.Click
        ' In setup mode the calibration dialog runs modally. Afterwards every attached panel's
        ' name and serial labels are refreshed and its tmrInfo timer is enabled.
        If isSetupMode Then
            Dim f As New FormCalibration
            f.ShowDialog()
            For i = 0 To DeviceCount - 1
                tPanels(i).lblDeviceName.Text = "Monitor: " & transdcrs(i).Name
                tPanels(i).lblSerialNumber.Text = "Serial #" & transdcrs(i).SerialNum
                tPanels(i).tmrInfo.Enabled = True
            Next
        Else
            For i = 0 To DeviceCount - 1
                Dim t As Transducer = transdcrs(i)
                ' The current CalibratedPressure is subtracted from AdjPrsrA. For example, an
                ' AdjPrsrA of 1.0 with a reading of 0.3 becomes 0.7. IsChanged flags the
                ' transducer as modified.
                t.AdjPrsrA -= t.CalibratedPressure()
                t.IsChanged = True
            Next
        End If
    End Sub

    Private Sub ToolStripMenuItemLiveGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLiveGraph.Click
        Dim globalForm As Form
        Dim formFound As Boolean = False
        Dim formTag As String = ""
        ' Any open form whose Tag trims to more than two characters blocks the graph. The
        ' per-monitor windows opened in PanelButtonClicked are tagged like "1-A7" (four
        ' characters), so each of them counts. Forms with no Tag give Nothing and are skipped.
        For Each globalForm In My.Application.OpenForms        'Search for any other windows
            formTag = CStr(globalForm.Tag)
            Try
                If Not formTag Is Nothing Then
                    If formTag.Trim.Length > 2 Then
                        formFound = True
                        Exit For
                    End If
                End If
            Catch
            End Try
        Next
        If formFound Then
            MsgBox("You must close all Logger, PR16, and Guelph windows in order to open the live graph.", vbOKOnly, "Live Graph")
            Exit Sub
        End If
        ' The graph and the monitor panels share the window: only one of PnlLiveGraph and PnlMain
        ' is visible at a time.
        PnlLiveGraph.Visible = True
        PnlMain.Visible = False
        ToolStripMenuItemAllMonitors.Visible = False
    End Sub

    Private Sub BtnCloseGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseGraph.Click
        CloseGraph()
    End Sub

    Private Sub CloseGraph()
        ' StopGraph must come first, because ClearGraph does nothing while isGraphRunning is True.
        StopGraph()
        ClearGraph()
        PnlMain.Visible = True
        PnlLiveGraph.Visible = False
        ToolStripMenuItemAllMonitors.Visible = True
    End Sub

    Private Sub ToolStripMenuItemShowTooltips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemShowTooltips.Click
        ToolTip1.Active = ToolStripMenuItemShowTooltips.Checked
        Try
            ' This covers all MaxPanels panels, attached or not, so hidden panels already have the
            ' right setting when they are shown.
            For i = 0 To MaxPanels - 1
                tPanels(i).ToolTip1.Active = ToolStripMenuItemShowTooltips.Checked
                tPanels(i).ToolTip2.Active = ToolStripMenuItemShowTooltips.Checked
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemQuickStartGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemQuickStartGuide.Click
        Try
            ' The PDF is opened with the shell's default handler from a relative path. Any
            ' failure, including a missing file, shows the warning instead.
            System.Diagnostics.Process.Start("Monitor-QSG-4.pdf")
        Catch ex As Exception
            MessageBox.Show("Unable to locate the Monitor Quick Start guide.  Please refer to your written documentation.",
                            "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub ToolStripMenuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAbout.Click
        FormAbout.ShowDialog()
    End Sub

    Private Sub SetPressureUnit()
        ' Each panel gets the unit of its own transducer. After the loop, PressureUnit holds the
        ' last transducer's unit, and that unit drives the graph. For example, units 3 and 5 give
        ' a graph in unit 5 with the saved range -1000 to 1000. With no devices, PressureUnit
        ' keeps its old value.
        For i = 0 To DeviceCount - 1
            PressureUnit = transdcrs(i).LogPUnit
            strPressureUnit = PressureUnits(PressureUnit)
            tPanels(i).lblPressureUnit.Text = strPressureUnit
            DisplayPressureResult(i)
        Next
        ' AdjustYScale also writes this range back into LastYscaleMin and LastYscaleMax for the
        ' unit.
        LblGraphUnit.Text = strPressureUnit
        yScaleMin = LastYscaleMin(PressureUnit)
        yScaleMax = LastYscaleMax(PressureUnit)
        frmLiveGraph.PressureUnit = PressureUnit
        AdjustYScale()
        tbMaxY.Text = yScaleMax.ToString
        tbMinY.Text = yScaleMin.ToString
    End Sub

    Private Sub TimerStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStartup.Tick
        ' This timer is one-shot: it disables itself on its first tick.
        TimerStartup.Enabled = False
        'the UserPaint, AllPaintingInWmPaint and OptimizedDoubleBuffer stop the flickering 
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        ' Timers and the thread start only after Load has filled the panel and transducer arrays
        ' they read.
        TimerMainDisplay.Enabled = True
        TimerLog.Enabled = True
        commThread.Start()
        ' A Form must stop being top-level before it can be added to another control's Controls;
        ' otherwise the add throws.
        frmLiveGraph.TopLevel = False
        PnlLiveParent.Controls.Add(frmLiveGraph)
        frmLiveGraph.Show()
        ' This runs after the graph form is embedded, because it sizes that form and reads its
        ' PnlXlabels position.
        AdjustYLabels()
        lblStatus.Visible = True
    End Sub
    Private Sub TimerMainDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMainDisplay.Tick
        ' Disabling on entry and re-enabling at each exit restarts the interval, so the next tick
        ' comes a full interval after this one finishes.
        TimerMainDisplay.Enabled = False
        DeviceCount = GlobalVars.deviceCount
        ToolStripMenuItemAllMonitors.Visible = (DeviceCount > 0)

        ' And binds tighter than Or, so this reads as (count changed And ReadingStatus is not -1)
        ' Or an EEPROM was just loaded. For example, a change from 1 to 2 devices with status 0
        ' rebuilds the panels, and the rebuild tick skips the reading update.
        If Not DeviceCount = OldDeviceCount And Not GlobalVars.ReadingStatus = -1 Or LastEpromJustLoaded Then
            LastEpromJustLoaded = False
            If Not isSplashScreenCleared And DeviceCount > 0 Then
                PnlMain.BackgroundImage = Nothing
                isSplashScreenCleared = True
            End If
            UpdateStatus()      'If DeviceCount changed or we're not starting updates then update the display
            TimerMainDisplay.Enabled = True
            Exit Sub
        End If

        ' A negative status replaces the status line with errorMsg, but only when there is error
        ' text to show.
        If GlobalVars.ReadingStatus < 0 Then
            lblError.Text = errorMsg
            If lblError.Text.Trim.Length > 0 Then
                lblStatus.Visible = False
                lblError.Visible = True
            End If
        End If

        If GlobalVars.ReadingStatus > 0 Then        'Good readings were taken in this DoWork loop
            Dim needSetPressureUnit As Boolean = False
            For i = 0 To DeviceCount - 1
                CurrentTransducer = transdcrs(i)
                CurrentTransducer.UpdateAverages()
                ' AddPanels clears lblDeviceName and isLoaded. An empty name label on a loaded
                ' transducer therefore marks its first good reading since the rebuild, and the
                ' labels are filled once. Otherwise pressure is shown only when ReadingStatus is
                ' exactly 1, and only on alternate ticks.
                If CurrentTransducer.isLoaded And tPanels(i).lblDeviceName.Text.Trim.Length < 1 Then
                    tPanels(i).lblDeviceName.Text = "Monitor: " & CurrentTransducer.Name
                    tPanels(i).lblSerialNumber.Text = "Serial #" & CurrentTransducer.SerialNum
                    tPanels(i).SetLogStatus(CurrentTransducer.LoggingActive, False)
                    needSetPressureUnit = True
                ElseIf GlobalVars.ReadingStatus = 1 And DisplayValueCounter Then                       'If good reading are taken only once in 2 sec consecutive loops
                    DisplayPressureResult(i)
                End If
            Next

            ' The unit refresh is deferred until after the loop so that it runs once, however many
            ' panels were filled in.
            If needSetPressureUnit Then SetPressureUnit()

            ' A good reading clears any error left by an earlier failed tick and restores the
            ' normal status line.
            If Not lblStatus.Visible Then
                lblStatus.Visible = True
                lblError.Visible = False
                lblError.Text = ""
            End If
        End If
        DisplayValueCounter = Not DisplayValueCounter
        TimerMainDisplay.Enabled = True
    End Sub

    Private Sub TimerLog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLog.Tick
        ' Order matters here. SetTransducerLinks refreshes DeviceSerNum and TrnsPlotNum and
        ' creates a checkbox for each device, and SetDeviceSeries indexes cbxTrans(i) for every
        ' attached device.
        If isLoggingRunning Then Exit Sub
        isLoggingRunning = True
        SetTransducerLinks()
        SetDeviceSeries()
        SaveCurrentReadings()
        isLoggingRunning = False
    End Sub

    Private Sub TimerSaveMsg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSaveMsg.Tick
        ' One-shot: this restores the status text and stops the timer.
        TimerSaveMsg.Enabled = False
        lblStatus.Text = oldStatus
    End Sub

    Public Sub PanelButtonClicked(ByVal panelIndex As Integer, ByVal buttonClicked As Integer)
        ' The display timer is paused during the click, and re-enabled on every path before
        ' returning.
        TimerMainDisplay.Enabled = False
        CurrentTransducer = transdcrs(panelIndex)
        ' Button 9 opens the settings dialog. Only buttons 1 to 4 open per-monitor windows, and
        ' any other value is ignored. OpenMonitorSettings relies on CurrentTransducer, which was
        ' set just above.
        If buttonClicked = 9 Then OpenMonitorSettings(panelIndex) : TimerMainDisplay.Enabled = True : Exit Sub
        If buttonClicked < 1 Or buttonClicked > 4 Then TimerMainDisplay.Enabled = True : Exit Sub
        Dim formFound As Form = Nothing
        Dim globalForm As Form
        Dim openFormButton As Integer = 0
        For Each globalForm In My.Application.OpenForms        'Search for any other windows
            ' formFound is assigned every form in turn, so it is the matching form only when the
            ' loop exits with openFormButton greater than 0.
            formFound = globalForm
            For i As Integer = 1 To 4                          'open for this monitor
                ' Per-monitor windows are tagged "<button>-<serial>", with button 1 to 4.
                ' openFormButton keeps the button number of the first window found for this monitor.
                If formFound.Tag = Trim(i.ToString) & "-" & CurrentTransducer.SerialNum Then
                    openFormButton = i
                    Exit For
                End If
            Next i
            If openFormButton > 0 Then Exit For
        Next
        ' The same window is already open, so it is brought forward instead of opening a second
        ' one. With no matching window, openFormButton is 0 and cannot equal a button from 1 to 4.
        If openFormButton = buttonClicked Then
            formFound.Focus()
        ElseIf openFormButton > 0 Then                  'Found a window open for this monitor
            MessageBox.Show("There is already a form open for this Monitor. You must close that window before you can open another")
            If buttonClicked = 1 Then tPanels(panelIndex).BtnPressureLogger.BackColor = Color.DarkGray
            If buttonClicked = 2 Then tPanels(panelIndex).BtnPR16.BackColor = Color.DarkGray
            If buttonClicked = 3 Then tPanels(panelIndex).BtnGuelph.BackColor = Color.DarkGray
            If buttonClicked = 4 Then tPanels(panelIndex).BtnGuelphDouble.BackColor = Color.DarkGray
        ElseIf buttonClicked = 1 Then
            ' The pressure logger window opens whether or not the Monitor is logging. Only buttons
            ' 2 to 4 check LoggingActive.
            Dim pForm As New FormPressureLogger
            pForm.trans = CurrentTransducer
            pForm.panelIndex = panelIndex
            pForm.Tag = "1-" & CurrentTransducer.SerialNum
            pForm.Show()
        Else
            ' Windows 2 to 4 require logging to be off. Otherwise all three of their buttons are
            ' greyed and the Monitor is put back in mode 0.
            If CurrentTransducer.LoggingActive Then
                MsgBox("The selected Monitor must not be logging in order to open the PR16 or Guelph forms. Click on the green circle to stop logging.",
                       vbOKOnly, "Logging is Active")
                tPanels(panelIndex).BtnGuelph.BackColor = Color.DarkGray
                tPanels(panelIndex).BtnGuelphDouble.BackColor = Color.DarkGray
                tPanels(panelIndex).BtnPR16.BackColor = Color.DarkGray
                ' The panel's button set the Monitor's mode; back in mode 0 it displays and logs
                ' as before.
                CurrentTransducer.Mode = 0
                TimerMainDisplay.Enabled = True
                Exit Sub
            End If
            ' These windows switch the Monitor to pressure unit 9. SetPressureUnit then refreshes
            ' every panel and the graph axis for the new unit.
            If buttonClicked = 2 Or buttonClicked = 3 Or buttonClicked = 4 Then
                CurrentTransducer.LogPUnit = 9
                CurrentTransducer.IsChanged = True
                SetPressureUnit()
                If buttonClicked = 2 Then
                    Dim PR16Form As New FormPR16Readings
                    PR16Form.trans = CurrentTransducer
                    PR16Form.panelIndex = panelIndex
                    PR16Form.Tag = "2-" & CurrentTransducer.SerialNum
                    PR16Form.Show()
                    ' Only the PR16 window sets a flag on the transducer.
                    CurrentTransducer.PR16FormIsOpen = True
                ElseIf buttonClicked = 3 Then
                    Dim GuelphForm As New FormGuelphCampaign
                    GuelphForm.trans = CurrentTransducer
                    GuelphForm.panelIndex = panelIndex
                    GuelphForm.Tag = "3-" & CurrentTransducer.SerialNum
                    GuelphForm.Show()
                ElseIf buttonClicked = 4 Then
                    Dim GuelphCampaignsForm As New FormGuelphViewCampaigns
                    GuelphCampaignsForm.trans = CurrentTransducer
                    GuelphCampaignsForm.panelIndex = panelIndex
                    GuelphCampaignsForm.Tag = "4-" & CurrentTransducer.SerialNum
                    GuelphCampaignsForm.Show()
                End If
            End If
        End If
        TimerMainDisplay.Enabled = True
    End Sub

    Private Sub OpenMonitorSettings(ByVal panelIndex As Integer)
        ' The dialog is modal. Its fields are copied into CurrentTransducer only when it closes
        ' with OK.
        Dim frmDevice As New FormEditDevice()
        frmDevice.TransIndex = panelIndex
        frmDevice.SetupMode = isSetupMode
        Dim DR As DialogResult = frmDevice.ShowDialog()
        If DR = Windows.Forms.DialogResult.OK Then
            CurrentTransducer.Name = frmDevice.tbxName.Text
            CurrentTransducer.SerialNum = frmDevice.tbxSerialNumber.Text
            ' Both combos are zero-based while Model and LogPUnit are not, so the first entry in
            ' each combo stores 1.
            CurrentTransducer.Model = frmDevice.cboModel.SelectedIndex + 1
            CurrentTransducer.MaxPSI = CurrentTransducer.ModelPSI
            CurrentTransducer.LogPUnit = frmDevice.cboPunit.SelectedIndex + 1
            ' Each combo index maps to a gain, for example 0 to 1, 2 to 8 and 6 to 128. No
            ' selection (-1) or any other index gives 32.
            Select Case frmDevice.cboGain.SelectedIndex
                Case 0
                    CurrentTransducer.Gain = 1
                Case 1
                    CurrentTransducer.Gain = 4
                Case 2
                    CurrentTransducer.Gain = 8
                Case 3
                    CurrentTransducer.Gain = 16
                Case 4
                    CurrentTransducer.Gain = 32
                Case 5
                    CurrentTransducer.Gain = 64
                Case 6
                    CurrentTransducer.Gain = 128
                Case Else
                    CurrentTransducer.Gain = 32
            End Select
            CurrentTransducer.IsChanged = True
            tPanels(panelIndex).lblDeviceName.Text = "Monitor: " & CurrentTransducer.Name
            tPanels(panelIndex).lblSerialNumber.Text = "Serial #" & CurrentTransducer.SerialNum
            tPanels(panelIndex).SetLogStatus(CurrentTransducer.LoggingActive, False)
            SetPressureUnit()
        End If
        ' Readings are checked for logging whether the dialog was accepted or cancelled.
        SaveCurrentReadings()
    End Sub

    Public Sub RedrawMainForm()
        Dim needStartStopButtons As Boolean = False
        'Don't display stop/start logging if Monitors are all unplugged (count=0) or all pressurelogger
        For i As Integer = 1 To DeviceCount
            ' The logging menu items are shown only if at least one attached Monitor is in mode 0.
            ' With DeviceCount 0 the loop does not run and both items are hidden.
            If transdcrs(i - 1).Mode = 0 Then needStartStopButtons = True : Exit For
        Next
        ToolStripMenuItemStartLogging.Visible = needStartStopButtons
        ToolStripMenuItemStopLogging.Visible = needStartStopButtons
    End Sub

    Public Sub PanelMouseDown(ByVal panelIndex As Integer, ByVal x As Integer, ByVal y As Integer)
        ' Only one drag is tracked at a time, so a second mouse-down is ignored until mouse-up.
        If dragPanelIndex >= 0 Then Exit Sub
        If dragPanelIndex < 0 Then dragPanelIndex = panelIndex
        dragPanel = tPanels(dragPanelIndex)
        dragStartX = dragPanel.Left
        dragStartY = dragPanel.Top - pnlScroll.AutoScrollPosition.Y
        ' The panel is moved out of pnlScroll onto the form so it can travel over the whole window
        ' above other controls. AdjustScrollPanel puts it back on mouse-up.
        dragPanel.Parent = Me
        dragPanel.BringToFront()
        ' These must be set before any PanelMouseMove, which subtracts them from each move
        ' position.
        dragDownX = x
        dragDownY = y
        Me.Cursor = Cursors.Hand
    End Sub

    Public Sub PanelMouseMove(ByVal panelIndex As Integer, ByVal x As Integer, ByVal y As Integer)
        ' Moves from panels other than the one being dragged are ignored.
        If dragPanelIndex <> panelIndex Then Exit Sub

        ' A step is applied on an axis only if it does not push the panel further past a form
        ' edge. For example, with Left at 0 and a delta of -5, the horizontal move is skipped. The
        ' clamps below then pull the panel fully inside.
        If (x - dragDownX > 0 Or dragPanel.Left > 0) And
                            (x - dragDownX < 0 Or dragPanel.Right < Me.Width) Then
            dragPanel.Left += x - dragDownX
        End If
        If (y - dragDownY > 0 Or dragPanel.Top > 0) And
                            (y - dragDownY < 0 Or dragPanel.Bottom < Me.Height) Then
            dragPanel.Top += y - dragDownY
        End If
        If dragPanel.Left < 0 Then dragPanel.Left = 0
        If dragPanel.Top < 0 Then dragPanel.Top = 0
        If dragPanel.Right > Me.Width Then dragPanel.Left = Me.Width - dragPanel.Width
        If dragPanel.Bottom > Me.Height Then dragPanel.Top = Me.Height - dragPanel.Height

    End Sub

    Public Sub PanelMouseUp(ByVal panelIndex As Integer, ByVal x As Integer, ByVal y As Integer)
        ' A mouse-up with no drag in progress does nothing.
        If dragPanelIndex < 0 Then Exit Sub
        Dim idx As Integer
        Dim altPanelIndex As Integer
        Dim needsResort As Boolean = False
        ' idx starts at the dragged panel's display position and moves one step per swap.
        idx = dragPanel.displayNumber

        If idx > 0 Then
            altPanelIndex = SortOrder(idx - 1)
            ' While the dragged panel sits above the next visible panel higher up, their
            ' priorities are swapped, with that panel's Top converted to form coordinates.
            ' SortOrder is not updated inside the loop. For example, dragging position 3 above
            ' positions 2 and 1 gives it priority p2 and then p1, pushing those panels down to p2
            ' and p3.
            Do While dragPanel.Top < tPanels(altPanelIndex).Top + pnlScroll.Top + PnlMain.Top And tPanels(altPanelIndex).Top >= 0
                needsResort = True
                SwapPriorities(dragPanelIndex, altPanelIndex)
                idx -= 1
                If idx < 1 Then Exit Do
                altPanelIndex = SortOrder(idx - 1)
            Loop
        End If
        ' The downward loop works the same way, comparing with the panel below while that panel's
        ' Top is still inside pnlScroll.
        If idx < DeviceCount - 1 Then
            altPanelIndex = SortOrder(idx + 1)
            Do While dragPanel.Top > tPanels(altPanelIndex).Top + pnlScroll.Top + PnlMain.Top And tPanels(altPanelIndex).Top < pnlScroll.Height
                needsResort = True
                SwapPriorities(dragPanelIndex, altPanelIndex)
                idx += 1
                If idx > DeviceCount - 2 Then Exit Do
                altPanelIndex = SortOrder(idx + 1)
            Loop
        End If
        ' AdjustScrollPanel also puts every panel, including the dragged one, back into pnlScroll
        ' at the slot for its displayNumber.
        If needsResort Then SortPanels()
        AdjustScrollPanel()
        ' Clearing the drag state lets the next PanelMouseDown start a new drag.
        dragPanelIndex = -1
        dragPanel = Nothing
        Me.Cursor = Cursors.Default
        Me.Refresh()

    End Sub

    Private Sub SwapPriorities(ByVal index1 As Integer, ByVal index2 As Integer)
        ' Priority is what SortPanels orders by, so exchanging two values exchanges the panels'
        ' positions. Both transducers are flagged as changed.
        Dim priority As Integer = transdcrs(index1).Priority
        transdcrs(index1).Priority = transdcrs(index2).Priority
        transdcrs(index2).Priority = priority
        transdcrs(index1).IsChanged = True
        transdcrs(index2).IsChanged = True
    End Sub
    Private Sub UpdateStatus()
        ' AddPanels must run first so the panels exist and are positioned before the count text is
        ' shown.
        AddPanels()     'The status message is added during this
        If DeviceCount > 0 Then
            lblStatus.ForeColor = Color.FromArgb(255, 251, 185, 64)
            lblStatus.Text = DeviceCount.ToString & " Monitor Transducer" & If(DeviceCount > 1, "s", "") & " found"
        Else
            lblStatus.Text = "No Monitor found"
            lblStatus.ForeColor = Color.FromArgb(255, 254, 163, 174)
        End If
        ' Recording the count stops TimerMainDisplay from rebuilding again until the count
        ' changes.
        OldDeviceCount = DeviceCount
    End Sub

    'A new Transducer was added to the device list
    'Add transducer panels
    'Assumes that DeviceCount is correct
    Private Sub AddPanels()

        ' Every panel is detached and hidden first, so panels for unplugged Monitors disappear.
        For i As Integer = 0 To MaxPanels - 1
            tPanels(i).Parent = Nothing
            tPanels(i).Visible = False
        Next

        If DeviceCount > 0 Then
            ' Clearing lblDeviceName and isLoaded makes TimerMainDisplay fill in each panel's
            ' labels again on that Monitor's first good reading.
            For i As Integer = 0 To DeviceCount - 1
                tPanels(i).indexNumber = i
                tPanels(i).Anchor = AnchorStyles.Top
                tPanels(i).lblPressureUnit.Text = strPressureUnit
                tPanels(i).lblDeviceName.Text = ""
                tPanels(i).lblPressureValue.Text = ""
                tPanels(i).myParentForm = Me
                tPanels(i).Parent = pnlScroll
                ' Reset here, so the priority pass below is what flags a transducer as changed.
                transdcrs(i).IsChanged = False
                transdcrs(i).isLoaded = False
            Next
            ' Priorities are made strictly increasing in sorted order, and the first one is at
            ' least 1. For example, [0, 3, 3, 7] becomes [1, 3, 4, 7].
            Dim prty, lastPrty As Integer
            lastPrty = 0
            SortPanels()
            For i As Integer = 0 To DeviceCount - 1
                prty = transdcrs(SortOrder(i)).Priority
                If prty <= lastPrty Then
                    lastPrty += 1
                    transdcrs(SortOrder(i)).Priority = lastPrty
                    transdcrs(SortOrder(i)).IsChanged = True
                Else
                    lastPrty = prty
                End If

                ' If numbering would reach 255, all priorities are renumbered 0 to DeviceCount-1
                ' in their current order.
                If lastPrty >= 255 Then
                    For j As Integer = 0 To DeviceCount - 1
                        transdcrs(SortOrder(j)).Priority = j
                        transdcrs(SortOrder(j)).IsChanged = True
                    Next
                    Exit For
                End If
            Next
            ' The sort is repeated so displayNumber matches the adjusted priorities before the
            ' panels are placed.
            SortPanels()
            AdjustScrollPanel()
        End If

        ' The menu captions are plural only when more than one Monitor is attached.
        If DeviceCount > 1 Then
            ToolStripMenuItemStartLogging.Text = "Start Logging All Monitors"
            ToolStripMenuItemStopLogging.Text = "Stop Logging All Monitors"
            ToolStripMenuItemZero.Text = CalibrateText & " All Monitors"
        Else
            ToolStripMenuItemStartLogging.Text = "Start Logging"
            ToolStripMenuItemStopLogging.Text = "Stop Logging"
            ToolStripMenuItemZero.Text = CalibrateText
        End If
        'Only disable menu items - no longer fiddle with their visibility
        ToolStripMenuItemStartLogging.Enabled = DeviceCount > 0
        ToolStripMenuItemStopLogging.Enabled = DeviceCount > 0
        ToolStripMenuItemZero.Enabled = DeviceCount > 0

        ' Panels become visible only after they have been sorted and positioned.
        For i As Integer = 0 To DeviceCount - 1
            tPanels(i).Visible = True
        Next
    End Sub

    Private Sub SortPanels()
        ' An exchange sort puts SortOrder in ascending Priority; each swap happens only on a
        ' strictly greater value.
        For i As Integer = 0 To DeviceCount - 1
            SortOrder(i) = i
        Next

        For i As Integer = 0 To DeviceCount - 1
            For j As Integer = i + 1 To DeviceCount - 1
                If transdcrs(SortOrder(i)).Priority > transdcrs(SortOrder(j)).Priority Then
                    Dim tempIndex As Integer = SortOrder(i)
                    SortOrder(i) = SortOrder(j)
                    SortOrder(j) = tempIndex
                End If
            Next
        Next

        ' displayNumber is the panel's position on screen. AdjustScrollPanel multiplies it by the
        ' row height, and PanelMouseUp uses it to find neighbours.
        For i As Integer = 0 To DeviceCount - 1
            tPanels(SortOrder(i)).displayNumber = i
        Next
    End Sub

    Private Sub AdjustScrollPanel()
        ' With no devices, nothing is positioned.
        If DeviceCount < 1 Then Exit Sub
        Dim panelHeight As Integer
        Dim panelLeft As Integer
        Dim topMargin As Integer
        ' Panels are centred horizontally; this uses tPanels(0)'s size, as do the row height and
        ' spacing below.
        panelLeft = (pnlScroll.Width - tPanels(0).Width) / 2
        Dim totalPanelsHeight As Integer = lblStatus.Top - 50
        topMargin = 0
        panelHeight = tPanels(0).Height
        ' When all panels fit, the spare height is shared out as gaps. For example,
        ' pnlScroll.Height 600, panel height 100 and 2 panels give a gap of 200, a top margin of
        ' 100 and tops at 100 and 400. Otherwise panels sit edge to edge and pnlScroll scrolls.
        If totalPanelsHeight > DeviceCount * panelHeight Then       'If the panels fit in the window
            panelHeight = (pnlScroll.Height - tPanels(0).Height * DeviceCount) / DeviceCount
            topMargin = panelHeight / 2
            panelHeight += tPanels(0).Height
        End If
        For i As Integer = 0 To DeviceCount - 1
            tPanels(i).Parent = pnlScroll
            ' AutoScrollPosition.Y is zero or negative, so adding it places each panel correctly
            ' within the scrolled content.
            tPanels(i).Top = pnlScroll.AutoScrollPosition.Y + topMargin + tPanels(i).displayNumber * panelHeight
        Next

        For i As Integer = 0 To DeviceCount - 1
            tPanels(i).Left = panelLeft
        Next

    End Sub

    Private Sub DisplayPressureResult(ByVal i As Integer)
        Dim tP As TransducerPanel = tPanels(i)
        Dim t As Transducer
        t = transdcrs(i)

        ' Modes 0 and 1 show pressure in the Monitor's own LogPUnit, and higher modes always use
        ' unit 10.
        If t.Mode < 2 Then
            tP.lblPressureValue.Text = t.StabilizedPressure(10, t.LogPUnit)
        Else
            tP.lblPressureValue.Text = t.StabilizedPressure(10, 10)
        End If

    End Sub

    Public Sub SaveCurrentReadings()          'Saves the current pressure readings if needed. Only to pressureLogger format.
        Dim tP As TransducerPanel
        Dim t As Transducer

        For i As Integer = 0 To DeviceCount - 1
            tP = tPanels(i)
            t = transdcrs(i)
            ' Only mode-0 Monitors are logged here. A successful log flashes the panel's light.
            If t.Mode = 0 Then
                If t.LogReadingIfTimeToLog() Then
                    tP.FlashLightForSave()
                ElseIf t.isLogError Then                'Nonfatal log errors. Also stops the mainform from clearing the error.
                    t.isLogError = False
                    lblStatus.Text = errorMsg
                    tP.SetLogStatus(False, False)
                End If
            End If
        Next

    End Sub

    Private Sub BtnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectAll.Click

        Dim selectCount As Integer = 0
        ' Checked boxes beyond the first eight, in index order, are unchecked first.
        For i As Integer = 0 To DeviceCount - 1             'Count monitors already checked
            If cbxTrans(i).Checked Then
                If selectCount > 7 Then
                    cbxTrans(i).Checked = False
                Else
                    selectCount += 1
                End If
            End If
        Next

        ' Unchecked boxes are then checked in index order until eight are selected. For example,
        ' with 10 Monitors and only 2 and 9 checked, 0, 1 and 3 to 6 are added.
        For i As Integer = 0 To DeviceCount - 1             'Check newly clicked monitors
            If selectCount > 7 Then Exit For
            If Not cbxTrans(i).Checked Then
                cbxTrans(i).Checked = True
                selectCount += 1
            End If
        Next i
        ' The links are refreshed now instead of waiting for the next TimerLog tick.
        SetTransducerLinks()
        SetDeviceSeries()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearGraph()
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        TimerGraph.Enabled = True
        StartGraph()
    End Sub

    Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click
        StopGraph()
    End Sub

    Private Sub ClearGraph()
        ' Clearing is only allowed while the graph is stopped. It also stops TimerGraph, which
        ' blocks key updates until a restart.
        If isGraphRunning Then Exit Sub
        TimerGraph.Enabled = False
        frmLiveGraph.ClearGraph()
        If isGraphRunning Then
            lblStartTime.Text = "Started " & System.DateTime.Now.ToString("MM/dd/yyyy  h:mm:ss tt")
        Else
            BtnStart.Text = "Start Graph"
            lblStartTime.Text = ""
        End If
        lblPausedTime.Text = ""
        lblPausedTime.Visible = False
    End Sub

    'Start or resume the live graph
    Private Sub StartGraph()
        ' A second StartGraph call while running does nothing.
        If isGraphRunning Then Exit Sub
        ' GraphStatus 0 means a fresh start and stamps the start time. Anything else means a
        ' resume, and the pause length is shown.
        If frmLiveGraph.GraphStatus() = 0 Then            '0 = not started; 1 = paused; 2 - running
            lblStartTime.Text = "Started " & System.DateTime.Now.ToString("MM/dd/yyyy  h:mm:ss tt")
            lblPausedTime.Visible = False
        Else
            ' The pause is shown as hours:mm:ss, for example 1 hour 5 minutes 7 seconds shows as
            ' "1:05:07".
            Dim pTime As TimeSpan = frmLiveGraph.GetPauseTime()
            lblPausedTime.Text = "Paused for " & pTime.Hours.ToString & ":" & pTime.Minutes.ToString("00") & _
                ":" & pTime.Seconds.ToString("00")
            lblPausedTime.Visible = True
        End If
        ' TimerGraph has already been enabled by BtnStart_Click. From here ProcessNewPoints also
        ' shifts and stores graph points.
        isGraphRunning = True
        frmLiveGraph.StartGraph()
        BtnStart.Enabled = False
        BtnStop.Enabled = True
        BtnClear.Enabled = False
    End Sub

    Private Sub StopGraph()
        ' StopGraph leaves TimerGraph running, so the key labels keep showing live values while
        ' the graph is paused.
        If Not isGraphRunning Then Exit Sub
        If frmLiveGraph.GraphStatus() = 1 Then
            lblPausedTime.Text = ""
            lblPausedTime.Visible = True
        End If
        isGraphRunning = False
        frmLiveGraph.StopGraph()
        ' The caption changes to "Resume" because the stored points are kept. Clear is enabled
        ' only while stopped.
        BtnStart.Text = "Resume"
        BtnStart.Enabled = True
        BtnStop.Enabled = False
        BtnClear.Enabled = True
    End Sub


    Private Sub cboGraphTimeRange_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGraphTimeRange.SelectedIndexChanged
        ' The range is index * 60 seconds, except index 0 gives 30 and indexes above 5 give 600.
        ' For example, index 3 gives 180 and index 6 gives 600.
        Dim idx As Integer = cboGraphTimeRange.SelectedIndex
        Dim xRange As Integer = idx * 60
        If idx = 0 Then xRange = 30
        If idx > 5 Then xRange = 600
        frmLiveGraph.xAxisRangeInSeconds = xRange
    End Sub

    Private Sub PnlLiveGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlLiveGraph.Resize
        AdjustYLabels()
    End Sub

    Private Sub AdjustYLabels()
        Try
            frmLiveGraph.Width = PnlLiveParent.Width
            frmLiveGraph.Height = PnlLiveParent.Height
            ' Ten gaps split the graph height above the x-label strip. For example, a strip Top of
            ' 400 gives 40 pixels between Y labels.
            Dim lblDis As Integer = frmLiveGraph.PnlXlabels.Top / 10  'Set the y label positions after the form loads
            ' The top label is centred on the graph's top edge, and each lower label sits one gap
            ' below the one above it.
            LblY11.Top = PnlLiveParent.Top - LblY11.Height / 2
            For i As Integer = 10 To 1 Step -1
                LblYLbls(i).Top = LblYLbls(i + 1).Top + lblDis
            Next i
        Catch
        End Try
    End Sub

    Private Sub TimerGraph_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGraph.Tick
        ' An empty start label, as left by ClearGraph, means no graph is active, so no points are
        ' taken.
        If lblStartTime.Text.Trim.Length < 1 Then Exit Sub
        ProcessNewPoints()
    End Sub

    Private Sub CheckboxTransducer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Assign transducers to plots
        Dim CBX As CheckBox
        Dim selectCount As Integer = 0

        ' The processChecks flag keeps this limiting block from running inside itself while it
        ' changes checkbox states.
        If processChecks Then
            processChecks = False
            ' The clicked box is unchecked temporarily so the count covers only the other boxes.
            ' Any beyond the seventh are cleared, and then the clicked one is rechecked, leaving
            ' at most eight.
            CBX = DirectCast(sender, CheckBox)
            If CBX.Checked Then
                CBX.Checked = False


                For i As Integer = 0 To DeviceCount - 1             'Count monitors already checked
                    If cbxTrans(i).Checked Then
                        If selectCount > 6 Then
                            cbxTrans(i).Checked = False
                        Else
                            selectCount += 1
                        End If
                    End If
                Next
                CBX.Checked = True
            End If
            SetTransducerLinks()
            processChecks = True
        End If
        ' The series assignment runs on every click, whether or not the limiting block ran.
        SetDeviceSeries()
    End Sub

    'SetTransducerLinks
    'Used to make sure serial numbers are connected to the same checkbox index
    Private Sub SetTransducerLinks()

        Dim CBX As CheckBox
        Dim tempName As String
        Dim foundLink As Boolean = False

        'Create the array of the current serial numbers of attached transducers
        For i As Integer = 0 To DeviceCount - 1
            DeviceSerNum(i) = transdcrs(i).SerialNum
        Next
        'Set array slots to null if the transducers are unplugged
        For i As Integer = DeviceCount To MaxPanels - 1
            DeviceSeries(i) = -1
            TrnsPlotNum(i) = -1
        Next

        'Look at all transducer numbers linked to plot series and make sure they haven't switched.
        'Remove ones that don't exist
        For j As Integer = 0 To MaxPanels - 1
            ' A slot with no serial is unlinked. A slot whose remembered index still has the same
            ' serial just refreshes the reverse link. Otherwise the serial is searched for among
            ' attached devices; for example, serial X moving from index 1 to 0 relinks slot j to
            ' index 0.
            If PlotSerNum(j) = "" Then
                PlotTrnsNum(j) = -1
            ElseIf PlotTrnsNum(j) > -1 AndAlso PlotSerNum(j) = DeviceSerNum(PlotTrnsNum(j)) Then
                TrnsPlotNum(PlotTrnsNum(j)) = j
            Else
                PlotTrnsNum(j) = -1
                For i As Integer = 0 To DeviceCount - 1
                    If DeviceSerNum(i) = PlotSerNum(j) Then
                        TrnsPlotNum(i) = j
                        PlotTrnsNum(j) = i
                        Exit For
                    End If
                Next
            End If
        Next

        'Make sure every current sernum is linked to a transducer
        tempName = ""
        ' Each attached device must point to a plot slot that holds its own serial number.
        For i = 0 To DeviceCount - 1
            If TrnsPlotNum(i) < 0 Then
                tempName = ""
            Else
                tempName = PlotSerNum(TrnsPlotNum(i))
            End If
            If Not DeviceSerNum(i) = tempName Then      'Link has to be set
                foundLink = False
                ' The first slot with no serial is claimed. Slots keep their serial after a
                ' Monitor is unplugged, so a Monitor plugged back in finds its old slot and data
                ' row again.
                For j As Integer = 0 To MaxPanels - 1   'Look for an empty slot
                    If PlotSerNum(j) = "" Then
                        PlotSerNum(j) = DeviceSerNum(i)
                        TrnsPlotNum(i) = j
                        PlotTrnsNum(j) = i
                        foundLink = True
                        Exit For
                    End If
                Next
                If Not foundLink Then                   'No empty slots. Bump one
                    foundLink = True
                    For j As Integer = 0 To MaxPanels - 1
                        ' As a fallback, a slot whose serial belongs to no attached device is
                        ' taken over.
                        If PlotTrnsNum(j) < 0 Then      'Bump empty links first
                            PlotSerNum(j) = DeviceSerNum(i)
                            TrnsPlotNum(i) = j
                            PlotTrnsNum(j) = i
                            foundLink = True
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        'If there are any extra checkboxes then get rid of them
        If DeviceCount < numCBXs Then
            ' Boxes past the current device count are disposed, and numCBXs is then lowered to
            ' DeviceCount.
            For i As Integer = DeviceCount To numCBXs - 1
                cbxTrans(i).Dispose()
            Next
        ElseIf numCBXs < DeviceCount Then
            ' New boxes get the click handler so that checking one limits the selection and
            ' reassigns series.
            For i As Integer = numCBXs To DeviceCount - 1
                CBX = New CheckBox
                CBX.Parent = PnlTransducers
                CBX.AutoSize = False
                CBX.Height = 22
                CBX.Width = LblKey1.Left - 5
                CBX.Left = 5
                AddHandler CBX.Click, AddressOf CheckboxTransducer_Click
                cbxTrans(i) = CBX
            Next
        End If
        numCBXs = DeviceCount

        ' Boxes are stacked every 24 pixels from a top of 10, so the third box sits at Top 58.
        Dim t As Integer = 10
        For i As Integer = 0 To DeviceCount - 1          'Set the caption and position of existing checkboxes
            cbxTrans(i).Text = transdcrs(i).Name
            cbxTrans(i).Top = t
            t += 24
        Next
    End Sub


    'SetDeviceSeries
    'Used to create a link between Monitor and the plot series so the series will stay with the same
    'Monitor even when other Monitors are unplugged. Monitor X will be linked with the same
    'color series whether it's checked as the only Monitor or checked along with
    'others. Linkage is stored for each monitor in DeviceSeries and for each series in Graphseries
    Private Sub SetDeviceSeries()
        Dim foundLink As Boolean
        Dim Mons() As Boolean       'Key label is in use
        Dim ser() As Boolean        'series has been assigned

        For i As Integer = 0 To MaxPanels - 1          'start with all devices and series = none assigned (-1, false)
            DeviceSeries(i) = -1
        Next

        ser = New Boolean() {False, False, False, False, False, False, False, False}


        'Find out if any previous selected Monitor is currently plugged in. If so
        'give it its old series number
        For i As Integer = 0 To DeviceCount - 1
            If cbxTrans(i).Checked Then
                foundLink = False
                For j As Integer = 0 To 7
                    ' A checked Monitor keeps series j if that series' plot slot holds its serial.
                    ' The Monitor therefore keeps its colour regardless of which other Monitors
                    ' are checked.
                    If GraphSeries(j) > -1 AndAlso PlotSerNum(GraphSeries(j)) = DeviceSerNum(i) Then
                        DeviceSeries(i) = j
                        ser(j) = True
                        foundLink = True
                        Exit For
                    End If
                Next
                If Not foundLink Then DeviceSeries(i) = 999             'Newly checked Monitor
            End If
        Next

        'Fill in those who do not yet have a series link with an unused series
        For i As Integer = 0 To DeviceCount - 1
            If DeviceSeries(i) = 999 Then
                foundLink = False
                For j As Integer = 0 To 7
                    If Not ser(j) Then
                        DeviceSeries(i) = j
                        ' The new series is bound to the Monitor's plot slot, and the graph form
                        ' gets the matching key colour.
                        GraphSeries(j) = TrnsPlotNum(i)
                        frmLiveGraph.colorKey(j) = LblKeys(DeviceSeries(i)).BackColor
                        ser(j) = True
                        foundLink = True
                        Exit For
                    End If
                Next
                If Not foundLink Then                   'All series full. Uncheck remaining checkboxes
                    DeviceSeries(i) = -1
                    cbxTrans(i).Checked = False
                End If
            End If
        Next i

        ' Mons marks which key labels are in use on this pass.
        Mons = New Boolean() {False, False, False, False, False, False, False, False, False}

        'Make key labels visible if they are used and position them
        For i As Integer = 0 To DeviceCount - 1
            If DeviceSeries(i) > -1 And DeviceSeries(i) < 9 Then
                LblKeys(DeviceSeries(i)).Visible = True
                ' Each key label is aligned with the row of the Monitor's checkbox.
                LblKeys(DeviceSeries(i)).Top = cbxTrans(i).Top
                Mons(DeviceSeries(i)) = True
            End If
        Next
        ' Unused key labels are hidden so stale values and colours do not show.
        For i As Integer = 0 To 7       'remove any key labels that are not in use
            If Not Mons(i) Then
                LblKeys(i).Visible = False
            End If
        Next i

        'Update the form's array of plot numbers vs device numbers
        For i As Integer = 0 To 7
            If Not ser(i) Then GraphSeries(i) = -1      'Make sure current unchecked monitors are identified as being unattached
            ' The graph form keeps its own copy of the series-to-plot map and reads that copy, so
            ' it must be pushed after every change.
            frmLiveGraph.graphSeries(i) = GraphSeries(i)
        Next

    End Sub

    Private Sub ProcessNewPoints()
        ' Points are shifted and stored only while running. When paused, only the key labels below
        ' are updated.
        If isGraphRunning Then frmLiveGraph.ShiftPoints()
        Dim t As Transducer
        Dim val As String
        For i As Integer = 0 To DeviceCount - 1
            ' Only Monitors whose plot link agrees with their current serial are read, which keeps
            ' stale links from plotting another Monitor's data.
            If TrnsPlotNum(i) > -1 AndAlso DeviceSerNum(i) = PlotSerNum(TrnsPlotNum(i)) Then
                t = transdcrs(i)
                ' The value is stored in the row for the Monitor's plot slot, at the graph's
                ' current column.
                If isGraphRunning Then frmLiveGraph.graphPpts(TrnsPlotNum(i), frmLiveGraph.graphPtsIndex) = t.ConvertedPressure(1)

                ' Key text uses the shared PressureUnit, the last attached Monitor's unit, rather
                ' than each Monitor's own unit.
                val = t.StabilizedPressure(5, PressureUnit)
                If DeviceSeries(i) > -1 Then LblKeys(DeviceSeries(i)).Text = val
            End If
        Next
    End Sub

    Private Sub tbMaxY_Leave(sender As Object, e As System.EventArgs) Handles tbMaxY.Leave
        Dim newVal As Double = 0
        Try
            ' Text that is not a number makes CDbl throw, so the value falls back to 0.
            newVal = CDbl(tbMaxY.Text)
        Catch
        End Try
        ' The value is rounded to one decimal and clamped to -9999 to 9999.
        newVal = Math.Round(newVal, 1)
        If newVal > 9999 Then newVal = 9999
        If newVal < -9999 Then newVal = -9999
        ' A maximum at or below the current minimum is rejected and the old maximum is written
        ' back. For example, with a minimum of -15, typing "-20" is refused while "abc" becomes 0.
        If newVal <= yScaleMin Then tbMaxY.Text = yScaleMax.ToString : Exit Sub
        yScaleMax = newVal
        AdjustYScale()
    End Sub

    Private Sub tbMinY_Leave(sender As Object, e As System.EventArgs) Handles tbMinY.Leave
        Dim newVal As Double = 0
        Try
            newVal = CDbl(tbMinY.Text)
        Catch
        End Try
        newVal = Math.Round(newVal, 1)
        ' The minimum is clamped to -400 to 400, and a value at or above the maximum is rejected
        ' the same way.
        If newVal > 400 Then newVal = 400
        If newVal < -400 Then newVal = -400
        If newVal >= yScaleMax Then tbMinY.Text = yScaleMin.ToString : Exit Sub
        yScaleMin = newVal
        AdjustYScale()
    End Sub

    Private Sub AdjustYScale()
        Dim newVal As Double
        LblY1.Text = yScaleMin
        LblY11.Text = yScaleMax
        ' The axis has ten equal steps between the ends. For example, -15 to 15 gives a step of 3
        ' and labels -12, -9 and so on up to 12.
        newVal = (yScaleMax - yScaleMin) / 10
        LblY2.Text = Math.Round(yScaleMin + newVal, 2)
        LblY3.Text = Math.Round(yScaleMin + newVal * 2, 2)
        LblY4.Text = Math.Round(yScaleMin + newVal * 3, 2)
        LblY5.Text = Math.Round(yScaleMin + newVal * 4, 2)
        LblY6.Text = Math.Round(yScaleMin + newVal * 5, 2)
        LblY7.Text = Math.Round(yScaleMin + newVal * 6, 2)
        LblY8.Text = Math.Round(yScaleMin + newVal * 7, 2)
        LblY9.Text = Math.Round(yScaleMin + newVal * 8, 2)
        LblY10.Text = Math.Round(yScaleMin + newVal * 9, 2)
        ' The range is saved under the current unit so SetPressureUnit restores it the next time
        ' this unit is selected.
        LastYscaleMax(PressureUnit) = yScaleMax
        LastYscaleMin(PressureUnit) = yScaleMin

        ' The graph form scales its plot from these values, and the Refresh call repaints it with
        ' the new range.
        frmLiveGraph.yScaleMin = yScaleMin
        frmLiveGraph.yScaleMax = yScaleMax
        frmLiveGraph.Refresh()
    End Sub
End Class
