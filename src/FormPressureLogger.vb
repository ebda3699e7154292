Public Class FormPressureLogger

    '===========================================================================
    ' Form (screen) used to display the Pressure Logger
    ' including readings stored in a log file, and real-time pressure readings
    '===========================================================================

    Public trans As Transducer   ' transducer being read, passed from main form
    Public panelIndex As Integer ' Index of panel shown in main form which needs updating

    Const MAX_FIELDS As Integer = 7

    'Indexes for text column/fields in file
    Const FLD_DEVCNAME As Integer = 0
    Const FLD_SERNUMBR As Integer = 1
    ''' <summary>
    ''' The file keeps date and time in one field, but the grid splits it into Date and Time
    ''' columns, so every grid column from Pressure onward sits at its file index plus one.
    ''' </summary>
    Const FLD_DATETIME As Integer = 2
    Const FLD_PRESSURE As Integer = 3
    Const FLD_PRSRUNIT As Integer = 4

    ''' <summary>
    ''' VB sizes this as 0 to MAX_FIELDS, which is eight entries, while ParseFields fills at most
    ''' seven.
    ''' </summary>
    Private fields(MAX_FIELDS) As String
    Private textLine As String
    Private logFileName As String = "" 'Path of log file
    Private row As Integer 'Index of rows in dgvReadings
    Private PressureUnit As Integer
    Private ErrorMsgShown As Boolean = False 'True after a message box shows
    Private pptAdded As Boolean = False 'True after annotation added
    Private flashCounter As Integer = 0 'Keeps track of number of times remaining to flash
    Private isLoggingRunning As Boolean = False


    
    Private Sub FormPressureLogger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load initial data into tables, text files, etc. when the form loads
        PressureUnit = trans.LogPUnit ' Get logging pressure unit
        lblPressureUnit.Text = GlobalVars.PressureUnits(PressureUnit) ' Display pressure unit

        ' Load always shows the fixed log folder path for this transducer's LogFile name.
        OpenLogFile("C:\SEC\Monitor\Monitor_Log_Files\" & trans.LogFile & ".txt") 'Display log file contents

        SetLogStatus(trans.LoggingActive, False) ' Get logging status for this Monitor; update display

        ' Enable the timers that do monitor data reading, etc.
        TimerLog.Enabled = True
        tmrMonitor.Enabled = True

    End Sub

    Private Sub FormPressureLogger_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'If form is resized, make sure Chart fits onto the form
        'Also, make sure that the logo/header in the upper left corner re-sizes
        'accordingly.

        If Chart1.Width > 1381 Then
            pnlLogo.Width = 511
        Else
            pnlLogo.Width = CInt(Chart1.Width * 0.37)
        End If
        If Chart1.Height > 736 Then
            pnlLogo.Height = 81
        Else
            pnlLogo.Height = CInt(Chart1.Height * 0.11)
        End If

    End Sub

    Private Sub FormPressureLogger_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrMonitor.Enabled = False
        TimerLog.Enabled = False
        trans.Mode = 0 ' Set Monitor back to manual mode.
        ' Restores the main form's panel for this transducer. False keeps its light from flashing.
        GlobalVars.tPanels(panelIndex).BtnPressureLogger.BackColor = Color.DarkGray
        GlobalVars.tPanels(panelIndex).SetLogStatus(trans.LoggingActive, False) '  False means don't turn on flashing
    End Sub

    Private Sub ClearCurrentLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Delete all readings in the current log file

        If MessageBox.Show("Are you sure you want to permanently delete all readings in the log file " & _
           logFileName & "?", "Clear Log File", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
           = Windows.Forms.DialogResult.Yes Then

            ' Clear the readings from the table and chart
            dgvReadings.RowCount = 0
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()

            ' Clear the file. First read the header line, then delete the file
            ' after that, re-write the header line. (Simpler that using file seek and truncate)
            If My.Computer.FileSystem.FileExists(logFileName) = True Then

                Dim textLine As String = ""

                ' Open the text file containing the device name and time of log readings
                Dim objReader As New System.IO.StreamReader(logFileName)
                row = 0
                ' Read the column names and units from the top line in the file
                If objReader.Peek() <> -1 Then
                    textLine = objReader.ReadLine()
                End If
                objReader.Close()

                'Delete the file
                Try
                    System.IO.File.Delete(logFileName)
                Catch ex As Exception
                    MessageBox.Show("Unable to modify the log file, so readings have not been cleared.", "Clear Log File", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try

                'Write the text header line back to the file
                Try
                    Dim objWriter As New System.IO.StreamWriter(logFileName)
                    objWriter.WriteLine(textLine)
                    objWriter.Close()
                Catch ex As Exception
                End Try
            End If

        End If
    End Sub

    Private Sub OpenLogFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Open readings from a log file by displaying that file in the datagrid table.
        ' This is a manual way to read log files, not part of regular logging

        Dim dlgFile As New OpenFileDialog

        dlgFile.Title = "Open Log File"
        dlgFile.Filter = "Text files (*.txt)|*.txt"
        dlgFile.FilterIndex = 1
        dlgFile.RestoreDirectory = True


        If dlgFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            OpenLogFile(dlgFile.FileName)
        End If

    End Sub

    Private Sub btnLogSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogSetup.Click
        'Open form that allows user to see and change information
        'for automatic logging to file

        Dim dlgLogging As New FormEditLogging

        dlgLogging.trans = trans
        If dlgLogging.ShowDialog() = Windows.Forms.DialogResult.OK Then
            trans.LoggingActive = dlgLogging.rbSchedule.Checked
            trans.LoggingManual = dlgLogging.rbManual.Checked

            Try
                trans.StartDate = dlgLogging.dtpStart.Value
                trans.EndDate = dlgLogging.dtpEnd.Value
            Catch ex As Exception
                trans.StartDate = Date.Now
                trans.EndDate = Date.Now
            End Try

            ' The combo index 0 to 3 maps to FreqUnit 1 to 4 (sec, min, hr, day). With no
            ' selection the value is 0 and the unit text is blank.
            trans.FreqUnit = dlgLogging.cboFrequency.SelectedIndex + 1

            Try
                ' Val reads any leading number, so "15x" gives 15. Text with no number gives 0,
                ' which is raised to 1. A value too large for Integer throws, and the Catch also
                ' uses 1.
                trans.Frequency = CInt(Val((dlgLogging.tbxFrequency.Text)))
                If trans.Frequency < 1 Then
                    trans.Frequency = 1
                End If
            Catch ex As Exception
                trans.Frequency = 1
            End Try

            ' Load adds ".txt" to this name, so the extension is stripped here to avoid
            ' "name.txt.txt". Example: "log.txt" gives "log", "a.b.c" gives "a", and ".txt" gives
            ' "", which SetLogStatus then rejects when logging is on.
            trans.LogFile = ParseLogFileName(dlgLogging.tbxFilename.Text) 'Make sure there is no ".txt" or anything else after the file name
            SetLogStatus(trans.LoggingActive, True)  ' True means turn on flashing
        End If

    End Sub

    Private Sub OpenLogFile(ByVal strFileName As String)

        logFileName = strFileName
        lblLogFileName.Text = "Log File: " & logFileName 'Show file name at top of form
        LoadData()

    End Sub

    Private Function ParseLogFileName(ByVal strFileName As String) As String
        'Get only the part of the file name before the period (if any):
        Dim strTemp As String = strFileName
        Dim i As Integer

        i = strTemp.IndexOf(".")
        If i = 0 Then
            strTemp = ""
        Else
            If i > 0 Then
                strTemp = strTemp.Substring(0, i)
            End If
        End If
        Return strTemp

    End Function

    Private Sub picGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGreen.Click, picDarkGreen.Click
        'Toggles between the "ON and logging to a scheduled time" and the "Off" states

        If verifyClick() Then
            SetLogStatus(False, True)
        End If

    End Sub

    Private Sub picYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicYellow.Click
        'Toggles between "Logging but not over a scheduled time" and the "Off" state

        If verifyClick() Then
            SetLogStatus(False, True)
        End If

    End Sub

    Private Sub picRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRed.Click

        ' Red is visible when logging is off, so clicking it turns logging on and saves the
        ' setting.
        SetLogStatus(True, True)

    End Sub

    Private Sub tmrFlash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFlash.Tick
        'Flash the ON Light when a new measurement is stored in the log

        If flashCounter > 0 Then
            picGreen.Visible = Not picGreen.Visible ' Toggle
            flashCounter -= 1
        Else
            picGreen.Visible = True
            picDarkGreen.Visible = False
            tmrFlash.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The timer is stopped while the tick runs so that the modal message box or a slow read cannot
    ''' start overlapping ticks.
    ''' </summary>
    Private Sub tmrMonitor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMonitor.Tick
        'Display a new pressure sample, average of the last 5 samples

        tmrMonitor.Enabled = False

        ' Check that the Monitor Transducer is still connected. If not, display
        ' error message and close the form
        If trans.status = 0 Then ' Transducer is no longer connected
            MessageBox.Show("This Monitor Transducer is no longer connected. Click OK to close this form.", _
                            "Monitor Not Found", MessageBoxButtons.OK)
            Me.Close()
            Exit Sub
        Else
            ' read a new average pressure sample
            Dim pressure As Double = CDbl(trans.StabilizedPressure(5, PressureUnit))

            ' Display the pressure in the panel
            lblPressureValue.Text = pressure.ToString("0.0")
        End If

        tmrMonitor.Enabled = True

    End Sub

    ''' <summary>
    ''' A message box shown during LoadData keeps pumping messages, so this timer can tick again
    ''' before SaveCurrentReadings returns. The flag drops those nested ticks, so a reading is not
    ''' logged and reloaded twice.
    ''' </summary>
    Private Sub TimerLog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLog.Tick
        ' Timer used for logging readings to a file

        If isLoggingRunning Then Exit Sub ' Log function is already running
        isLoggingRunning = True

        SaveCurrentReadings()

        isLoggingRunning = False

    End Sub

    Public Sub FlashLightForSave()
        'Flash the "On and logging to schedule" light when logging to file

        flashCounter = 4 ' Times to flash Green light
        picGreen.Visible = True
        picDarkGreen.Visible = True
        tmrFlash.Enabled = True

    End Sub

    Public Sub LoadData()
        'Load data into the readings table and graph for the current log file

        Dim objReader As System.IO.StreamReader = Nothing    'File to be read
        Dim Pressure As Double   ' Read pressure value to be displayed
        Dim sLogPressureUnit As String
        Dim i As Integer
        Dim ex As Exception

        ' Serial number of this Monitor; only lines with this serial number are loaded
        Dim sSerialNumber As String = Trim(trans.SerialNum)

        Try
            pptAdded = False
            dgvReadings.Rows.Clear()
            Chart1.Series(0).Points.Clear()
            Chart1.Visible = False
            Chart1.Series(0).Enabled = True
            Chart1.SuspendLayout()

            If (logFileName = "") Then
                ' Log file is not defined; do not read
                Exit Sub
            End If

            If My.Computer.FileSystem.FileExists(logFileName) Then

                ' Open the text file containing pressure readings
                objReader = New System.IO.StreamReader(logFileName)

                row = 0

                If objReader.Peek() <> -1 Then
                    'Read the column names and units from the top line in the file
                    textLine = objReader.ReadLine()

                    ' No need to load this line; we know the column names for now

                    'Use primary y axis for pressure
                    Chart1.Series(0).YAxisType = DataVisualization.Charting.AxisType.Primary
                    Chart1.ChartAreas(0).AxisY.Title = "Pressure in " & lblPressureUnit.Text
                    lblLoading.Visible = True
                    lblLoading.Text = "Loading..."
                    lblLoading.Refresh()

                    While objReader.Peek() <> -1          'ret's the next char, Read will return 0 chars Once the file has been read in full

                        textLine = objReader.ReadLine() ' Read the next line
                        ParseFields()

                        ' Only include lines for this Monitor
                        If Trim(fields(FLD_SERNUMBR)) <> sSerialNumber Then
                            Continue While
                        End If

                        sLogPressureUnit = GlobalVars.GetPressureUnitName(fields(FLD_PRSRUNIT))

                        dgvReadings.Rows.Add()

                        dgvReadings(FLD_DEVCNAME, row).Value = fields(FLD_DEVCNAME)
                        dgvReadings(FLD_SERNUMBR, row).Value = fields(FLD_SERNUMBR)
                        ' The date is everything before the first space and the time is everything
                        ' after it. A field with no space makes IndexOf return -1. Substring then
                        ' throws, the outer Catch closes the file and ends the load, and rows
                        ' already added stay in place.
                        dgvReadings(FLD_DATETIME, row).Value = fields(FLD_DATETIME).Substring(0, fields(FLD_DATETIME).IndexOf(" "))
                        dgvReadings(FLD_DATETIME + 1, row).Value = fields(FLD_DATETIME).Substring(fields(FLD_DATETIME).IndexOf(" ") + 1)
                        dgvReadings(FLD_PRSRUNIT + 1, row).Value = sLogPressureUnit


                        Pressure = 0
                        Try
                            Pressure = CDbl(fields(FLD_PRESSURE))
                        Catch ex
                            ' do nothing
                        End Try

                        dgvReadings(FLD_PRESSURE + 1, row).Value = trans.FormatPressure(Pressure, PressureUnit)

                        ' Index 1 is never matched here, so a reading logged in unit 1 goes to the
                        ' chart unchanged, as PSI. An unknown unit name is also left unconverted.
                        For i = 2 To GlobalVars.NumPrsrUnits
                            If GlobalVars.PressureUnits(i) = sLogPressureUnit Then
                                ' Convert to PSI using this log file field unit
                                Pressure = trans.ConvertToPSI(Pressure, i)
                                Exit For
                            End If
                        Next

                        ' Convert to chart unit
                        If PressureUnit > 1 Then
                            Pressure = trans.ConvertFromPSI(Pressure, PressureUnit)
                        End If

                        Chart1.Series(0).Points.AddXY(fields(FLD_DATETIME), Pressure)
                        row += 1

                    End While
                End If
                objReader.Close()
                lblLoading.Text = "Done"
                lblLoading.Refresh()
            Else ' file does not exist
                'Read error occurs only once
                If Not ErrorMsgShown Then
                    ErrorMsgShown = True
                    MessageBox.Show("The logging file for this Monitor Transducer could not be found.", "File Not Found", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex
            If objReader IsNot Nothing Then objReader.Close()
            'Read error occurs only once
            If Not ErrorMsgShown Then
                ErrorMsgShown = True
                MessageBox.Show("Unable to read the logging file for this Monitor Transducer." & _
                Environment.NewLine & ex.Message, "Error Reading File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try

        Chart1.ResumeLayout()
        Chart1.Visible = True
        lblLoading.Visible = False

        'Select the last cell in the current column
        Try
            ' Moves to the last row and keeps the current column. On an empty grid CurrentCell is
            ' Nothing and the exception is swallowed.
            dgvReadings.CurrentCell = dgvReadings.Rows(dgvReadings.Rows.Count - 1).Cells(dgvReadings.CurrentCell.ColumnIndex)
        Catch ex
            ' do nothing
        End Try
    End Sub

    Private Sub ParseFields()
        ' Assign pieces of textLine to individual fields and use to set fields array
        Dim i, n As Integer
        n = 0
        i = textLine.IndexOf(",")
        ' Splits at commas and trims every field except the last, which keeps any spaces. Example:
        ' "Mon A, 123, d t, 5.2, PSI" gives "Mon A", "123", "d t", "5.2", " PSI". Entries past the
        ' last field on this line keep whatever the previous line put there.
        While textLine.Length > 0 And n < MAX_FIELDS
            If i > -1 Then
                fields(n) = textLine.Substring(0, i).Trim
                n = n + 1
                textLine = textLine.Substring(i + 1)
                i = textLine.IndexOf(",")
            Else
                fields(n) = textLine
                textLine = ""
            End If
        End While
    End Sub

    Public Sub SaveCurrentReadings()
        'Record a new pressure level in the log file (text file)

        If trans.LogReadingIfTimeToLog Then ' Check to see if it is time to log a reading
            FlashLightForSave()
            LoadData()
        Else
            If trans.isLogError Then
                trans.isLogError = False ' Set back to false so we do not keep showing the message box.
            End If
        End If

    End Sub

    Public Sub SetLogStatus(ByVal isLoggingOn As Boolean, ByVal writeToEEPROM As Boolean)
        'Determine whether the transducer is logging at this time, and
        'update the On/Off lights to show the appropriate color/state

        flashCounter = 0
        tmrFlash.Enabled = False
        picDarkGreen.Visible = False

        ' Turning logging on without a log file name stops here. The lights and status text keep
        ' their earlier state, but the flag is cleared and marked changed.
        If isLoggingOn And trans.LogFile.Length < 1 Then
            MessageBox.Show("There is no file name set for the Log File. Please click the Logging Setup button to enter a log file name.")
            trans.LoggingActive = False
            trans.IsChanged = True
            Exit Sub
        End If

        trans.LoggingActive = isLoggingOn  ' Set the flag in the automatic-logging preference

        ' Get the time relationship between now and the scheduled logging times
        Dim nTime As Integer = 0 ' Manual logging test
        If Not trans.LoggingManual Then
            ' Automatic logging; check times
            If trans.StartDate > Date.Now Then
                nTime = 1
            ElseIf trans.EndDate > Date.Now Then
                nTime = 2
            Else
                nTime = 3
            End If
        End If

        ' Turn on/off the lights that indicate whether logging is active
        picGreen.Visible = isLoggingOn And (nTime = 0 Or nTime = 2)
        PicYellow.Visible = isLoggingOn And nTime = 1
        ' Red shows when logging is off or the schedule has ended. Green and yellow cover the
        ' remaining "on" states, so exactly one light is visible.
        picRed.Visible = Not isLoggingOn Or nTime = 3

        ' Adjust text showing log status

        If isLoggingOn Then
            If nTime = 0 Or nTime = 2 Then
                Dim strFreqUnit As String
                Select Case trans.FreqUnit
                    Case 1
                        strFreqUnit = "sec"
                    Case 2
                        strFreqUnit = "min"
                    Case 3
                        strFreqUnit = "hr"
                    Case 4
                        strFreqUnit = "day"
                    Case Else
                        strFreqUnit = ""
                End Select

                If nTime = 0 Then
                    lblLoggingStatus.Text = "Manual Logging"
                End If

                If nTime = 2 Then
                    lblLoggingStatus.Text = "Scheduled Logging"
                End If
                ' The plural "s" is added only for hours and days when Frequency is not 1.
                ' Example: Frequency 2, FreqUnit 3 gives "every 2 hrs", and FreqUnit 1 gives
                ' "every 5 sec".
                lblLoggingStatus.Text = lblLoggingStatus.Text & " every " & _
                     trans.Frequency.ToString & " " & strFreqUnit & _
                     IIf(trans.Frequency = 1 Or trans.FreqUnit < 3, "", "s")

            ElseIf nTime = 1 Then
                lblLoggingStatus.Text = "Logging scheduled for " & _
                    trans.StartDate.ToShortDateString & " at " & _
                    trans.StartDate.ToLongTimeString
            ElseIf nTime = 3 Then
                lblLoggingStatus.Text = "Logging schedule ended"
            End If
            lblLoggingStatus2.Text = " to Log File:  " & trans.LogFile & ".txt"
        Else
            lblLoggingStatus.Text = "Logging is OFF"
            lblLoggingStatus2.Text = ""
        End If

        ' When True, the change is marked for saving and a reading is logged at once if the
        ' transducer says it is time. Load passes False, so opening the form never logs.
        If writeToEEPROM Then
            trans.IsChanged = True
            SaveCurrentReadings()
        End If

    End Sub
    Private Function verifyClick() As Boolean
        'Ensure user really wants to stop automatic logging during the scheduled time.

        If trans.LoggingManual Then
            Return True
        End If
        ' Automatic logging  
        Return (MessageBox.Show("Are you sure you want to turn off scheduled logging?", "Stop Logging", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
            = Windows.Forms.DialogResult.Yes)
    End Function

End Class
