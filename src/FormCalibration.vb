' Runs a calibration screen for every transducer in GlobalVars.transdcrs. On load, each device's
' stored points and coefficients are copied into a grid and into its New* working fields. The five
' capture buttons copy the live raw reading into one calibration column, and Calibrate fits
' calibrated = A + B·r + C·r³ by least squares over those five points. A timer shows raw pressure
' beside a preview from the working coefficients, so a fit is visible before it is saved.
' calibrationStatus records how far the user has got and gates the close, cancel, reset, save and
' print prompts; Save copies the grid and target pressures back onto the transducers, and Print
' fills an Excel master sheet per device.
Option Explicit On

Imports Microsoft.Office.Interop

Public Class FormCalibration
    '  Column Numbers
    Const DGVColName = 0
    Const DGVColSNum = 1
    Const DGVColModl = 2
    ''' <summary>
    ''' The raw and calibrated columns are rewritten on every Timer1 tick; the capture buttons copy
    ''' the raw column into one of the five calibration columns.
    ''' </summary>
    Const DGVColRawP = 3
    Const DGVColCalP = 4
    ''' <summary>
    ''' Columns 5 to 9 hold the raw readings captured at each target pressure, in the order max,
    ''' half, zero, negative half, negative max; they are the r values of the fit.
    ''' </summary>
    Const DGVColCMax = 5
    Const DGVColCHlf = 6
    Const DGVColCZro = 7
    Const DGVColCNHf = 8
    Const DGVColCNMx = 9
    ''' <summary>
    ''' The Actual columns are written only by Reset, with the ideal pressures derived from max.
    ''' </summary>
    Const DGVColAMax = 10
    Const DGVColAHlf = 11
    ''' <summary>
    ''' The numbering jumps from 11 to 13 because 12 is the hidden Actual 0 column.
    ''' </summary>
    Const DGVColANHf = 13
    Const DGVColANMx = 14
    ''' <summary>
    ''' The coefficient columns hold A, B and C; btnCalibrate stores them as strings, which Save
    ''' converts back to Double.
    ''' </summary>
    Const DGVColCalA = 15
    Const DGVColCalB = 16
    Const DGVColCalC = 17
    ''' <summary>
    ''' Holds the 1-based model number (combo index + 1) that Print uses to choose a master sheet
    ''' and that Save writes to Model.
    ''' </summary>
    Const DGVColMdlN = 23

    ''' <summary>
    ''' Capturing a point sets 1, Calibrate and Reset set 2, and Save sets 3; Cancel and the closing
    ''' prompt set 0 once the user agrees to discard, so FormClosing does not ask twice.
    ''' </summary>
    Dim calibrationStatus As Integer = 0 '1=New Values - 2=New Formulas - 3=Saved
    Dim polyA As Double
    Dim polyB As Double
    Dim polyC As Double
    ''' <summary>
    ''' p holds the five target pressures and r holds one device's five captured readings, both
    ''' indexed from negative max (0) through zero (2) to max (4); btnCalibrate fills them, and
    ''' ComputeCalibrationCoeffs reads them and writes polyA to polyC.
    ''' </summary>
    Dim p(4) As Double
    Dim r(4) As Double
    ''' <summary>
    ''' Indexed in button order, from max (0) to negative max (4), which is the reverse of p and r;
    ''' all five must be True for the Calibrate button to turn green.
    ''' </summary>
    Dim isCalibrationSet(4) As Boolean

    ''' <summary>
    ''' After load this holds the last device's ModelPSI; btnModel can replace it, and Reset derives
    ''' the ideal points from it.
    ''' </summary>
    Private max As Integer
    Private numDevices As Integer
    Private AllSameMax As Boolean = True
    ''' <summary>
    ''' Set by btnModel; only then does Save overwrite each transducer's Model and MaxPSI.
    ''' </summary>
    Private isNewModel As Boolean = False
    Private isBurnIn As Boolean = False
    Private btnsCalibrate(4) As Button
    Private tbsCalibrate(4) As TextBox

#Region "Methods"
    ''' <summary>
    ''' Seeds every transducer's New* working fields with its stored values, so the timer preview
    ''' and Save start from the current calibration rather than from zeros.
    ''' </summary>
    Private Sub FormCalibration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer
        Dim transducer As Transducer
        Dim firstMax As Integer

        max = 0

        ' Grid row i is device i; every loop below walks rows 0 to numDevices - 1 alongside
        ' transdcrs.
        numDevices = GlobalVars.deviceCount
        dgvMonitors.RowCount = numDevices

        btnsCalibrate = {btnMax, btnHalfMax, btnZero, btnNegHalfMax, btnNegMax}
        tbsCalibrate = {tbMax, tbHalfMax, tbZero, tbNegHalfMax, tbNegMax}

        For j = 0 To 4
            isCalibrationSet(j) = False
        Next

        If numDevices > 0 Then
            firstMax = GlobalVars.transdcrs(0).ModelPSI
            ' firstMax comes from device 0, and any device with a different ModelPSI clears
            ' AllSameMax.
            For i = 0 To numDevices - 1
                transducer = GlobalVars.transdcrs(i)
                max = transducer.ModelPSI
                If max <> firstMax Then AllSameMax = False
                polyA = transducer.AdjPrsrA
                polyB = transducer.AdjPrsrB
                polyC = transducer.AdjPrsrC

                GlobalVars.transdcrs(i).NewAdjA = polyA
                GlobalVars.transdcrs(i).NewAdjB = polyB
                GlobalVars.transdcrs(i).NewAdjC = polyC
                GlobalVars.transdcrs(i).NewCalMax = transducer.CalMax
                GlobalVars.transdcrs(i).NewCalHalf = transducer.CalHalf
                GlobalVars.transdcrs(i).NewCalZero = transducer.CalZero
                GlobalVars.transdcrs(i).NewCalNegHalf = transducer.CalNegHalf
                GlobalVars.transdcrs(i).NewCalNegMax = transducer.CalNegMax

                dgvMonitors.Item(DGVColName, i).Value = transducer.Name
                dgvMonitors.Item(DGVColSNum, i).Value = transducer.SerialNum
                dgvMonitors.Item(DGVColModl, i).Value = transducer.ModelName
                dgvMonitors.Item(DGVColCMax, i).Value = transducer.CalMax
                dgvMonitors.Item(DGVColCHlf, i).Value = transducer.CalHalf
                dgvMonitors.Item(DGVColCZro, i).Value = transducer.CalZero
                dgvMonitors.Item(DGVColCNHf, i).Value = transducer.CalNegHalf
                dgvMonitors.Item(DGVColCNMx, i).Value = transducer.CalNegMax
                dgvMonitors.Item(DGVColCalA, i).Value = polyA
                dgvMonitors.Item(DGVColCalB, i).Value = polyB
                dgvMonitors.Item(DGVColCalC, i).Value = polyC

                ' The target-pressure boxes are shared by all devices, so after the loop they show
                ' the last device's analog values. Each assignment fires that box's TextChanged
                ' handler, which marks the point as not captured.
                tbMax.Text = CStr(transducer.AnalogMax)
                tbHalfMax.Text = CStr(transducer.AnalogHalf)
                tbZero.Text = "0.00"
                tbNegHalfMax.Text = CStr(transducer.AnalogNegHalf)
                tbNegMax.Text = CStr(transducer.AnalogNegMax)

                dgvMonitors.Item(DGVColMdlN, i).Value = transducer.Model
            Next
            ' Under Mono the first cell is already in edit mode here, with an empty editor that
            ' Save would write back as the name; the editor takes the cell's value again.
            dgvMonitors.RefreshEdit()
        End If

        ' tbZero has no TextChanged handler, so the zero point is marked not captured explicitly;
        ' -3 maps to flag index 2.
        SetPressureButtonText(-3)

        Dim devicesExist = numDevices > 0
        btnSetSerialNumbers.Enabled = devicesExist
        btnReset.Enabled = devicesExist
        btnSave.Enabled = devicesExist
        cboModel.Enabled = devicesExist
        btnModel.Enabled = devicesExist
        For j = 0 To 4
            btnsCalibrate(j).Enabled = devicesExist
        Next
        btnCalibrate.Enabled = devicesExist

        ' Index 0 changes no button text and only recolours the Calibrate button from the current
        ' flags.
        If devicesExist Then SetPressureButtonText(0)

        If AllSameMax = False Then MessageBox.Show("Warning - you have different max PSI models attached. Calibrate functionality has been disabled.")

        calibrationStatus = 0   ' Just loaded this screen - no changes made
        Timer1.Enabled = devicesExist

    End Sub

    ''' <summary>
    ''' Asks before discarding captured points or new formulas; answering No cancels the close and
    ''' leaves DialogResult at None.
    ''' </summary>
    Private Sub FormCalibration_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If (calibrationStatus = 1 Or calibrationStatus = 2) Then
            If MsgBox("Are you sure you want to lose your changes?", _
                  MsgBoxStyle.YesNo, _
                  "Cancel Calibration") = MsgBoxResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            Else
                calibrationStatus = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles a burn-in run on all devices. Starting calls StartBurnInTest on each device; ending
    ''' calls StopBurnInTest on each device and then joins every device's SaveBurnInTest text,
    ''' separated by blank lines.
    ''' </summary>
    Private Sub btnBurnInTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBurnInTest.Click
        Dim startString As String
        Dim i, j As Integer

        If isBurnIn Then
            btnBurnInTest.Text = "Start Burn In Test"
            btnBurnInTest.BackColor = System.Drawing.Color.FromName("Control")
            For i = 0 To numDevices - 1
                GlobalVars.transdcrs(i).StopBurnInTest()
            Next
            startString = ""
            For j = 0 To numDevices - 1
                startString = startString + GlobalVars.transdcrs(j).SaveBurnInTest + vbNewLine + vbNewLine
            Next
        Else
            btnBurnInTest.Text = "End & Save Burn In Test"
            btnBurnInTest.BackColor = System.Drawing.Color.Goldenrod
            For j = 0 To numDevices - 1
                GlobalVars.transdcrs(j).StartBurnInTest()
            Next
        End If
        isBurnIn = Not isBurnIn
    End Sub

    ''' <summary>
    ''' Fits new coefficients for each device from the same five target pressures and that device's
    ''' captured readings. The results go into the New* fields, which the timer preview uses, and
    ''' into the grid.
    ''' </summary>
    Private Sub btnCalibrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalibrate.Click
        Dim i As Integer

        ' Val reads a leading number and gives 0 for text that does not start with one, so an
        ' empty box counts as a 0 PSI target. The zero target is fixed at 0 whatever tbZero shows.
        p(0) = Val(tbNegMax.Text)
        p(1) = Val(tbNegHalfMax.Text)
        p(2) = 0.0
        p(3) = Val(tbHalfMax.Text)
        p(4) = Val(tbMax.Text)

        For i = 0 To numDevices - 1
            r(0) = CType(dgvMonitors.Item(DGVColCNMx, i).Value, Double)
            r(1) = CType(dgvMonitors.Item(DGVColCNHf, i).Value, Double)
            r(2) = CType(dgvMonitors.Item(DGVColCZro, i).Value, Double)
            r(3) = CType(dgvMonitors.Item(DGVColCHlf, i).Value, Double)
            r(4) = CType(dgvMonitors.Item(DGVColCMax, i).Value, Double)

            ' Must come after p and r are filled, because the method reads those fields and
            ' returns its result only through polyA, polyB and polyC.
            ComputeCalibrationCoeffs()

            GlobalVars.transdcrs(i).NewAdjA = polyA
            GlobalVars.transdcrs(i).NewAdjB = polyB
            GlobalVars.transdcrs(i).NewAdjC = polyC

            dgvMonitors.Item(DGVColCalA, i).Value = polyA.ToString
            dgvMonitors.Item(DGVColCalB, i).Value = polyB.ToString
            dgvMonitors.Item(DGVColCalC, i).Value = polyC.ToString
        Next
        calibrationStatus = 2     'calibration formulas have been created

    End Sub

    ''' <summary>
    ''' If the user keeps the changes, DialogResult is cleared so the form stays open; otherwise
    ''' status 0 lets FormClosing pass without a second prompt.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If ((calibrationStatus = 1 Or calibrationStatus = 2) AndAlso
              MsgBox("Are you sure you want to lose your changes?",
                     MsgBoxStyle.YesNo,
                     "Cancel Calibration") = MsgBoxResult.No) Then
            Me.DialogResult = Windows.Forms.DialogResult.None
        Else
            calibrationStatus = 0
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Applies the chosen model to every row and parses its max PSI from fixed positions in the
    ''' model name.
    ''' </summary>
    Private Sub btnModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModel.Click
        Dim model As String
        Dim i As Integer

        model = cboModel.Text

        If (model.Length > 1) Then
            ' Everything is okay so save settings

            For i = 0 To numDevices - 1
                dgvMonitors.Item(DGVColModl, i).Value = model
                dgvMonitors.Item(DGVColMdlN, i).Value = cboModel.SelectedIndex + 1
            Next

            Try     ' Set max PSI
                ' Example: 5306PV05 has P at index 4, so the two characters from index 6 give 5;
                ' 5306D100 takes three characters from index 5 and gives 100. A name too short
                ' there, or not numeric there, leaves max unchanged because the exception is
                ' swallowed.
                If model.Substring(4, 1) = "P" Then
                    model = model.Substring(6, 2)
                Else
                    model = model.Substring(5, 3)
                End If

                max = Integer.Parse(model)

            Catch
            End Try

            isNewModel = True

            Return
        End If

        MsgBox("Select a model from the drop-down list before clicking the Set Model button.")
    End Sub

    ''' <summary>
    ''' Printing is blocked only while captured points have no fitted formulas; status 0, 2 or 3 may
    ''' print.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        If (calibrationStatus = 1) Then
            MessageBox.Show("Calibration values have changed.  You must press the 'Calibrate Pressure' button to get new calibration formulas before you can Print Spec Sheets.",
                            "Incomplete Calibration",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
            Return
        End If

        Dim dev As Integer
        Dim xlApp As Excel.Application
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet

        ' MODEL		Masters:  1 = 5306PV01 / 5306D001 		"D" = master6 And master2
        '                       2 = 5306PV05 / 5306D005 		"P" = master1 And master5
        '                       3 = 5306PV15 / 5306D015 		"#" = master3 And master4
        '                       4 = 5306D030
        '                       5 = 5306D100
        '                       6 = 5306D250

        '  For each instrument attached...
        For dev = 0 To numDevices - 1
            ' Each device gets its own Excel instance, which is quit at the end of the iteration
            ' even when no master is opened.
            xlApp = New Excel.Application

            Dim model As Integer = 0
            Try
                ' A missing or unconvertible model number leaves 0, which skips the workbook.
                model = CType(dgvMonitors.Item(DGVColMdlN, dev).Value, Integer)
            Catch ex As Exception
            End Try

            ' Models 4 to 6 share the masters of 1 to 3, so model 5 opens master 2.
            If model > 3 Then model -= 3

            If (model > 0 And model < 7) Then
                ' Open the appropriate master
                xlWorkBook = xlApp.Workbooks.Open("C:\SEC\Monitor\SpecSheets\Masters\MonitorSpecSheet" & model.ToString & ".xlsx")

                xlWorkSheet = xlWorkBook.Worksheets("Data")

                'Set the values on this sheet other than the X-Y Graph
                xlWorkSheet.Cells(2, 3) = dgvMonitors.Item(DGVColModl, dev).Value
                xlWorkSheet.Cells(3, 3) = dgvMonitors.Item(DGVColSNum, dev).Value
                xlWorkSheet.Cells(13, 3) = dgvMonitors.Item(DGVColCMax, dev).Value
                xlWorkSheet.Cells(14, 3) = dgvMonitors.Item(DGVColCHlf, dev).Value
                xlWorkSheet.Cells(15, 3) = dgvMonitors.Item(DGVColCZro, dev).Value
                xlWorkSheet.Cells(16, 3) = dgvMonitors.Item(DGVColCNHf, dev).Value
                xlWorkSheet.Cells(17, 3) = dgvMonitors.Item(DGVColCNMx, dev).Value
                xlWorkSheet.Cells(13, 4) = tbMax.Text
                xlWorkSheet.Cells(14, 4) = tbHalfMax.Text
                xlWorkSheet.Cells(16, 4) = tbNegHalfMax.Text
                xlWorkSheet.Cells(17, 4) = tbNegMax.Text
                xlWorkSheet.Cells(13, 6) = dgvMonitors.Item(DGVColCalA, dev).Value
                xlWorkSheet.Cells(14, 6) = dgvMonitors.Item(DGVColCalB, dev).Value
                xlWorkSheet.Cells(15, 6) = dgvMonitors.Item(DGVColCalC, dev).Value

                ' Failures during save or preview are ignored, so the workbook is still closed and
                ' Excel still quit.
                Try
                    ' Save the new workbook 
                    xlWorkBook.SaveAs("C:\SEC\Monitor\SpecSheets\SpecSheet" & dgvMonitors.Item(DGVColSNum, dev).Value & ".xlsx")

                    'Set the X-Y Graph
                    xlWorkSheet = xlWorkBook.Worksheets("SpecSheet")

                    ' Show the Excel Application To The User
                    xlApp.Visible = True
                    xlWorkSheet.PrintPreview()
                Catch ex As Exception
                End Try

                xlWorkBook.Close()
            End If
            xlApp.Quit()
        Next

    End Sub

    ''' <summary>
    ''' Replaces every device's points with ideal ones derived from max, and its coefficients with
    ''' the identity fit A=0, B=1, C=0, after confirming any unsaved work.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        If (calibrationStatus = 1 Or calibrationStatus = 2) Then        ' Check to see if values have changed
            Dim msg As String = IIf(calibrationStatus = 1, "You have entered new calibrated values.",
                                                           "You have created new calibration formulas.")
            Dim response As DialogResult = MessageBox.Show(msg + Environment.NewLine + Environment.NewLine +
                                                      "Are you sure you want to reset to initial values and lose these changes?",
                                                      "Unsaved Calibration",
                                                      MessageBoxButtons.OKCancel,
                                                      MessageBoxIcon.Warning)

            If response = Windows.Forms.DialogResult.Cancel Then Return
        End If

        ' Status 2 makes the reset count as new formulas: closing will prompt, and Save will not
        ' warn about missing formulas.
        calibrationStatus = 2

        With dgvMonitors
            For i = 0 To numDevices - 1
                .Item(DGVColCMax, i).Value = max
                ' max is an Integer, but / yields a Double, so max 5 gives half points of 2.5 and
                ' -2.5; with max 100 the points are 100, 50, 0, -50, -100.
                .Item(DGVColCHlf, i).Value = max / 2
                .Item(DGVColCZro, i).Value = 0
                .Item(DGVColCNHf, i).Value = -max / 2
                .Item(DGVColCNMx, i).Value = -max
                .Item(DGVColCalA, i).Value = 0
                .Item(DGVColCalB, i).Value = 1
                .Item(DGVColCalC, i).Value = 0

                .Item(DGVColAMax, i).Value = max
                .Item(DGVColAHlf, i).Value = max / 2
                .Item(DGVColANHf, i).Value = -max / 2
                .Item(DGVColANMx, i).Value = -max

                'set the model values of adjusted pressure values
                GlobalVars.transdcrs(i).NewAdjA = 0.0
                GlobalVars.transdcrs(i).NewAdjB = 1.0
                GlobalVars.transdcrs(i).NewAdjC = 0.0
                GlobalVars.transdcrs(i).NewAdjTemp = 0.0
            Next
        End With
    End Sub

    ''' <summary>
    ''' Writes the grid and target pressures back to every transducer and closes; with status 1 it
    ''' first asks whether to save without fitted formulas.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If (calibrationStatus = 1 AndAlso
            MessageBox.Show("You have entered or changed calibration values, but you have not pressed the Calibrate Pressure button to generate new calibration formulas" + Environment.NewLine + Environment.NewLine +
                            "Are you sure you want to save values without calculating the formulas?",
                            "Incomplete Calibration",
                            MessageBoxButtons.OKCancel,
                            MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel) Then

            ' If user selects "Cancel" then return
            Return
        End If

        ' Set before Close so FormClosing does not prompt.
        calibrationStatus = 3

        For i = 0 To numDevices - 1
            GlobalVars.transdcrs(i).Name = CType(dgvMonitors.Item(DGVColName, i).Value, String)
            GlobalVars.transdcrs(i).SerialNum = CType(dgvMonitors.Item(DGVColSNum, i).Value, String)
            GlobalVars.transdcrs(i).CalMax = CType(dgvMonitors.Item(DGVColCMax, i).Value, Double)
            GlobalVars.transdcrs(i).CalHalf = CType(dgvMonitors.Item(DGVColCHlf, i).Value, Double)
            GlobalVars.transdcrs(i).CalZero = CType(dgvMonitors.Item(DGVColCZro, i).Value, Double)
            GlobalVars.transdcrs(i).CalNegHalf = CType(dgvMonitors.Item(DGVColCNHf, i).Value, Double)
            GlobalVars.transdcrs(i).CalNegMax = CType(dgvMonitors.Item(DGVColCNMx, i).Value, Double)

            GlobalVars.transdcrs(i).AdjPrsrA = CType(dgvMonitors.Item(DGVColCalA, i).Value, Double)
            GlobalVars.transdcrs(i).AdjPrsrB = CType(dgvMonitors.Item(DGVColCalB, i).Value, Double)
            GlobalVars.transdcrs(i).AdjPrsrC = CType(dgvMonitors.Item(DGVColCalC, i).Value, Double)

            ' Unlike Val, CType on a TextBox string raises an exception when the text is not a
            ' number.
            GlobalVars.transdcrs(i).AnalogMax = CType(tbMax.Text, Double)
            GlobalVars.transdcrs(i).AnalogHalf = CType(tbHalfMax.Text, Double)
            GlobalVars.transdcrs(i).AnalogZero = CType(tbZero.Text, Double)
            GlobalVars.transdcrs(i).AnalogNegHalf = CType(tbNegHalfMax.Text, Double)
            GlobalVars.transdcrs(i).AnalogNegMax = CType(tbNegMax.Text, Double)
            ' In this form only Reset sets NewAdjTemp, to 0.
            GlobalVars.transdcrs(i).AdjTemp = GlobalVars.transdcrs(i).NewAdjTemp

            If isNewModel Then
                GlobalVars.transdcrs(i).Model = CType(dgvMonitors.Item(DGVColMdlN, i).Value, Integer)
                GlobalVars.transdcrs(i).MaxPSI = max
            End If
            GlobalVars.transdcrs(i).CalibrationMethod = 2
            GlobalVars.transdcrs(i).IsChanged = True
        Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Numbers the devices consecutively from the entered value and writes both grid and transducer
    ''' at once: a start of 1000 with three devices gives 1000, 1001, 1002. Val gives 0 for
    ''' non-numeric text, which the check below rejects.
    ''' </summary>
    Private Sub btnSetSerialNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSerialNumbers.Click
        ' Set starting serial number for all devices
        Dim serialNum As Integer = CInt(Val(tbSerialNumber.Text))

        If serialNum < 1 Then
            MsgBox("You must first enter a valid starting serial number.")
            Return
        End If

        ' Everything is okay so...
        For dev = 0 To numDevices - 1
            dgvMonitors.Item(DGVColSNum, dev).Value = serialNum
            GlobalVars.transdcrs(dev).SerialNum = CStr(serialNum)
            serialNum += 1
        Next
    End Sub

    ''' <summary>
    ''' Each capture button pairs its grid column with a positive SetPressureButtonText index, in
    ''' the same max-to-negative-max order as btnsCalibrate.
    ''' </summary>
    Private Sub btnMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMax.Click
        SetMonitorPressureColumn(DGVColCMax)
        SetPressureButtonText(1)
    End Sub

    Private Sub btnHalfMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHalfMax.Click
        SetMonitorPressureColumn(DGVColCHlf)
        SetPressureButtonText(2)
    End Sub

    Private Sub btnZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZero.Click
        SetMonitorPressureColumn(DGVColCZro)
        SetPressureButtonText(3)
    End Sub

    Private Sub btnNegHalfMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNegHalfMax.Click
        SetMonitorPressureColumn(DGVColCNHf)
        SetPressureButtonText(4)
    End Sub

    Private Sub btnNegMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNegMax.Click
        SetMonitorPressureColumn(DGVColCNMx)
        SetPressureButtonText(5)
    End Sub

    ''' <summary>
    ''' Shows the first device's pressure bytes and bits.
    ''' </summary>
    Private Sub btnShowPressureBytes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPressureBytes.Click
        tbPressureBytes.Text = GlobalVars.transdcrs(0).TransPressureBytes
        tbPressureBits.Text = GlobalVars.transdcrs(0).TransPressureBits
    End Sub

    Private Sub tbMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMax.TextChanged
        SetPressureButtonText(-1)
    End Sub

    Private Sub tbHalfMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHalfMax.TextChanged
        SetPressureButtonText(-2)
    End Sub

    Private Sub tbNegHalfMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNegHalfMax.TextChanged
        SetPressureButtonText(-4)
    End Sub

    Private Sub tbNegMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNegMax.TextChanged
        SetPressureButtonText(-5)
    End Sub

    ''' <summary>
    ''' Refreshes raw pressure and a preview from the working New* coefficients. With A=0, B=1, C=0
    ''' the calibrated value equals the raw one; with A=2, B=1, C=0 it reads 2 above raw.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer
        Dim calibratedPressure As Double
        Dim pressure As Double
        Dim transducer As Transducer

        For i = 0 To numDevices - 1
            transducer = GlobalVars.transdcrs(i)
            pressure = transducer.Pressure
            ' The formula has no squared term: calibrated = A + B·p + C·p³, the same basis that
            ' ComputeCalibrationCoeffs solves for.
            calibratedPressure = transducer.NewAdjA + transducer.NewAdjB * pressure + transducer.NewAdjC * pressure * pressure * pressure
            dgvMonitors.Item(DGVColRawP, i).Value = pressure
            dgvMonitors.Item(DGVColCalP, i).Value = calibratedPressure
        Next
    End Sub

    ''' <summary>
    ''' Least-squares fit of p = A + B·r + C·r³ over the five points, built as the normal equations
    ''' for the basis 1, r, r³ and solved by Solve3x3.
    ''' </summary>
    Public Sub ComputeCalibrationCoeffs()
        ' n is the last index, so the loop covers five points and the count term in the matrix is
        ' n + 1 = 5.
        Dim n = 4
        Dim sumR, sumR2, sumR3, sumR4, sumR6, sumP, sumRP, sumR3P As Double

        sumR = 0.0 : sumR2 = 0.0 : sumR3 = 0.0 : sumR4 = 0.0 : sumR6 = 0.0 : sumP = 0.0 : sumRP = 0.0 : sumR3P = 0.0
        For j = 0 To n
            'NB: p=calibrated pressures, r= digital readings
            Dim r1 = r(j)       'digital
            Dim r2 = r1 * r1       'squared
            Dim r3 = r2 * r1     'cubed
            Dim r4 = r2 * r2   'to the fourth power
            Dim r6 = r3 * r3    'to the sixth power
            Dim pp = p(j)       ' calibrated

            ' Sum r to the 1st, 2nd, 3rd, 4th, and 6th power
            sumR += r1
            sumR2 += r2
            sumR3 += r3
            sumR4 += r4
            sumR6 += r6

            'Sum Pressure times r to the 0th, 1st, and 3rd power
            sumP += pp
            sumRP += r1 * pp      '1st
            sumR3P += r3 * pp   '3rd
        Next

        ' Row k holds the sums of basis function k times each basis function, and b holds the sums
        ' of basis k times p. Example: with readings equal to the targets -100, -50, 0, 50, 100,
        ' the odd sums vanish, the first row gives A=0, and the other two rows give B=1, C=0.
        Dim ar(,) = {{n + 1, sumR, sumR3},
                     {sumR, sumR2, sumR4},
                     {sumR3, sumR4, sumR6}}
        Dim b() = {sumP, sumRP, sumR3P}
        Dim res() = Solve3x3(ar, b)

        polyA = res(0)
        polyB = res(1)
        polyC = res(2)
    End Sub

    ''' <summary>
    ''' Gaussian elimination with partial pivoting on the augmented 3x4 matrix. result starts as the
    ''' identity fit 0, 1, 0, which is returned with a message when a pivot falls below 1e-12; for
    ''' example, five readings of 0 leave rows 2 and 3 all zero.
    ''' </summary>
    Private Function Solve3x3(ByVal A(,) As Double, ByVal b() As Double) As Double()
        ' Set up augmented matrix
        Dim result(2) As Double
        result(0) = 0.0 : result(1) = 1.0 : result(2) = 0.0
        Dim M(2, 3) As Double

        For i = 0 To 2
            For j = 0 To 2
                M(i, j) = A(i, j)
            Next
            M(i, 3) = b(i)
        Next

        ' Forward elimination with partial pivoting
        For i = 0 To 2
            ' Partial pivot
            Dim maxRow = i
            Dim maxVal = Math.Abs(M(i, i))

            For j = i + 1 To 2
                Dim val = Math.Abs(M(j, i))
                If val > maxVal Then
                    maxVal = val
                    maxRow = j
                End If
            Next

            ' Swap rows if needed
            If maxRow <> i Then
                ' Columns left of i are already zero in both rows, so swapping from column i
                ' onward is enough.
                For k = i To 3
                    Dim tmp = M(i, k)
                    M(i, k) = M(maxRow, k)
                    M(maxRow, k) = tmp
                Next
            End If

            ' Check for singular matrix
            Dim pivot = M(i, i)
            If Math.Abs(pivot) < 0.000000000001 Then
                MsgBox("Calibration fit failed: singular matrix (check input points).")
                Return result
            End If

            ' Eliminate rows below
            For j = i + 1 To 2
                ' factor zeroes M(j, i); applying it from column i through the right-hand side
                ' keeps the system equivalent.
                Dim factor = M(j, i) / pivot
                For k = i To 3
                    M(j, k) -= factor * M(i, k)
                Next
            Next
        Next

        ' Back substitution
        For i = 2 To 0 Step -1
            ' Back substitution runs from the last row upward, so each result(j) with j > i is
            ' already solved when row i uses it.
            Dim sum = M(i, 3)
            For j = i + 1 To 2
                sum -= M(i, j) * result(j)
            Next

            Dim diag = M(i, i)
            If Math.Abs(diag) < 1E-12 Then
                MsgBox("Calibration fit failed: singular matrix (check input points).")
                Return result
            End If

            result(i) = sum / diag
        Next


        Return result
    End Function

    ''' <summary>
    ''' Copies each device's current raw reading into the chosen calibration column, then refreshes
    ''' all five New* point fields from the grid. It sets status 1, so Print is blocked until
    ''' Calibrate runs.
    ''' </summary>
    Private Sub SetMonitorPressureColumn(colIdx As Integer)
        For ii = 0 To numDevices - 1
            dgvMonitors.Item(colIdx, ii).Value = dgvMonitors.Item(DGVColRawP, ii).Value
            GlobalVars.transdcrs(ii).NewCalMax = CType(dgvMonitors.Item(DGVColCMax, ii).Value, Double)
            GlobalVars.transdcrs(ii).NewCalHalf = CType(dgvMonitors.Item(DGVColCHlf, ii).Value, Double)
            GlobalVars.transdcrs(ii).NewCalZero = CType(dgvMonitors.Item(DGVColCZro, ii).Value, Double)
            GlobalVars.transdcrs(ii).NewCalNegHalf = CType(dgvMonitors.Item(DGVColCNHf, ii).Value, Double)
            GlobalVars.transdcrs(ii).NewCalNegMax = CType(dgvMonitors.Item(DGVColCNMx, ii).Value, Double)
        Next
        calibrationStatus = 1
    End Sub
    ''' <summary>
    ''' indx encodes both point and action: 1 to 5 mark max, half, zero, negative half or negative
    ''' max as captured, -1 to -5 mark that point not captured after its target changes, and 0 only
    ''' recolours the Calibrate button. Example: -4 gives index 3, so the negative-half button turns
    ''' yellow.
    ''' </summary>
    Private Sub SetPressureButtonText(ByVal indx As Integer)
        If numDevices > 0 Then
            Dim calibrationValueSet As Boolean = indx > 0
            Dim ii = Math.Abs(indx) - 1
            ' Update calibration button text
            If indx <> 0 Then      ' When program loads indx = 0 - No changes to form
                isCalibrationSet(ii) = calibrationValueSet

                If calibrationValueSet Then
                    btnsCalibrate(ii).Text = "Pressure Has Been Set For " + tbsCalibrate(ii).Text + " PSI"
                    btnsCalibrate(ii).BackColor = System.Drawing.Color.LightGray
                Else
                    btnsCalibrate(ii).Text = "Click When Pressure Is " + tbsCalibrate(ii).Text + " PSI"
                    btnsCalibrate(ii).BackColor = System.Drawing.Color.Yellow
                End If
            End If

            ' Update "Calibrate Pressure" button backcolor
            btnCalibrate.BackColor = If(isCalibrationSet(0) And isCalibrationSet(1) And isCalibrationSet(2) And isCalibrationSet(3) And isCalibrationSet(4),
                                          System.Drawing.Color.LightGreen,
                                          System.Drawing.Color.AliceBlue)
        End If
    End Sub

#End Region

End Class
