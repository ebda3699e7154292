' Shows the readings logged for one transducer in a comma-separated log file, both as a grid and
' as a pressure/temperature chart with selectable display units. Loading starts from a one-shot
' timer after the form loads, and every later change (unit menu, device choice, opening another
' file) funnels into LoadData, which rereads the whole file. LoadData reads logFileName,
' PressureUnit, TempUnit and LoadMonitorDropDown from form fields, so callers set those first.
' ParseFields shares the textLine and fields members with LoadData and splits the current line in
' place. The trans member must be assigned before the form loads, since Load reads its log file
' name.
Imports System.IO

Public Class FormReadings

    ''' <summary>
    ''' Number of comma-separated fields read from each log line; ParseFields stops after this many.
    ''' </summary>
    Private Const MAX_FIELDS As Integer = 7

    ''' <summary>
    ''' Field positions within a log line. In the grid, columns after FLD_DATETIME sit one place
    ''' later, because the date and the time each get their own column.
    ''' </summary>
    Private Const FLD_DEVCNAME As Integer = 0
    Private Const FLD_SERNUMBR As Integer = 1
    Private Const FLD_DATETIME As Integer = 2
    Private Const FLD_PRESSURE As Integer = 3
    Private Const FLD_PRSRUNIT As Integer = 4
    Private Const FLD_TMPRTURE As Integer = 5
    Private Const FLD_TEMPUNIT As Integer = 6

    Private Sub FormReadings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 1 is psi for pressure and Celsius for temperature, matching the menu handlers
        ' below.
        PressureUnit = 1
        TempUnit = 1

        Me.Text = "Logged Readings in log file " & trans.LogFile
        ' The log name held by the transducer has no extension, so ".txt" is appended here. A file
        ' chosen through Open Log File is used as picked.
        logFileName = trans.LogFile & ".txt"
        ' Loading is deferred to the timer so the form is shown before the file is read.
        tmrStartup.Enabled = True
    End Sub

    ''' <summary>
    ''' The logo panel scales with the chart, up to a cap. Width is 37% of the chart width: a
    ''' 1000-pixel chart gives 370. Above 1381 pixels it is fixed at 511, which is about 1381 ×
    ''' 0.37, so the size does not jump at the cap. Height works the same way: 11% of the chart
    ''' height, fixed at 81 above 736.
    ''' </summary>
    Private Sub FormReadings_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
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

    Private Sub CelsiusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CelsiusToolStripMenuItem.Click
        TempUnit = 1 'Celsius
        SetUnits()
    End Sub

    Private Sub FahrenheitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FahrenheitToolStripMenuItem.Click
        TempUnit = 2 'Fahrenheit
        SetUnits()
    End Sub

    Private Sub KelvinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KelvinToolStripMenuItem.Click
        TempUnit = 3 'Kelvin
        SetUnits()
    End Sub

    Private Sub PSIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSIToolStripMenuItem.Click
        PressureUnit = 1 'psi
        SetUnits()
    End Sub

    ''' <summary>
    ''' Unit numbers index the PressureUnits table rather than following menu order, so kPa is 3 and
    ''' bar is 2.
    ''' </summary>
    Private Sub KilopascalsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KilopascalsToolStripMenuItem.Click
        PressureUnit = 3 'kPa
        SetUnits()
    End Sub

    Private Sub BarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarToolStripMenuItem.Click
        PressureUnit = 2 'bar
        SetUnits()
    End Sub

    Private Sub CentibarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentibarToolStripMenuItem.Click
        PressureUnit = 4 'centibar
        SetUnits()
    End Sub

    Private Sub MillibarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MillibarToolStripMenuItem.Click
        PressureUnit = 5 'millibar
        SetUnits()
    End Sub

    Private Sub Kgfcm2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kgfcm2ToolStripMenuItem.Click
        PressureUnit = 6 'kilogram-force per square centimeter
        SetUnits()
    End Sub

    Private Sub MmHgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MmHgToolStripMenuItem.Click
        PressureUnit = 7 'torr
        SetUnits()
    End Sub

    Private Sub InchesHgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InchesHgToolStripMenuItem.Click
        PressureUnit = 8 'inches Hg
        SetUnits()
    End Sub

    Private Sub MH2OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MH2OToolStripMenuItem.Click
        PressureUnit = 9 'meters H2O
        SetUnits()
    End Sub

    Private Sub ClearCurrentLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCurrentLogToolStripMenuItem.Click
        ' Defaults to No, so an accidental Enter keeps the log.
        If MessageBox.Show("Are you sure you want to permanently delete all readings in the log file " & logFileName & "?", "Clear Log File", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' The grid and chart are emptied before the file is touched, so they stay empty even
            ' if the delete below fails.
            dgvReadings.RowCount = 0
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()
            If File.Exists(logFileName) Then
                Dim header As String = ""
                Dim sr As StreamReader = New StreamReader(logFileName)
                row = 0
                ' Only the header line is kept. An empty file gives an empty header, and a blank
                ' line is written back.
                If sr.Peek <> -1 Then
                    header = sr.ReadLine()
                End If
                sr.Close()
                Try
                    ' The file is deleted and recreated holding just the header. It is not
                    ' truncated in place.
                    File.Delete(logFileName)
                    Try
                        Dim sw As StreamWriter = New StreamWriter(logFileName)
                        sw.WriteLine(header)
                        sw.Close()
                    Catch ex As Exception
                        'ignore errors writing to file
                    End Try
                Catch ex As Exception
                    MessageBox.Show("Unable to modify the log file, so readings have not been cleared.", "Clear Log File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    Private Sub OpenLogFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenLogFileToolStripMenuItem.Click
        Dim ofd As New OpenFileDialog
        ofd.Title = "Open Log File"
        ofd.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        ofd.FilterIndex = 1
        ofd.RestoreDirectory = True
        If ofd.ShowDialog = DialogResult.OK Then
            logFileName = ofd.FileName
            ' A new file can hold other devices, so the device list is rebuilt from it.
            LoadMonitorDropDown = True
            LoadData(False)
        End If

    End Sub

    Private Sub cboDevice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDevice.SelectedIndexChanged
        ' Filters by the chosen device's text rather than rebuilding the list. Rebuilding here
        ' would reset the selection.
        LoadMonitorDropDown = False
        LoadData(False)
    End Sub

    Private Sub cbxTemp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTemp.CheckedChanged
        SetChartSeriesStatus(1, cbxTemp.Checked)
    End Sub

    Private Sub cbxPressure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPressure.CheckedChanged
        SetChartSeriesStatus(0, cbxPressure.Checked)
    End Sub

    ''' <summary>
    ''' Series 0 is pressure and series 1 is temperature.
    ''' </summary>
    Private Sub SetChartSeriesStatus(ByVal seriesNum As Integer, ByVal status As Boolean)
        'disable or enable a data series in the chart
        'also add a blank point for the shortest series,
        ' so that its enabled or disabled state doesn't change the axes
        Try
            Chart1.Series(seriesNum).Enabled = status
            ' The duplicate point is added at most once per series per load, because LoadData
            ' resets both flags. If the series has no points, Points(0) throws, and the empty
            ' Catch leaves only the Enabled change in effect.
            If ((seriesNum = 0) And Not pptAdded) Or ((seriesNum = 1) And Not tptAdded) Then
                'add a blank point for the shortest set of data, so that the axis doesn't change when it is enabled/disabled
                Dim xVal As Double = Chart1.Series(seriesNum).Points(0).XValue
                Dim yVal As Double = Chart1.Series(seriesNum).Points(0).YValues(0)
                Chart1.Series(seriesNum).Points.AddXY(xVal, yVal)
                If seriesNum = 0 Then
                    pptAdded = True
                Else
                    tptAdded = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The unit menus only affect the chart/grid tab, so they are hidden on every other tab.
        TemperatureUnitsToolStripMenuItem.Visible = (TabControl1.SelectedIndex = 0)
        PressureUnitsToolStripMenuItem.Visible = (TabControl1.SelectedIndex = 0)
    End Sub

    ''' <summary>
    ''' Set once SetChartSeriesStatus has copied the first point of the pressure (ppt) or
    ''' temperature (tpt) series. Cleared at the start of each load.
    ''' </summary>
    Private pptAdded As Boolean = False
    Private tptAdded As Boolean = False
    Public trans As Transducer
    ''' <summary>
    ''' Declared with upper bound MAX_FIELDS, so it has one spare slot beyond the seven fields used.
    ''' It keeps its values between lines.
    ''' </summary>
    Private fields(MAX_FIELDS) As String
    Private textLine As String
    Private logFileName As String = ""
    ''' <summary>
    ''' Next grid row to fill during a load. It only counts rows for the selected device.
    ''' </summary>
    Private row As Integer 'rows in the datagridview
    Private strPressureUnit As String
    Private strTempUnit As String
    Private PressureUnit As Integer
    Private TempUnit As Integer
    ''' <summary>
    ''' Limits file-error messages to one for the life of the form, so repeated reloads on a missing
    ''' file don't keep prompting.
    ''' </summary>
    Private ErrorMsgShown As Boolean = False
    ''' <summary>
    ''' Chooses the LoadData mode. True rebuilds the device list with this transducer first; False
    ''' filters by the device already shown in the combo box.
    ''' </summary>
    Private LoadMonitorDropDown As Boolean = False

    Private Sub tmrStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartup.Tick
        ' Disabled first so the timer fires only once.
        tmrStartup.Enabled = False
        strPressureUnit = PressureUnits(PressureUnit)
        strTempUnit = TemperatureUnits(TempUnit)
        LoadMonitorDropDown = True
        LoadData(True)
    End Sub

    Private Sub SetUnits()
        strPressureUnit = PressureUnits(PressureUnit)
        strTempUnit = TemperatureUnits(TempUnit)
        LoadMonitorDropDown = False
        LoadData(False)
    End Sub

    ''' <summary>
    ''' Clears the grid and chart, then reads the log line by line. The first line is treated as a
    ''' header and skipped. Rows for the selected device fill the grid and chart; other devices only
    ''' feed the device list when it is being rebuilt.
    ''' </summary>
    Public Sub LoadData(ByVal PutTransAtTopOfList As Boolean)
        Dim strDevice As String
        Dim sr As StreamReader = Nothing
        If LoadMonitorDropDown Then
            cboDevice.Items.Clear()
            strDevice = trans.Name & " - " & trans.SerialNum
            cboDevice.Items.Add(strDevice)
        Else
            strDevice = cboDevice.Text
        End If

        Try
            pptAdded = False
            tptAdded = False
            dgvReadings.Rows.Clear()
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()
            Chart1.Visible = False
            Chart1.Series(0).Enabled = True
            Chart1.Series(1).Enabled = True
            Chart1.SuspendLayout()
            ' With no file name set, it returns here, before the chart is made visible again.
            If logFileName = "" Then Exit Sub

            If File.Exists(logFileName) Then
                sr = New StreamReader(logFileName)
                row = 0
                Dim device, pressureString, tempString, fullPressureUnit, fullTempUnit As String
                Dim pressureVal, tempVal As Double
                Dim i As Integer
                If sr.Peek <> -1 Then
                    textLine = sr.ReadLine()
                    Chart1.Series(0).YAxisType = DataVisualization.Charting.AxisType.Primary
                    Chart1.ChartAreas(0).AxisY.Title = "Pressure in " & strPressureUnit
                    Chart1.Series(1).YAxisType = DataVisualization.Charting.AxisType.Secondary
                    Chart1.ChartAreas(0).AxisY2.Title = "Temperature in degrees " & strTempUnit
                    lblLoading.Visible = True
                    lblLoading.Text = "Loading..."
                    lblLoading.Refresh()
                    Do While Not sr.Peek = -1
                        textLine = sr.ReadLine
                        ParseFields()
                        'check if this reading came from Monitor Transducer we are investigating
                        device = fields(FLD_DEVCNAME) & " - " & fields(FLD_SERNUMBR)
                        If device = strDevice Then
                            fullPressureUnit = GetPressureUnitName(fields(FLD_PRSRUNIT))
                            fullTempUnit = GetTempUnitName(fields(FLD_TEMPUNIT))
                            dgvReadings.Rows.Add()
                            dgvReadings(FLD_DEVCNAME, row).Value = fields(FLD_DEVCNAME)
                            dgvReadings(FLD_SERNUMBR, row).Value = fields(FLD_SERNUMBR)
                            ' The date/time field is split at its first space into a date column
                            ' and a time column. A value with no space makes IndexOf return -1, so
                            ' Substring throws and the outer Catch ends the whole load with an
                            ' error message.
                            dgvReadings(FLD_DATETIME, row).Value = fields(FLD_DATETIME).Substring(0, fields(FLD_DATETIME).IndexOf(" "))
                            dgvReadings(FLD_DATETIME + 1, row).Value = fields(FLD_DATETIME).Substring(fields(FLD_DATETIME).IndexOf(" ") + 1)
                            dgvReadings(FLD_PRSRUNIT + 1, row).Value = fullPressureUnit
                            dgvReadings(FLD_TEMPUNIT + 1, row).Value = fullTempUnit
                            pressureVal = 0.0
                            Try
                                ' An unparseable pressure is shown and charted as 0 rather than
                                ' skipping the row.
                                pressureVal = CDbl(fields(FLD_PRESSURE))
                            Catch ex2 As Exception
                                'ignore error parsing pressure
                            End Try
                            pressureString = trans.FormatPressure(pressureVal, PressureUnit)
                            dgvReadings(FLD_PRESSURE + 1, row).Value = pressureString
                            'convert to PSI for the graph of the chart
                            For i = 2 To NumPrsrUnits()
                                If PressureUnits(i) = fullPressureUnit Then
                                    pressureVal = trans.ConvertToPSI(pressureVal, i)
                                    Exit For
                                End If
                            Next i
                            If PressureUnit > 1 Then pressureVal = trans.ConvertFromPSI(pressureVal, PressureUnit)
                            ' The raw date/time text is used as the X value, so points are plotted
                            ' in file order rather than on a numeric time scale.
                            Chart1.Series(0).Points.AddXY(fields(FLD_DATETIME), pressureVal)
                            tempVal = 0.0
                            Try
                                tempVal = CDbl(fields(FLD_TMPRTURE))
                            Catch ex2 As Exception
                                'ignore error parsing temp
                            End Try
                            tempString = trans.FormatTemp(tempVal)
                            dgvReadings(FLD_TMPRTURE + 1, row).Value = tempString
                            'convert to Celsius for the graph of the chart
                            For i = 2 To NumTempUnits()
                                If TemperatureUnits(i) = fullTempUnit Then
                                    tempVal = trans.ConvertToCelsius(tempVal, i)
                                    Exit For
                                End If
                            Next i
                            If TempUnit > 1 Then tempVal = trans.ConvertFromCelsius(tempVal, TempUnit)
                            Chart1.Series(1).Points.AddXY(fields(FLD_DATETIME), tempVal)
                            row += 1

                        Else
                            If LoadMonitorDropDown Then
                                'add to device list drop down
                                If Not cboDevice.Items.Contains(device) Then
                                    cboDevice.Items.Add(device)
                                End If
                            End If
                        End If

                    Loop
                End If
                sr.Close()
                lblLoading.Text = "Done"
                lblLoading.Refresh()
            Else
                'log file doesn't exist. Exit
                If Not ErrorMsgShown Then
                    ErrorMsgShown = True
                    MessageBox.Show("The logging file for this Monitor Transducer could not be found.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            ' The reader is closed here too, so a failed load does not leave the log file open.
            ' The Clear Log command needs to delete that file.
            If sr IsNot Nothing Then sr.Close()
            If Not ErrorMsgShown Then
                ErrorMsgShown = True
                MessageBox.Show("Unable to read the logging file for this Monitor Transducer." & Environment.NewLine & ex.Message, "Error Reading File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
        ' The rest runs after every load that reaches here, including failed ones, so the chart is
        ' always shown again.
        Chart1.ResumeLayout()

        'get the checkbox drawing correct
        Chart1.Series(1).Enabled = cbxTemp.Checked
        Chart1.Series(0).Enabled = cbxPressure.Checked
        Chart1.Visible = True
        lblLoading.Visible = False
        ' A rebuilt list selects the transducer, so a later unit change reloads its readings.
        If LoadMonitorDropDown Then cboDevice.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Splits textLine at commas into fields, consuming textLine as it goes. For "A,7,x
    ''' y,14.7,psi,20,C", fields 0 to 6 become A, 7, "x y", 14.7, psi, 20, C. The last field, having
    ''' no comma after it, is stored without Trim. A line with fewer fields leaves the later slots
    ''' holding the previous line's values. An empty line assigns nothing at all.
    ''' </summary>
    Private Sub ParseFields()
        Dim iPos, i As Integer
        i = 0
        iPos = textLine.IndexOf(",")
        ' At seven fields the loop stops, so any extra text on the line is ignored.
        Do While textLine.Length > 0 And i < MAX_FIELDS
            If iPos > -1 Then
                fields(i) = textLine.Substring(0, iPos).Trim
                i += 1
                textLine = textLine.Substring(iPos + 1) 'parse off this field
                iPos = textLine.IndexOf(",")
            Else
                fields(i) = textLine
                ' Emptying textLine ends the loop without advancing i.
                textLine = ""
            End If
        Loop
    End Sub

End Class
