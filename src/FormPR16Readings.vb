' Runs a permeameter test against a Transducer object and logs it. A one-shot startup timer copies
' the stored settings into the labels and then starts a monitor timer. On each tick, the monitor
' timer reads a stabilized pressure. While a test is running, it records a reading at a fixed
' interval for constant head, or each time pressure drops 0.1 for falling head. Each reading goes
' into the grid and into the parallel arrays readingTimes, elapsedMin and pressureVal at the same
' row index, then updates the chart and flow rate and is appended to a CSV log. StartStopTest
' toggles the running state, clearing the data on start and writing results on stop.
Imports System.IO
Imports System.Environment
Public Class FormPR16Readings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Size of the fields buffer that ParseFields fills; the grid has nine columns, indexes 0 to 8,
    ''' which SaveReadings and SaveRow walk.
    ''' </summary>
    Const NUM_FIELDS As Integer = 9
    ''' <summary>
    ''' Column indexes into dgvReadings; column FLD_ELPSDSEC receives elapsed minutes from
    ''' elapsedMin.
    ''' </summary>
    Const FLD_READNMBR As Integer = 0
    Const FLD_READDATE As Integer = 1
    Const FLD_READTIME As Integer = 2
    Const FLD_ELPSDSEC As Integer = 3
    Const FLD_PRESSURE As Integer = 4
    Const FLD_CONSUMED As Integer = 5
    Const FLD_FLOWRATE As Integer = 6

    ''' <summary>
    ''' Created on demand when a test starts; each test's CSV file is placed directly in this
    ''' folder.
    ''' </summary>
    Const LOGFOLDER As String = "C:\SEC\Monitor\PR16_Log_Files"

    ''' <summary>
    ''' Must be assigned before the form loads, since Load reads trans.LogFile; panelIndex selects
    ''' the entry in GlobalVars.tPanels whose button is greyed on closing.
    ''' </summary>
    Public trans As Transducer
    Public panelIndex As Integer

    Dim fields(NUM_FIELDS - 1) As String
    ''' <summary>
    ''' Indexed by grid row, so row i of dgvReadings and slot i of these three arrays describe the
    ''' same reading; the monitor tick stops a test once the grid reaches 999 rows, which keeps
    ''' indexes inside the 1006 slots.
    ''' </summary>
    Dim readingTimes(1005) As Date     ' Actual time
    Dim elapsedMin(1005) As Double      ' Elapsed time since start of monitor in minutes
    Dim pressureVal(1005) As Double     ' Pressure (in cm IWC)

    ''' <summary>
    ''' Base for elapsedMin, chart X values, the constant-head finish time and the total-time
    ''' display.
    ''' </summary>
    Dim startTime As Date
    ''' <summary>
    ''' Updated by AddReading; the falling-head display counts up from it.
    ''' </summary>
    Dim lastReadTime As Date

    ''' <summary>
    ''' Input to ParseFields, which consumes it and leaves it empty or holding the unparsed
    ''' remainder.
    ''' </summary>
    Dim textLine As String
    Dim row As Integer
    Dim ErrorMsgShown As Boolean = False

    ''' <summary>
    ''' Set by btnStart before a test; the first running tick uses it to capture firstPressure and
    ''' stamp trans.LastReading with Now.
    ''' </summary>
    Dim isFirstReading As Boolean = False
    Dim isMeasurementRunning As Boolean = False
    ''' <summary>
    ''' True once a constant-head run has a reading at or after finishTime, or when stopped.
    ''' </summary>
    Dim isFinished As Boolean = False
    Dim finishTime As Date
    Dim currentPressure As Double
    Dim firstPressure As Double
    ''' <summary>
    ''' Run time captured only while no test is running; ChangeRunTimeFactor multiplies it, so the
    ''' factor always scales the pre-start value.
    ''' </summary>
    Dim OrigRunTime As Integer
    ''' <summary>
    ''' Kept between 1 and 10 by pnlUp and pnlDown, and reset to 1 on every start and stop.
    ''' </summary>
    Dim runTimeFactor As Integer = 1
    ''' <summary>
    ''' Seconds between constant-head readings, set by RunTimeChanged; it stays 0 until a run time
    ''' has been entered.
    ''' </summary>
    Dim readingFrequency As Integer = 0
    Dim currentLogFile As String = ""
    ''' <summary>
    ''' Added to every falling-head pressure; it is read from the label once at start, so edits
    ''' during a test do not apply.
    ''' </summary>
    Dim CorrectionFactor As Double = 0
    ''' <summary>
    ''' A falling-head test stops once a recorded pressure falls below this value; tbFHstop edits
    ''' it.
    ''' </summary>
    Dim EndingFHpressure As Double = 0.5
    ''' <summary>
    ''' Set to Double.MaxValue at start so that the first falling-head tick always qualifies, then
    ''' to each recorded pressure.
    ''' </summary>
    Dim LastFHpressure As Double = 0
    ''' <summary>
    ''' Previous Ksat, the baseline for the percentage change in CalculateBestFitCurve.
    ''' </summary>
    Dim LastKsat As Double = 0

    Private Sub FormPR16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbLogFileName.Text = trans.LogFile
        ' Length index 2 and time index 1 are the pair that CalculateKsat leaves unconverted;
        ' changing them raises cbUnits_SelectedIndexChanged.
        cbUnitsLength.SelectedIndex = 2
        cbUnitsTime.SelectedIndex = 1
        ' The correction-factor labels share the height labels' row; the method radio handler
        ' shows only one of the two pairs.
        lblCorrectionFactor.Top = lblHeight.Top
        lblCorrectionFactorVal.Top = lblHeightVal.Top
        currentPressure = 0.0
        firstPressure = 0.0

        trans.PR16FormStatus = 0
        ' Settings are loaded on the first startup tick rather than here, after the form has
        ' finished loading.
        tmrStartup.Enabled = True
    End Sub

    Private Sub FormPR16_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub FormPR16_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Mode 0 tells the transducer to stop monitoring; the form also reports itself closed to
        ' it.
        trans.Mode = 0          ' Stop monitoring current transducer
        trans.PR16FormIsOpen = False
    End Sub

    Private Sub FormPR16_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Confirmation is needed only while readings are being taken; answering No cancels the
        ' close and the test keeps running.
        If isMeasurementRunning Then
            Dim dr As DialogResult = MessageBox.Show("If you close this form, the currently running test will be suspended.  Are you sure you want to exit?", _
                                            "Suspend Test", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If dr = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            Else
                ' It's ok to close this form, but stop the repeated measurements
            End If
        End If

        ' Stopping the monitor timer halts further readings before the form goes away.
        tmrMonitor.Enabled = False
        GlobalVars.tPanels(panelIndex).BtnPR16.BackColor = Color.DarkGray
    End Sub

    Private Sub tmrStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartup.Tick
        ' One-shot: it disables itself so the settings are copied only once.
        tmrStartup.Enabled = False
        ' Forcing constant head on each open means a method change through rbConstantHead happens
        ' with trans already in agreement, so no data-discard prompt appears.
        trans.IsConstantHead = True
        rbConstantHead.Checked = True

        lblTemperatureVal.Text = trans.PR16Temperature
        ' Assigning the text raises TextChanged and so RunTimeChanged, which sets readingFrequency
        ' and OrigRunTime from the stored run time.
        tbRunTime.Text = trans.PR16Runtime
        lblDiameterVal.Text = trans.ReservoirDiameter
        ' An air tube diameter below 0.1 or not smaller than the reservoir is replaced by 0.635
        ' before display.
        If trans.AirTubeDiameter < 0.1 Or trans.AirTubeDiameter >= trans.ReservoirDiameter Then trans.AirTubeDiameter = 0.635
        lblAirDiameterVal.Text = trans.AirTubeDiameter  ' 0.635 cm for .25" tubing
        lblSampleDiameterVal.Text = trans.SampleDiameter
        lblLengthVal.Text = trans.SampleLength
        lblHeightVal.Text = trans.HeadHeight
        lblCorrectionFactorVal.Text = trans.FallingHeadCF

        ' Polling begins only after the labels hold the stored settings, because start validation
        ' reads those labels.
        tmrMonitor.Enabled = True
    End Sub

    '************************************
    '*** Code for PR16 transducer
    '************************************
    Private Sub tmrMonitor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMonitor.Tick
        Dim weight As Double
        Dim timeToGo As Double
        Dim msg As String

        ' The timer is off for the whole tick so that message boxes cannot let another tick
        ' re-enter; every path except the disconnect path turns it back on.
        tmrMonitor.Enabled = False

        ' A status of 0 means the monitor is gone; clearing isMeasurementRunning first lets
        ' FormClosing close without asking.
        If trans.status = 0 Then
            MessageBox.Show("This Monitor Transducer is no longer connected. Click OK to close this form.", "Monitor Not Found", MessageBoxButtons.OK)
            isMeasurementRunning = False
            Me.Close()
            Exit Sub
        End If

        ' weight is the pressure reading shown live, whether or not a test is running.
        weight = trans.StabilizedPressure(5, 10)
        lblWeight.Text = weight.ToString("0.0")

        ' With no test running, only the live value is updated.
        If Not isMeasurementRunning Then
            tmrMonitor.Enabled = True
            Exit Sub
        End If

        ' The correction factor is read when the test starts.
        If rbFallingHead.Checked Then weight += CorrectionFactor

        timeToGo = 0.0
        ' On the first reading timeToGo stays 0, so constant head records at once and
        ' firstPressure becomes the baseline for the consumed volume.
        If isFirstReading Then
            firstPressure = weight
        Else
            ' Seconds until the next scheduled reading; for example, LastReading at 10:00:00, a 60
            ' s frequency and Now at 10:00:45 give 15, and the value turns negative once the
            ' reading is overdue.
            timeToGo = (trans.LastReading + TimeSpan.FromSeconds(readingFrequency) - Now).TotalSeconds
        End If

        DisplayNextReadingCountdown(timeToGo)

        ' Take reading for either constant head at the top of each elapsed
        ' interval; for falling head every time height drops by 0.1 cm
        If (rbConstantHead.Checked And timeToGo <= 0) Or _
            (rbFallingHead.Checked And weight <= LastFHpressure - 0.1) Then
            ' Take the next reading
            If isFirstReading Then
                trans.LastReading = Now
                isFirstReading = False
            Else
                ' The schedule advances from the previous scheduled time rather than from Now, so
                ' tick lateness does not accumulate; a backlog is worked off one reading per tick.
                trans.LastReading = trans.LastReading + TimeSpan.FromSeconds(readingFrequency)
            End If

            currentPressure = weight
            ' A falling-head value of 0 or less is not added to the grid, yet LastFHpressure below
            ' still moves to it.
            If trans.IsConstantHead Or currentPressure > 0 Then AddReading()        ' Don't record falling head reading if head is below starting level because of evaporation
            ' Uses the newest row's flow rate; with no rows the index is -1 and only the labels
            ' are refreshed.
            SetFlowRates(dgvReadings.RowCount - 1)

            msg = ""
            If trans.IsConstantHead Then
                ' Rescans the readings to highlight the row on which the run time was reached and
                ' show Ksat for it.
                CheckForFinishedState(0)
                ' Constant head ends after more than 100 rows, or once elapsed time exceeds 100
                ' reading intervals.
                If dgvReadings.RowCount > 100 Or (Now - startTime).TotalSeconds > (readingFrequency * 100) Then msg = "Your constant head measurement has ended because the maximum number of readings have been taken."
            Else
                LastFHpressure = currentPressure
                ' Refits the exponential decay over every row so far, including the one just
                ' added.
                CalculateBestFitCurve()

                ' Check if we should stop the automatic data taking because pressure is now below the ending head height
                If currentPressure < EndingFHpressure Then
                    CalculateKsat()
                    msg = "Your falling head measurement has ended because head height is less than " & _
                         EndingFHpressure.ToString & " cm."
                End If
            End If

            ' Appends only the new row, unless the log file does not exist yet, in which case it
            ' is rebuilt.
            SaveReadings(False)

            ' An empty msg has length 0, so the test stops only on an end condition or at 999
            ' rows; StartStopTest then computes falling-head Ksat and appends the results.
            If msg.Length > 1 Or dgvReadings.RowCount >= 999 Then
                StartStopTest()
                MessageBox.Show(msg)
            End If

        End If

        tmrMonitor.Enabled = True
    End Sub

    Private Sub btnSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Dim fs As New FormSettings

        ' The dialog is pre-filled from the stored settings rather than from the labels.
        fs.tbAirDiameter.Text = trans.AirTubeDiameter
        fs.tbCorrectionFactor.Text = trans.FallingHeadCF
        fs.tbDiameter.Text = trans.ReservoirDiameter
        fs.tbHeight.Text = trans.HeadHeight
        fs.tbLength.Text = trans.SampleLength
        fs.tbSampleDiameter.Text = trans.SampleDiameter
        fs.tbTemperature.Text = trans.PR16Temperature

        ' Only the fields whose labels are visible on this form, that is, those for the selected
        ' method, are offered.
        fs.tbAirDiameter.Visible = lblAirDiameter.Visible
        fs.tbCorrectionFactor.Visible = lblCorrectionFactor.Visible
        fs.tbDiameter.Visible = lblDiameter.Visible
        fs.tbHeight.Visible = lblHeight.Visible
        fs.tbLength.Visible = lblLength.Visible
        fs.tbSampleDiameter.Visible = lblSampleDiameter.Visible
        fs.tbTemperature.Visible = lblTemperature.Visible

        fs.lblAirDiameter.Visible = lblAirDiameter.Visible
        fs.lblCorrectionFactor.Visible = lblCorrectionFactor.Visible
        fs.lblDiameter.Visible = lblDiameter.Visible
        fs.lblHeight.Visible = lblHeight.Visible
        fs.lblLength.Visible = lblLength.Visible
        fs.lblSampleDiameter.Visible = lblSampleDiameter.Visible
        fs.lblTemperature.Visible = lblTemperature.Visible

        fs.pnlConstantHead.Visible = rbConstantHead.Checked
        fs.pnlFallingHead.Visible = rbFallingHead.Checked
        fs.Text = If(rbConstantHead.Checked, "Contant Head Settings", "Falling Head Settings")

        ' On OK both the labels and trans are updated; Val turns text without a leading number
        ' into 0, which start validation then rejects.
        If fs.ShowDialog = Windows.Forms.DialogResult.OK Then
            lblAirDiameterVal.Text = fs.tbAirDiameter.Text
            lblCorrectionFactorVal.Text = fs.tbCorrectionFactor.Text
            lblDiameterVal.Text = fs.tbDiameter.Text
            lblHeightVal.Text = fs.tbHeight.Text
            lblLengthVal.Text = fs.tbLength.Text
            lblSampleDiameterVal.Text = fs.tbSampleDiameter.Text
            lblTemperatureVal.Text = fs.tbTemperature.Text
            ' What is entered is what is computed and saved to the device.
            trans.ReservoirDiameter = Val(fs.tbDiameter.Text)
            trans.AirTubeDiameter = Val(fs.tbAirDiameter.Text)
            trans.SampleDiameter = Val(fs.tbSampleDiameter.Text)
            trans.SampleLength = Val(fs.tbLength.Text)
            trans.HeadHeight = Val(fs.tbHeight.Text)
            trans.FallingHeadCF = Val(fs.tbCorrectionFactor.Text)
            trans.PR16Temperature = Val(fs.tbTemperature.Text)
            trans.IsChanged = True
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' With an empty grid there is nothing to discard, so no prompt and no reset happen.
        If dgvReadings.RowCount > 0 Then
            Dim dr As DialogResult = MessageBox.Show("Are you sure you want to discard your data?", "Clear Test", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dr = Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                ClearData()
                trans.PR16FormStatus = 0
            End If
        End If
    End Sub

    Private Sub btnSaveReadings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveReadings.Click
        ' Rewrites the whole log with header, column names and every row, then appends the results
        ' block.
        SaveReadings(True)
        SaveResults()
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Dim dr As Integer

        ' While running, the button either stops early, after confirmation, or ends a finished
        ' constant-head run.
        If isMeasurementRunning Then
            ' Refreshes isFinished and finishTime from the current readings.
            CheckForFinishedState(0)
            If isFinished = False Then

                ' The monitor is paused during the question so that no reading lands while the
                ' dialog is open.
                tmrMonitor.Enabled = False
                If MessageBox.Show("Are you sure you want to end the current measurment?", "Stop Test", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
                        = Windows.Forms.DialogResult.Yes Then
                    runTimeFactor = 1
                    StartStopTest()
                End If
                tmrMonitor.Enabled = True
                Exit Sub
            End If

            ' Ask if current reading should be used for Ksat, if it's not the selected reading
            If readingTimes(dgvReadings.RowCount - 1) > finishTime.AddSeconds(readingFrequency) Then
                dr = MessageBox.Show("Do you want to base Ksat on the most recent reading, rather than the currently highlighted reading?", _
                                     "Stop Measurement Run", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub
                If dr = Windows.Forms.DialogResult.Yes Then CheckForFinishedState(dgvReadings.RowCount - 1)
            End If
        Else
            ' Check that all of the settings parameters are set

            ' Temperature:
            If Val(lblTemperatureVal.Text) <= 0 Then
                MessageBox.Show("Please enter the water temperature.", "Water Temperature Not Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Reservoir diameter (Dr):
            If Val(lblDiameterVal.Text) <= 0 Then
                MessageBox.Show("Please enter the reservoir diameter.", "Reservoir Diameter Not Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Sample diameter (Ds):
            If Val(lblSampleDiameterVal.Text) <= 0 Then
                MessageBox.Show("Please enter the sample diameter.", "Sample Diameter Not Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Sample length (L):
            If Val(lblLengthVal.Text) <= 0 Then
                MessageBox.Show("Please enter the sample length.", "Sample Length Not Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Constant head height (H):
            If rbConstantHead.Checked And Val(lblHeightVal.Text) <= 0 Then
                MessageBox.Show("Please enter the constant head height.", "Head Height Not Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If Val(lblAirDiameterVal.Text) <= 0 Then
                MessageBox.Show("Please enter the air tube diameter.", "Air Tube Diameter Not Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Please select measurement method
            If Not rbConstantHead.Checked And Not rbFallingHead.Checked Then
                MessageBox.Show("Please select either the Constant Head or Falling Head method.", "Measurement Method Not Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                rbConstantHead.Focus()
                Exit Sub
            End If

            ' Check that the run time is at least 1 minute
            If rbConstantHead.Checked And trans.PR16Runtime < 1 Then
                MessageBox.Show("You must run the measurement for at least 1 minute.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbRunTime.Focus()
                Exit Sub
            End If

            ' Check that correction factor is set
            If rbFallingHead.Checked And lblCorrectionFactorVal.Text.Trim.Length < 1 Then
                MessageBox.Show("Please enter a value for the correction factor (cf).", "Correction Factor Not Entered", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            CorrectionFactor = Val(lblCorrectionFactorVal.Text)
            ' Makes the first falling-head tick pass the 0.1 cm drop test.
            LastFHpressure = Double.MaxValue

            If Not My.Computer.FileSystem.DirectoryExists(LOGFOLDER) Then My.Computer.FileSystem.CreateDirectory(LOGFOLDER)
            ' The trimmed name plus a timestamp to the second makes each start a new file;
            ' tbLogFileName already excludes slashes and dots.
            currentLogFile = LOGFOLDER & "\" & tbLogFileName.Text.Trim & "_" & DateTime.Now.ToString("yyyy-MM-dd_HH-mm-ss") & ".CSV"
            ' Reset here because StartStopTest clears the grid, and the first tick must rebuild
            ' the baseline.
            isFirstReading = True
            startTime = Now
            lastReadTime = Now

        End If
        ' The factor is back to 1 for both a new start and a stop.
        runTimeFactor = 1

        ' Toggles the running state: starting clears the data, and stopping writes the results.
        StartStopTest()
    End Sub

    Private Sub cbUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUnitsLength.SelectedIndexChanged, cbUnitsTime.SelectedIndexChanged
        trans.PR16KsatUnit1 = cbUnitsLength.Text
        trans.PR16KsatUnit2 = cbUnitsTime.Text
        ' Ksat is recalculated in the new units only if a value is already shown, so a blank
        ' result stays blank.
        If lblKsatVal.Text.Trim.Length > 0 Then
            CalculateKsat()
        Else
            lblKsatVal.Text = ""
        End If
    End Sub

    Private Sub pnlUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlUp.Click
        ' Clamped to 1 through 10; ChangeRunTimeFactor also hides the arrow at either limit.
        If runTimeFactor < 10 Then
            runTimeFactor += 1
        End If
        ChangeRunTimeFactor()
    End Sub

    Private Sub pnlDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlDown.Click
        If runTimeFactor > 1 Then
            runTimeFactor -= 1
        End If
        ChangeRunTimeFactor()
    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so it can run twice per switch; the prompt and clearing happen
    ''' only while trans.IsConstantHead disagrees with rbConstantHead, and the assignment below
    ''' brings them back into agreement.
    ''' </summary>
    Private Sub radiobutton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbConstantHead.CheckedChanged, rbFallingHead.CheckedChanged
        Dim dr As DialogResult

        If trans.IsConstantHead <> rbConstantHead.Checked Then
            If dgvReadings.Rows.Count > 0 Then
                dr = MessageBox.Show("Switching test methods will discard your existing data.  Are you sure you want to continue?", _
                    "Clear Test", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Answering No re-checks the previous button, which raises this handler again and
                ' restores that method's layout.
                If dr = Windows.Forms.DialogResult.No Then
                    If trans.IsConstantHead Then
                        rbConstantHead.Checked = True
                    Else
                        rbFallingHead.Checked = True
                    End If
                    Exit Sub
                End If
                ClearData()
            End If

            RedrawChart()
        End If

        ' Column 4 holds vacuum for constant head and pressure for falling head; the column
        ' visibility set below also decides which columns SaveReadings and SaveRow write.
        dgvReadings.Columns(4).HeaderText = IIf(rbConstantHead.Checked, "Vacuum (cmH2O)", "Pressure (cmH2O)")
        lblHeight.Visible = rbConstantHead.Checked
        lblHeightVal.Visible = rbConstantHead.Checked
        lblAirDiameter.Visible = rbConstantHead.Checked
        lblAirDiameterVal.Visible = rbConstantHead.Checked
        lblCorrectionFactor.Visible = rbFallingHead.Checked
        lblCorrectionFactorVal.Visible = rbFallingHead.Checked

        trans.IsConstantHead = rbConstantHead.Checked
        pnlDown.Visible = rbConstantHead.Checked
        pnlUp.Visible = rbConstantHead.Checked
        lblRunFor.Visible = rbConstantHead.Checked
        lblIntervalText.Visible = rbConstantHead.Checked
        tbRunTime.Visible = rbConstantHead.Checked
        rbMinutes.Visible = rbConstantHead.Checked
        rbHours.Visible = rbConstantHead.Checked

        lblLastReadTime.Visible = rbFallingHead.Checked
        lblLastReadTimeVal.Visible = rbFallingHead.Checked
        lblFHstopLbl1.Visible = rbFallingHead.Checked
        lblFHstopLbl2.Visible = rbFallingHead.Checked
        tbFHstop.Visible = rbFallingHead.Checked

        ' The elapsed-minutes column is shown only for falling head, and the flow-rate column only
        ' for constant head.
        dgvReadings.Columns(3).Visible = rbFallingHead.Checked
        dgvReadings.Columns(6).Visible = rbConstantHead.Checked

        trans.IsChanged = True
    End Sub

    Private Sub rbHrsMin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHours.CheckedChanged, rbMinutes.CheckedChanged, tbRunTime.TextChanged
        ' Hours allow two digits, capped at 24; minutes allow three digits.
        tbRunTime.MaxLength = IIf(rbHours.Checked, 2, 3)
        If rbHours.Checked And Val(tbRunTime.Text) > 24 Then tbRunTime.Text = "24"
        RunTimeChanged()
    End Sub

    Private Sub SplitHorizontal_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitHorizontal.Panel1.Paint

    End Sub

    Private Sub tbRunTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbRunTime.KeyPress
        ' Only digits and backspace, character 8, are accepted.
        If Not Char.IsDigit(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextboxDblKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Accepts digits, backspace and a period, so a decimal value can be typed.
        If Not Char.IsDigit(e.KeyChar) And Not Asc(e.KeyChar) = 8 And Not e.KeyChar = "." Then
            e.Handled = True
        End If
    End Sub

    Private Sub tbFHstop_TextChanged(sender As Object, e As EventArgs) Handles tbFHstop.TextChanged
        Try
            ' Val gives 0 for blank or non-numeric text, which lets a falling-head test run until
            ' pressure goes below 0.
            EndingFHpressure = Val(tbFHstop.Text)
        Catch ex As Exception
            EndingFHpressure = 0
        End Try
    End Sub

    Private Function TextboxChanged(ByRef tb As TextBox)
        Dim result As Double = 0.0

        ' Empty text returns 0 without marking the settings changed.
        If tb.Text = "" Then Return result

        Try
            result = Double.Parse(tb.Text)
        Catch ex As Exception
            ' Unparseable text is cleared and counts as 0; the transducer is still flagged as
            ' changed.
            result = 0
            tb.Text = ""
        End Try

        trans.IsChanged = True
        Return result
    End Function

    Private Sub tbLogFileName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLogFileName.TextChanged
        ' Removing slashes keeps the name from adding folders under LOGFOLDER; the reassignment
        ' raises TextChanged again, but the second pass finds nothing to remove.
        tbLogFileName.Text = tbLogFileName.Text.Replace("/", "").Replace("\", "")
    End Sub

    Private Sub tbLogFileName_KeyPress(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                Handles tbLogFileName.KeyPress
        ' Dots and slashes are blocked as they are typed, so the name cannot carry a path or an
        ' extension of its own.
        If e.KeyChar = "." Or e.KeyChar = "/" Or e.KeyChar = "\" Then e.Handled = True
    End Sub

    Private Sub AddReading()
        Dim rowNdx As Integer

        ' The count before Add is the new row's index, and the parallel arrays use the same index.
        rowNdx = dgvReadings.Rows.Count
        dgvReadings.Rows.Add()
        dgvReadings(FLD_READNMBR, rowNdx).Value = rowNdx + 1
        readingTimes(rowNdx) = Now
        elapsedMin(rowNdx) = (readingTimes(rowNdx) - startTime).TotalMinutes
        ' Constant-head values are stored negated as vacuum, while the chart plots absolute
        ' values.
        pressureVal(rowNdx) = If(rbConstantHead.Checked, -currentPressure, currentPressure)
        dgvReadings(FLD_READDATE, rowNdx).Value = readingTimes(rowNdx).ToShortDateString
        dgvReadings(FLD_READTIME, rowNdx).Value = readingTimes(rowNdx).ToLongTimeString
        dgvReadings(FLD_ELPSDSEC, rowNdx).Value = elapsedMin(rowNdx).ToString("0.00")
        dgvReadings(FLD_PRESSURE, rowNdx).Value = pressureVal(rowNdx).ToString("0.0")
        If rowNdx > 0 Then
            Dim consumed As Double
            ' Drop from the first reading times the reservoir area, less the air tube area for
            ' constant head; for example, first 20.0, current 18.5 and areas 50 and 0.3 give 1.5 ×
            ' 49.7 = 74.55, shown as 74.6.
            consumed = Math.Abs((firstPressure - currentPressure) * (GlobalVars.CrossSectionalArea(trans.ReservoirDiameter) - If(rbConstantHead.Checked, GlobalVars.CrossSectionalArea(trans.AirTubeDiameter), 0)))     ' in ml
            dgvReadings(FLD_CONSUMED, rowNdx).Value = consumed.ToString("0.0")
            ' Volume over minutes since the first reading; 74.55 over 5 minutes gives 14.910. Row
            ' 0 has no interval, so its cells are blank.
            dgvReadings(FLD_FLOWRATE, rowNdx).Value = (consumed / (readingTimes(rowNdx) - readingTimes(0)).TotalMinutes).ToString("0.000")
        Else
            dgvReadings(FLD_CONSUMED, rowNdx).Value = ""
            dgvReadings(FLD_FLOWRATE, rowNdx).Value = ""
        End If

        btnSaveReadings.Enabled = True
        RedrawChart()
        ' Restarts the falling-head time-since-last-reading display.
        lastReadTime = Now
    End Sub

    Private Sub CalculateBestFitCurve()
        Dim rows As Integer
        Dim ksatStr, changeStr As String
        Dim sum_lnP As Double = 0
        Dim sum_x As Double = 0
        Dim sum_xx As Double = 0
        Dim sum_xxp As Double = 0
        Dim sum_xp As Double = 0
        Dim sum_xpLnP As Double = 0
        Dim sum_p As Double = 0
        Dim sum_pLnP As Double = 0

        rows = dgvReadings.Rows.Count

        ' Needs at least three readings; with fewer, FallingHeadB is 0.
        If rows > 2 Then
            For i As Integer = 1 To rows Step 1
                Dim p As Double = pressureVal(i - 1)
                ' Falling-head rows hold only positive pressures, since AddReading skips the rest,
                ' so the log is defined.
                Dim lnP As Double = Math.Log(p)
                Dim xi As Double = elapsedMin(i - 1)
                Dim xSq As Double = xi * xi
                Dim pLnP As Double = p * lnP

                sum_x += xi
                sum_p += p
                sum_xx += xSq
                sum_lnP += lnP
                sum_pLnP += pLnP
                sum_xp += xi * p
                sum_xpLnP += xi * pLnP
                sum_xxp += xSq * p
            Next

            ' The weighted least-squares slope of ln(pressure) against elapsed minutes, with each
            ' point weighted by its pressure; FallingHeadB is its negative, the rate at which the
            ' fitted head decays.
            Dim denom As Double = sum_p * sum_xxp - sum_xp * sum_xp
            trans.FallingHeadB = -(sum_p * sum_xpLnP - sum_xp * sum_pLnP) / denom
        Else
            trans.FallingHeadB = 0
        End If

        ksatStr = trans.PR16Ksat.ToString("0.000")
        ' With LastKsat 0 on the first call the division gives Infinity or NaN, which the next
        ' lines blank.
        changeStr = ((trans.PR16Ksat - LastKsat) / LastKsat * 100).ToString("0.00")
        If ksatStr = "NaN" Or ksatStr = "Infinity" Then ksatStr = ""
        If changeStr = "NaN" Or changeStr = "Infinity" Then changeStr = ""

        ' This call's Ksat becomes the baseline for the next percentage change.
        LastKsat = trans.PR16Ksat
    End Sub

    Private Sub CalculateKsat()
        Try
            Dim temperature As Double = Val(lblTemperatureVal.Text)
            ' A temperature outside 0 to 100 falls back to 20 and is written back to the label, so
            ' the log header shows 20.
            If temperature <= 0 Or temperature >= 100 Then
                lblTemperatureVal.Text = "20"
                temperature = 20
            End If

            ' With no flow rate there is no Ksat, and the label is cleared.
            If trans.PR16FlowRate <> 0 Then
                Dim convFactor As Double = 1
                Dim ksat As Double

                ' The factors scale a per-minute value, so minutes need none; for example, hours
                ' and mm give 60 × 10 = 600.
                Select Case cbUnitsTime.SelectedIndex
                    Case 0  ' sec
                        convFactor = 1 / 60
                    Case 2  ' hour
                        convFactor = 60
                    Case 3  ' day
                        convFactor = 1440
                End Select

                ' The factors scale a centimetre value, so index 2 needs none.
                Select Case cbUnitsLength.SelectedIndex
                    Case 0  ' inches
                        convFactor /= 2.54
                    Case 1  ' mm
                        convFactor *= 10
                    Case 3  ' meters
                        convFactor /= 100
                End Select

                ksat = trans.PR16CalculateKsat() * convFactor
                If Double.IsNaN(ksat) Or ksat < 0 Then
                    lblKsatVal.Text = ""
                    Exit Sub
                End If
                ' Values below 0.01 switch to scientific notation; for example, 0.00345 displays
                ' as 3.45E-3.
                If ksat > 0 And ksat < 0.01 Then
                    lblKsatVal.Text = ksat.ToString("0.0#E0")
                    Exit Sub
                End If
                lblKsatVal.Text = ksat.ToString("0.0#")
                Exit Sub
            End If
            lblKsatVal.Text = ""
        Catch
        End Try
    End Sub

    Private Sub ChangeRunTimeFactor()
        ' The new run time is the pre-start run time times the factor; for example, 30 × 3 = 90.
        trans.PR16Runtime = OrigRunTime * runTimeFactor
        ' Setting the text re-enters RunTimeChanged, which recomputes readingFrequency;
        ' OrigRunTime is kept while a test runs.
        tbRunTime.Text = trans.PR16Runtime

        pnlUp.Visible = runTimeFactor < 10
        pnlDown.Visible = runTimeFactor > 1

        ' Re-evaluates the finish point against the lengthened or shortened run.
        CheckForFinishedState(0)
    End Sub

    Private Sub CheckForFinishedState(idx As Integer)
        ' Finish detection applies only to constant head; falling head ends on the pressure
        ' threshold.
        If rbConstantHead.Checked Then
            ' An index below 1 or past the end scans for the first reading at or after finishTime;
            ' a valid index from 1 up marks that row as the finishing row.
            If idx < 1 Or idx >= dgvReadings.RowCount Then      ' If test is not running, then identify first point in run or point that run finished on
                ' With factor 1, ten intervals equal the run time: 30 minutes gives a 180 s
                ' interval, so finishTime is 1800 s after start, first met by row 10 when readings
                ' fall every 180 s.
                finishTime = startTime.AddSeconds(readingFrequency * 10 * runTimeFactor)
                isFinished = False
                ' If no reading qualifies, the scan ends with idx equal to the row count and
                ' isFinished false, so the out-of-range idx is never used below.
                While idx < dgvReadings.RowCount
                    If readingTimes(idx) >= finishTime Then
                        isFinished = True
                        Exit While
                    End If
                    idx += 1
                End While
            Else            ' Otherwise, use the selected row in the datagridview
                isFinished = True
                finishTime = readingTimes(idx)
            End If

            ' If a stopping time is found then show flowrate and Ksat
            ' Unhighlight the grid
            For i As Integer = 0 To dgvReadings.RowCount - 1
                dgvReadings.Rows(i).DefaultCellStyle.BackColor = Color.White
            Next

            If isFinished Then
                ' Flow rate and Ksat come from the finishing row, not from the newest reading.
                SetFlowRates(idx)
                dgvReadings.Rows(idx).DefaultCellStyle.BackColor = Color.LightGreen
                dgvReadings.Invalidate()
                lblKsatAsOfDate.Text = "On " + dgvReadings(FLD_READDATE, idx).Value
                lblKsatAsOfTime.Text = " At " + dgvReadings(FLD_READTIME, idx).Value
                CalculateKsat()
                lblFlowRate.BackColor = Color.LightGreen
                lblKsatVal.BackColor = Color.LightGreen
            Else
                lblFlowRate.BackColor = Color.DarkGray
                lblKsatVal.BackColor = Color.DarkGray
                lblKsatVal.Text = ""
                lblKsatAsOfDate.Text = ""
                lblKsatAsOfTime.Text = ""
            End If
        End If
    End Sub

    Private Sub ClearData()
        currentPressure = 0.0
        firstPressure = 0.0
        ' Only the grid is emptied; the arrays keep old values, which are ignored because every
        ' loop is bounded by the row count.
        dgvReadings.RowCount = 0
        Chart1.Series.Item(0).Points.Clear()
        btnSaveReadings.Enabled = False
        lblFlowRate.Text = ""
        lblTempAdjFR.Text = ""
        lblKsatVal.Text = ""
        ' Resets the transducer's Ksat and flow rate along with the labels.
        trans.PR16Ksat = -999
        trans.PR16FlowRate = 0.0
        lblTotalTimeVal.Text = ""
    End Sub

    Private Sub DisplayNextReadingCountdown(ByVal secondsToGo As Double)
        ' Start by displaying next reading countdown
        Dim hr As Integer = 0
        Dim min As Integer = 0
        Dim sec As Integer = 0

        If rbConstantHead.Checked Then
            ' Overdue readings show 0 rather than a negative countdown.
            If secondsToGo < 0 Then secondsToGo = 0

            ' Formats as H:MM:SS, M:SS or SS; for example, 3725 s gives 1:02:05, 65 s gives 1:05
            ' and 9 s gives 09.
            hr = Int(secondsToGo / 3600)
            secondsToGo -= hr * 3600
            min = Int(secondsToGo / 60)
            sec = Int(secondsToGo - min * 60)
            lblNextReadingValue.Text = ""
            If hr > 0 Then lblNextReadingValue.Text = hr.ToString & ":"
            If hr > 0 Or min > 0 Then
                If hr > 0 Then
                    lblNextReadingValue.Text &= min.ToString("00") & ":"
                Else
                    lblNextReadingValue.Text &= min.ToString("#0") & ":"
                End If
            End If
            lblNextReadingValue.Text &= sec.ToString("00")
        Else
            ' For falling head the argument is ignored, and the label counts up from the last
            ' recorded reading.
            secondsToGo = (Now - lastReadTime).TotalSeconds
            hr = Int(secondsToGo / 3600)
            secondsToGo -= hr * 3600
            min = Int(secondsToGo / 60)
            sec = Int(secondsToGo - min * 60)
            lblLastReadTimeVal.Text = ""
            If hr > 0 Then lblLastReadTimeVal.Text = hr.ToString & ":"
            If hr > 0 Or min > 0 Then
                If hr > 0 Then
                    lblLastReadTimeVal.Text &= min.ToString("00") & ":"
                Else
                    lblLastReadTimeVal.Text &= min.ToString("#0") & ":"
                End If
            End If
            lblLastReadTimeVal.Text &= sec.ToString("00")

        End If

        ' Total time since start is shown for both methods.
        secondsToGo = (Now - startTime).TotalSeconds
        hr = Int(secondsToGo / 3600)
        secondsToGo -= hr * 3600
        min = Int(secondsToGo / 60)
        sec = Int(secondsToGo - min * 60)
        lblTotalTimeVal.Text = ""
        If hr > 0 Then lblTotalTimeVal.Text = hr.ToString & ":"
        If hr > 0 Or min > 0 Then
            If hr > 0 Then
                lblTotalTimeVal.Text &= min.ToString("00") & ":"
            Else
                lblTotalTimeVal.Text &= min.ToString("#0") & ":"
            End If
        End If
        lblTotalTimeVal.Text &= sec.ToString("00")

    End Sub

    Private Sub ParseFields()
        Dim fldIdx As Integer
        Dim ndx As Integer

        Dim line = textLine

        Dim s As String() = line.Split(New Char() {","c})

        ' With more than nine comma-separated parts, the first nine are copied untrimmed; the loop
        ' below then overwrites them trimmed.
        If s.Length > NUM_FIELDS Then
            For i As Integer = 0 To NUM_FIELDS - 1
                fields(i) = s(i)
            Next
        End If


        fldIdx = 0
        ndx = textLine.IndexOf(",")
        ' Takes one field per comma, trimmed, until nine fields or the end; a last field without a
        ' comma is stored untrimmed, and fields not reached keep their previous values.
        While textLine.Length > 0 And fldIdx < NUM_FIELDS
            If ndx > -1 Then
                fields(fldIdx) = textLine.Substring(0, ndx).Trim
                fldIdx += 1
                textLine = textLine.Substring(ndx + 1)
                ndx = textLine.IndexOf(",")
            Else
                fields(fldIdx) = textLine
                textLine = ""
            End If
        End While
    End Sub

    Private Sub RedrawChart()
        Dim pointCount As Integer
        Dim lastPt As Integer
        Dim iVal As Integer

        ' Clear chart and set up labels
        Chart1.Series.Item(0).Points.Clear()
        If rbConstantHead.Checked Then
            Chart1.ChartAreas(0).AxisY.Title = "Vacuum in cmH2O"
        Else
            Chart1.ChartAreas(0).AxisY.Title = "Pressure in cmH2O"
        End If

        ' Repopulate chart from table
        pointCount = 0
        lastPt = dgvReadings.Rows.Count
        For i As Integer = 0 To lastPt - 1
            Try
                ' X is seconds since start and Y the absolute value, so vacuum readings plot above
                ' zero.
                Chart1.Series.Item(0).Points.AddXY((readingTimes(i) - startTime).TotalSeconds, Math.Abs(pressureVal(i)))
                pointCount += 1
            Catch
            End Try
        Next

        ' With no readings the axes are fixed and a placeholder point is added.
        If pointCount < 1 Then
            Chart1.ChartAreas(0).AxisX.Minimum = 0              ' secs
            Chart1.ChartAreas(0).AxisX.Maximum = 0              ' secs
            Chart1.ChartAreas(0).AxisY.Minimum = 0              ' cm
            Chart1.ChartAreas(0).AxisY.Maximum = 100            ' cm
            Chart1.Series.Item(0).Points.AddXY(DateTime.Now.ToOADate, -100)       ' to trigger auto-scale
        ElseIf pointCount = 1 Then
            Try
                Chart1.ChartAreas(0).AxisX.Minimum = 0              ' secs
                Chart1.ChartAreas(0).AxisX.Maximum = 0              ' secs
                ' One point gets a Y range of twice its rounded-up size; for example, -12.3 gives
                ' -26 to 26, 4.2 gives 0 to 10, and 0 gives -1 to 1.
                iVal = Math.Ceiling(Math.Abs(pressureVal(0)))
                iVal += iVal
                If pressureVal(0) < 0 Then
                    Chart1.ChartAreas(0).AxisY.Minimum = -iVal          ' cm
                    Chart1.ChartAreas(0).AxisY.Maximum = iVal           ' cm
                Else
                    If iVal = 0 Then
                        Chart1.ChartAreas(0).AxisY.Minimum = -1             ' cm
                        Chart1.ChartAreas(0).AxisY.Maximum = 1              ' cm
                    Else
                        Chart1.ChartAreas(0).AxisY.Minimum = 0              ' cm
                        Chart1.ChartAreas(0).AxisY.Maximum = iVal           ' cm
                    End If
                End If
            Catch
            End Try
        Else
            ' NaN returns the chart axes to automatic scaling once two or more points exist.
            Chart1.ChartAreas(0).AxisX.Minimum = Double.NaN
            Chart1.ChartAreas(0).AxisX.Maximum = Double.NaN
            Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
            Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
        End If
    End Sub

    Private Sub RunTimeChanged()
        Dim runTime As Integer = 0
        Dim tim As String

        Try
            Try
                ' Empty or non-integer text gives 0.
                runTime = Integer.Parse(tbRunTime.Text)
            Catch ex As Exception
                runTime = 0
            End Try
        Catch ex As Exception
        End Try
        ' When Val reads a number that Integer.Parse rejected, as with "12abc", the box is reset
        ' to Str(0), which re-enters this method through TextChanged and then becomes empty.
        If runTime <> Val(tbRunTime.Text) Then
            tbRunTime.Text = Str(runTime)
        ElseIf runTime = 0 Then
            tbRunTime.Text = ""
        End If

        Try
            If trans.PR16Runtime <> runTime Then
                trans.PR16Runtime = runTime
                trans.IsChanged = True
            End If

            ' OrigRunTime follows edits only while no test runs, so the factor arrows scale the
            ' pre-start value.
            If Not isMeasurementRunning Then OrigRunTime = trans.PR16Runtime
        Catch ex As Exception
        End Try

        tim = ""
        ' The interval is always a tenth of the run time: 2 hours gives 12 minutes (720 s), 25
        ' minutes gives 2.5 minutes (150 s), and 5 minutes gives 30 seconds.
        If rbHours.Checked Then
            tim = Str(runTime * 6) & " minutes"
            readingFrequency = runTime * 6 * 60
        Else
            If runTime > 10 Then
                tim = Str(runTime / 10) & " minutes"
                readingFrequency = runTime * 6
            ElseIf runTime = 10 Then
                tim = "1 minute"
                readingFrequency = 60
            Else
                tim = Str(runTime * 6) & " seconds"
                readingFrequency = runTime * 6
            End If
        End If
        lblIntervalText.Text = "Readings will be taken every " & tim
    End Sub

    Private Sub SaveReadings(ByVal startNew As Boolean)
        ' Nothing is written without a log file name or without readings.
        If currentLogFile.Trim.Length < 1 Or dgvReadings.RowCount < 1 Then Exit Sub

        ' A forced save or a missing file rewrites from scratch; WriteAllText with False replaces
        ' any existing content.
        If startNew Or Not My.Computer.FileSystem.FileExists(currentLogFile) Then
            Try
                My.Computer.FileSystem.WriteAllText(currentLogFile, "PR16 Lab Permeameter " & If(rbConstantHead.Checked, "Constant", "Falling") & " Head Measurement" & _
                                vbCrLf & vbCrLf & "Monitor Name: " & trans.Name & _
                                vbCrLf & "Serial Number: " & trans.SerialNum & vbCrLf & _
                                "Reservoir Diameter (Dr) in cm: " & lblDiameterVal.Text & vbCrLf & _
                                "Air Tube Diameter (Dt) in cm: " & lblAirDiameterVal.Text & vbCrLf & _
                                "Sample Diameter (Ds) in cm: " & lblSampleDiameterVal.Text & vbCrLf & _
                                "Sample Length (L) in cm: " & lblLengthVal.Text & vbCrLf & _
                                "Water Temperature in °C: " & lblTemperatureVal.Text & vbCrLf & _
                                If(rbConstantHead.Checked, "Constant Head Height (H) in cm: " & lblHeightVal.Text & vbCrLf & _
                                    "Run test for: " & trans.PR16Runtime.ToString & " " & If(rbMinutes.Checked, "minute", "hour") & If(trans.PR16Runtime > 1, "s", ""), _
                                 "Correction Factor (CF) in cm: " & lblCorrectionFactorVal.Text & vbCrLf & "Stop test when head height falls below: " & tbFHstop.Text) & _
                                vbCrLf & If(tbComment.Text.Length > 0, "Comment: " & tbComment.Text, "") & vbCrLf & vbCrLf, _
                                False)
                ' Column names come only from visible columns, each followed by ", ", matching the
                ' columns SaveRow writes.
                For i As Integer = 0 To 8
                    If dgvReadings.Columns(i).Visible Then My.Computer.FileSystem.WriteAllText(currentLogFile, dgvReadings.Columns(i).HeaderText & ", ", True)
                Next
                My.Computer.FileSystem.WriteAllText(currentLogFile, vbNewLine, True)

                For i As Integer = 0 To dgvReadings.RowCount - 1
                    Try
                        SaveRow(i)
                    Catch ex As Exception
                        ' A row that fails to write ends the rewrite silently, leaving the rows
                        ' written so far.
                        Exit Sub
                    End Try
                Next

            Catch ex As Exception
                MessageBox.Show("Unable to create the log file " & currentLogFile & NewLine & ex.Message & NewLine & _
                "You can continue running the test, but your data will not be saved.", _
                "Error Creating Log File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Clearing the name turns off all further writes for this test, since SaveReadings
                ' and SaveResults both check it.
                currentLogFile = ""
            End Try
        Else
            ' A file held open elsewhere misses this row, and the test goes on; Save Readings
            ' writes every row again.
            Try
                SaveRow(dgvReadings.RowCount - 1)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub SaveResults()
        ' Results are appended to the current log; with no log nothing is written.
        If currentLogFile.Trim.Length < 1 Then Exit Sub
        Try
            My.Computer.FileSystem.WriteAllText(currentLogFile, vbNewLine & "Flow Rate: " & If(lblFlowRate.Text.Trim.Length > 0, lblFlowRate.Text & " ml/min" & vbNewLine, "") & _
                                      "Adjusted Flow Rate: " & If(lblTempAdjFR.Text.Trim.Length > 0, lblTempAdjFR.Text & " ml/min" & vbNewLine, "") & _
                                      "Ksat: " & If(lblKsatVal.Text.Trim.Length <= 0, "Undetermined", lblKsatVal.Text & " " & cbUnitsLength.Text & "/" & cbUnitsTime.Text) & vbNewLine, True)
        Catch ex As Exception
            MessageBox.Show("Unable to write the results to the log file " & currentLogFile & NewLine & ex.Message, "Error Writing Log File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub SaveRow(ByVal indx As Integer)
        Dim txt As String
        Dim cellText As String
        txt = ""
        For i As Integer = 0 To 8
            If dgvReadings.Columns(i).Visible = True Then
                Try
                    ' A cell whose value cannot be converted to text is written as ?.
                    cellText = dgvReadings(i, indx).Value.ToString
                    If cellText = "Infinity" Or cellText = "NaN" Then cellText = ""
                    txt &= cellText & ", "
                Catch ex As Exception
                    txt &= "?, "
                End Try
            End If
        Next
        ' Drops the trailing ", "; for example, cells 3 and 12.5 give 3, 12.5, and with no visible
        ' column nothing is written.
        If txt.Length > 2 Then
            txt = txt.Substring(0, txt.Length - 2)
            My.Computer.FileSystem.WriteAllText(currentLogFile, txt & vbNewLine, True)
        End If
    End Sub

    Private Sub SetFlowRates(ByVal idx As Integer)
        ' An index of -1 keeps the stored flow rate and only refreshes the labels.
        If idx > -1 Then
            Try
                ' Row 0's blank flow-rate cell fails the conversion, so the first reading yields a
                ' flow rate of 0.
                trans.PR16FlowRate = dgvReadings(FLD_FLOWRATE, idx).Value
            Catch
                trans.PR16FlowRate = 0
            End Try
        End If

        Try
            lblFlowRate.Text = trans.PR16FlowRate.ToString("#,##0.000")
            lblTempAdjFR.Text = trans.PR16AdjFlowRate.ToString("#,##0.000")
        Catch ex As Exception
            lblFlowRate.Text = ""
            lblTempAdjFR.Text = ""
        End Try
    End Sub

    Private Sub StartStopTest()
        isMeasurementRunning = Not isMeasurementRunning
        ' Status 1 marks running and 2 stopped; Load and Clear set it to 0.
        trans.PR16FormStatus = If(isMeasurementRunning, 1, 2)

        Dim nowMeasurementState As Boolean = isMeasurementRunning
        Dim settingsEnabled As Boolean = Not nowMeasurementState

        ' Every start discards the previous readings.
        If nowMeasurementState Then ClearData()

        ' Settings that would change the run are locked while readings are being taken.
        btnClear.Enabled = settingsEnabled

        rbConstantHead.Enabled = settingsEnabled
        rbFallingHead.Enabled = settingsEnabled
        tbLogFileName.Enabled = settingsEnabled
        tbRunTime.Enabled = settingsEnabled
        rbHours.Enabled = settingsEnabled
        rbMinutes.Enabled = settingsEnabled
        ' The up arrow shows only during a constant-head run; the down arrow is hidden at both
        ' start and stop because the factor is 1 then.
        If rbConstantHead.Checked Then
            lblNextReading.Visible = nowMeasurementState
            lblNextReadingValue.Visible = nowMeasurementState
            pnlUp.Visible = nowMeasurementState
        End If
        pnlDown.Visible = False

        If nowMeasurementState Then
            isFinished = False
            btnStart.Text = "Stop"
            btnStart.BackColor = Color.FromArgb(255, 170, 180)
            lblWeight.ForeColor = Color.Black
        Else
            ' Falling-head Ksat is computed once at the end; constant head computes it from the
            ' finishing row as the run goes.
            If rbFallingHead.Checked Then CalculateKsat()
            SaveResults()

            isFinished = True
            btnStart.Text = "Start"
            btnStart.BackColor = Color.FromArgb(192, 255, 192)
            lblWeight.ForeColor = Color.LightGray
            lblNextReadingValue.Text = ""
        End If

    End Sub
End Class
