' Shows one transducer from GlobalVars.transdcrs, chosen by setting indexNumber, and forwards its
' mode buttons, settings button and mouse events to the owning Form_Main along with its panel
' index. Logging state appears as green, yellow and red picture boxes and two status labels.
' SetLogStatus works these out from the transducer's manual flag and its start and end dates, and
' can mark the transducer changed and ask the parent form to save. A repeating info timer rebuilds
' the device tooltips, and a flash timer blinks the green light after a save. Set indexNumber and
' myParentForm before any handler runs, because the handlers use both.
Option Explicit On

''' <summary>
''' this user control list the connected PR1 devices and displays 
''' unit name, model number and serial number. This panel also has
''' a buttons for data reading options
''' </summary>
''' <remarks></remarks>

Public Class TransducerPanel
    ''' <summary>
    ''' index within GlobalVars.transdcr array
    ''' </summary>
    ''' <remarks></remarks>
    Dim panelIndex As Integer = -1
    Dim displayIndex As Integer = -1
    ''' <summary>
    ''' Number of picGreen visibility toggles still to do. FlashLightForSave sets it to 4 and
    ''' SetLogStatus clears it.
    ''' </summary>
    Dim flashCounter As Integer = 0

    ''' <summary>
    ''' Assigned only in the indexNumber setter, so every handler that reads it depends on that
    ''' property being set first.
    ''' </summary>
    Private transducerObject As Transducer
    Public myParentForm As Form_Main


    Public Property indexNumber() As Integer
        Get
            Return panelIndex
        End Get
        Set(ByVal value As Integer)
            panelIndex = value
            ' Binds the panel to the matching transducer entry, so an index outside that
            ' collection's range fails here.
            transducerObject = GlobalVars.transdcrs(value)
        End Set
    End Property

    Public Property displayNumber() As Integer
        Get
            Return displayIndex
        End Get
        Set(ByVal value As Integer)
            displayIndex = value
        End Set
    End Property

    Private Sub TransducerPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(Me.picGreen, "Click the green circle to stop data logging.")
        ToolTip1.SetToolTip(Me.picRed, "Click the red circle to begin data logging.")
        ToolTip1.SetToolTip(Me.PicYellow, "Click the yellow circle to turn off scheduled data logging.")
        ' Starts the tooltip refresh. tmrInfo_Tick turns the timer back on each time, so the
        ' refresh keeps repeating.
        tmrInfo.Enabled = True
    End Sub

    Private Sub BtnPressureLogger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPressureLogger.Click
        ' Mode buttons 1 to 4 each set the transducer mode, pass the same code to the parent and
        ' turn light green. picRed_Click checks that colour and refuses to start logging while any
        ' mode button is highlighted.
        transducerObject.Mode = 1
        BtnPressureLogger.BackColor = Color.LightGreen
        PassBackClick(1)
    End Sub

    Private Sub BtnPR16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPR16.Click
        transducerObject.Mode = 2
        BtnPR16.BackColor = Color.LightGreen
        PassBackClick(2)
    End Sub

    Private Sub BtnGuelph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuelph.Click
        transducerObject.Mode = 3
        BtnGuelph.BackColor = Color.LightGreen
        PassBackClick(3)
    End Sub

    Private Sub BtnGuelphDouble_Click(sender As Object, e As EventArgs) Handles BtnGuelphDouble.Click
        transducerObject.Mode = 4
        BtnGuelphDouble.BackColor = Color.LightGreen
        PassBackClick(4)
    End Sub


    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        ' Redraws the lights from the transducer's current LoggingActive without saving, then
        ' passes code 9 to the parent.
        SetLogStatus(transducerObject.LoggingActive, False)
        PassBackClick(9)
    End Sub

  
    Private Sub pnlMouse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lblSerialNumber.MouseDown, lblPressureValue.MouseDown, lblPressure.MouseDown, _
        lblPressureUnit.MouseDown, lblDeviceName.MouseDown, pnlMouse.MouseDown, lblLoggingStatus.MouseDown

        ' e.X and e.Y are relative to whichever control raised the event, which may be one of the
        ' labels and not the panel itself.
        myParentForm.PanelMouseDown(panelIndex, e.X, e.Y)
        ' Moving the panel onto the form drops the mouse capture under Mono; it is taken again.
        sender.Capture = False : sender.Capture = True
    End Sub

    Private Sub pnlMouse_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lblSerialNumber.MouseUp, lblPressureValue.MouseUp, lblPressure.MouseUp, _
        lblPressureUnit.MouseUp, lblDeviceName.MouseUp, pnlMouse.MouseUp, lblLoggingStatus.MouseUp

        myParentForm.PanelMouseUp(panelIndex, e.X, e.Y)
    End Sub

    Private Sub pnlMouse_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lblSerialNumber.MouseMove, lblPressureValue.MouseMove, lblPressure.MouseMove, _
        lblPressureUnit.MouseMove, lblDeviceName.MouseMove, pnlMouse.MouseMove, lblLoggingStatus.MouseMove

        myParentForm.PanelMouseMove(panelIndex, e.X, e.Y)
    End Sub


    Private Sub picGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGreen.Click, picDarkGreen.Click
        ' Stopping from the green or dark green light asks for confirmation first if logging is
        ' scheduled.
        If verifyClick() Then SetLogStatus(False, True)
    End Sub

    Private Sub picYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicYellow.Click
        If verifyClick() Then SetLogStatus(False, True)
    End Sub

    Private Sub picRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRed.Click
        ' Blocks starting logging while any mode button is still highlighted light green.
        If BtnGuelph.BackColor = Color.LightGreen Or BtnGuelphDouble.BackColor = Color.LightGreen Or BtnPR16.BackColor = Color.LightGreen _
            Or BtnPressureLogger.BackColor = Color.LightGreen Then Exit Sub
        SetLogStatus(True, True)
    End Sub

    Private Sub tmrFlash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFlash.Tick
        ' After FlashLightForSave sets 4, four ticks toggle picGreen off, on, off, on over the
        ' visible dark green image. The fifth tick restores picGreen, hides dark green and stops
        ' the timer.
        If flashCounter > 0 Then
            picGreen.Visible = Not picGreen.Visible
            flashCounter -= 1
        Else
            picGreen.Visible = True
            picDarkGreen.Visible = False
            tmrFlash.Enabled = False
        End If
    End Sub

    Private Sub tmrInfo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInfo.Tick
        ' The timer is stopped while the tooltip is built and restarted at the end. Exceptions are
        ' swallowed, so the refresh continues even when building fails.
        tmrInfo.Enabled = False
        Dim toolTipMsg As String
        Dim calFormula As String

        Dim myException As Exception

        Try
            ' Tooltips are only set once the model name or manufacturer serial number has text. A
            ' Nothing value throws and is caught by the outer Try.
            If transducerObject.ModelName.Trim.Length > 0 Or _
                transducerObject.MfgSerialNum.Trim.Length > 0 Then
                Try
                    ' With AnalogA 0.5, AnalogB -2 and AnalogC 3 this gives "p = 0.5V²  - 2V  +
                    ' 3". The sign is taken out and shown as " - " or " + " in front of the
                    ' absolute value.
                    calFormula = "p = " & transducerObject.AnalogA.ToString & "V² " & _
                        IIf(transducerObject.AnalogB < 0, " - ", " + ") & Math.Abs(transducerObject.AnalogB).ToString & "V " & _
                        IIf(transducerObject.AnalogC < 0, " - ", " + ") & Math.Abs(transducerObject.AnalogC).ToString
                    toolTipMsg = "Monitor Name:   " & transducerObject.Name & Environment.NewLine & _
                         "Model Name:      " & transducerObject.ModelName & Environment.NewLine & _
                         "Serial Number:    " & transducerObject.SerialNum & Environment.NewLine & _
                         Environment.NewLine & "Analog Calibration Formula: " & calFormula
                    ToolTip2.SetToolTip(lblDeviceName, toolTipMsg)
                    ToolTip2.SetToolTip(lblSerialNumber, toolTipMsg)
                Catch myException
                End Try
            End If
        Catch myException
        End Try

        tmrInfo.Enabled = True
    End Sub

    Public Sub FlashLightForSave()
        flashCounter = 4
        picGreen.Visible = True
        picDarkGreen.Visible = True
        tmrFlash.Enabled = True
    End Sub


    Private Sub PassBackClick(ByVal btnClicked As Integer)
        myParentForm.PanelButtonClicked(panelIndex, btnClicked)
    End Sub


    ''' <summary>
    ''' Turn on or off variables and controls after pressing the red or green buttons
    ''' </summary>
    ''' <param name="isLoggingOn">If True indicating stream must be on; False indicating the button remain off</param>
    ''' <remarks></remarks>
    Public Sub SetLogStatus(ByVal isLoggingOn As Boolean, ByVal writeToEEPROM As Boolean)
        ' 0 means manual logging, 1 means before StartDate, 2 means between StartDate and EndDate,
        ' and 3 means after EndDate.
        Dim isLoggingScheduled As Integer = 0

        ' Cancels any save flash that is running, so the lights below reflect only the new state.
        flashCounter = 0
        tmrFlash.Enabled = False
        picDarkGreen.Visible = False

        ' Logging cannot be turned on without a log file name. LoggingActive is forced off and
        ' marked changed, but the lights and labels stay as they were and no save is requested.
        If isLoggingOn And transducerObject.LogFile.Length < 1 Then
            transducerObject.LoggingActive = False
            transducerObject.IsChanged = True
            Exit Sub
        End If

        transducerObject.LoggingActive = isLoggingOn
        If Not transducerObject.LoggingManual Then
            If transducerObject.StartDate > Date.Now Then
                isLoggingScheduled = 1
            ElseIf transducerObject.EndDate > Date.Now Then
                isLoggingScheduled = 2
            Else
                isLoggingScheduled = 3
            End If
        End If

        ' Manual or started schedule shows green, a future schedule shows yellow, and an ended
        ' schedule or logging off shows red only.
        picGreen.Visible = isLoggingOn And (isLoggingScheduled = 0 Or isLoggingScheduled = 2)
        PicYellow.Visible = isLoggingOn And isLoggingScheduled = 1
        picRed.Visible = Not isLoggingOn Or isLoggingScheduled = 3


        If isLoggingOn Then
            If isLoggingScheduled = 0 Then lblLoggingStatus.Text = "Logging is ON"
            If isLoggingScheduled = 1 Then lblLoggingStatus.Text = "Logging is Scheduled"
            If isLoggingScheduled = 2 Then lblLoggingStatus.Text = "Schedule Started"
            If isLoggingScheduled = 3 Then lblLoggingStatus.Text = "Schedule Ended"

            If isLoggingScheduled = 0 Or isLoggingScheduled = 2 Then
                ' FreqUnit values 1 to 4 map to sec, min, hr and day. Any other value leaves the
                ' unit blank.
                Dim freqText As String = IIf(transducerObject.FreqUnit = 1, "sec", _
                                IIf(transducerObject.FreqUnit = 2, "min", _
                                IIf(transducerObject.FreqUnit = 3, "hr", _
                                IIf(transducerObject.FreqUnit = 4, "day", ""))))
                ' The plural "s" is added only for hours and days when Frequency is not 1.
                ' Frequency 5 with unit 2 gives "Logging every 5 min", and Frequency 2 with unit 3
                ' gives "Logging every 2 hrs".
                lblLoggingStatus2.Text = "Logging every " & transducerObject.Frequency.ToString & " " & freqText & _
                        IIf(transducerObject.Frequency = 1 Or transducerObject.FreqUnit < 3, "", "s")
            ElseIf isLoggingScheduled = 1 Then
                lblLoggingStatus2.Text = "for " & transducerObject.StartDate.ToShortDateString & " at " & transducerObject.StartDate.ToLongTimeString
            ElseIf isLoggingScheduled = 3 Then
                lblLoggingStatus2.Text = ""
            End If
        Else
            lblLoggingStatus.Text = "Logging is OFF"
            lblLoggingStatus2.Text = ""
        End If

        ' The light clicks pass True, so the change is saved. The Settings button passes False and
        ' only refreshes the display.
        If writeToEEPROM Then
            transducerObject.IsChanged = True
            myParentForm.SaveCurrentReadings()
        End If
    End Sub

    Private Function verifyClick() As Boolean
        ' Manual logging stops without a prompt. Scheduled logging asks first, with No as the
        ' default button.
        If transducerObject.LoggingManual Then Return True
        Return (MessageBox.Show("Are you sure you want to turn off scheduled logging?", "Stop Logging", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes)
    End Function
End Class
