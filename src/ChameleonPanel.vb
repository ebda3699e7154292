''' <summary>
''' A user control that shows one transducer's logging status and relays its run button and mouse
''' activity to the owning main form, tagging each call with the panel's index so the form can tell
''' panels apart. Setting indexNumber binds the panel to the transducer at that index in
''' GlobalVars.transdcrs. This must happen before SetLogStatus runs, because that method reads and
''' writes the bound transducer. myParentForm must be assigned before any click or mouse event
''' fires. SetLogStatus turns logging on or off, rewrites both status labels from the transducer's
''' schedule and frequency, and can ask the form to save.
''' </summary>
Public Class ChameleonPanel
    ''' <summary>
    ''' Stays -1 until indexNumber is set, so events raised before then report index -1.
    ''' </summary>
    Dim panelIndex As Integer = -1
    Dim displayIndex As Integer = -1
    Dim flashCounter As Integer = 0
    Dim transducerObject As Transducer

    Public myParentForm As Form_Main

    Public Property indexNumber() As Integer
        Get
            Return panelIndex
        End Get
        Set(ByVal value As Integer)
            panelIndex = value
            ' The value must be a valid index into GlobalVars.transdcrs, or the lookup fails.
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

    Private Sub ChameleonPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        ' Code 2 tells the parent the run button was pressed. SetLogStatus sends code 3 when no
        ' log file is set.
        Call PassBackClick(2)
    End Sub

    Private Sub PassBackClick(ByVal btnClicked As Integer)
        myParentForm.PanelButtonClicked(panelIndex, btnClicked)
    End Sub

    ''' <summary>
    ''' The coordinates are relative to whichever control raised the event, either pnlMouse or one
    ''' of the labels, not to the panel as a whole.
    ''' </summary>
    Private Sub pnlMouse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMouse.MouseDown, lblDeviceName.MouseDown, lblSerialNumber.MouseDown, lblLoggingStatus.MouseDown, lblPressureUnit.MouseDown, lblPressure.MouseDown, lblPressureValue.MouseDown, lblFlowRate.MouseDown, lblFlowRateValue.MouseDown, lblFlowRateUnit.MouseDown
        ' pass this info up to the parent form
        myParentForm.PanelMouseDown(panelIndex, e.X, e.Y)
    End Sub

    Private Sub pnlMouse_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMouse.MouseUp, lblDeviceName.MouseUp, lblSerialNumber.MouseUp, lblLoggingStatus.MouseUp, lblPressureUnit.MouseUp, lblPressure.MouseUp, lblPressureValue.MouseUp, lblFlowRate.MouseUp, lblFlowRateValue.MouseUp, lblFlowRateUnit.MouseUp

        ' pass this info up to the parent form
        myParentForm.PanelMouseUp(panelIndex, e.X, e.Y)
    End Sub

    Private Sub pnlMouse_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMouse.MouseMove, lblDeviceName.MouseMove, lblSerialNumber.MouseMove, lblLoggingStatus.MouseMove, lblPressureUnit.MouseMove, lblPressure.MouseMove, lblPressureValue.MouseMove, lblFlowRate.MouseMove, lblFlowRateValue.MouseMove, lblFlowRateUnit.MouseMove
        ' pass this info up to the parent form
        myParentForm.PanelMouseMove(panelIndex, e.X, e.Y)
    End Sub


    Public Sub SetLogStatus(ByVal isLoggingOn As Boolean, ByVal writeToEEPROM As Boolean)

        Dim type As Integer = 0
        ' Each status change stops the flash timer and resets its counter.
        flashCounter = 0
        TimerFlash.Enabled = False
        ' VB's And evaluates both sides, so LogFile must not be Nothing even when logging is being
        ' turned off.
        If isLoggingOn And transducerObject.LogFile.Length < 1 Then
            ' no log file specified--can't log
            transducerObject.LoggingActive = False
            transducerObject.IsChanged = True   ' make sure it is saved to file
            ' On this path the labels are left unchanged, and the parent is informed through code
            ' 3.
            Call PassBackClick(3)
            Exit Sub
        End If
        transducerObject.LoggingActive = isLoggingOn

        ' For manual logging, type stays 0. Otherwise it comes from the schedule against the
        ' current time: a future start gives 1, a past start with a future end gives 2, and a past
        ' end gives 3.
        If Not transducerObject.LoggingManual Then
            If transducerObject.StartDate > DateTime.Now Then
                type = 1
            ElseIf transducerObject.EndDate > DateTime.Now Then
                type = 2
            Else
                type = 3
            End If
        End If

        If isLoggingOn Then
            ' if isLoggingOn is true then readings are made--but may or may not be logged
            If type = 0 Then lblLoggingStatus.Text = "Logging is ON"
            If type = 1 Then lblLoggingStatus.Text = "Logging is Scheduled"
            If type = 2 Then lblLoggingStatus.Text = "Schedule Started"
            If type = 3 Then lblLoggingStatus.Text = "Schedule Ended"

            If type = 0 Or type = 2 Then
                Dim freqTypeString As String
                ' FreqUnit values 1 to 4 map to sec, min, hr and day. Any other value gives an
                ' empty unit.
                freqTypeString = If(transducerObject.FreqUnit = 1, "sec", If(transducerObject.FreqUnit = 2, "min", If(transducerObject.FreqUnit = 3, "hr", If(transducerObject.FreqUnit = 4, "day", ""))))
                ' Only hr and day take a plural, and only when Frequency is not 1. Frequency 2
                ' with FreqUnit 3 shows "Logging every 2 hrs", while 5 with FreqUnit 2 shows
                ' "Logging every 5 min".
                lblLoggingStatus2.Text = "Logging every " & transducerObject.Frequency.ToString & " " & freqTypeString & If(transducerObject.Frequency = 1 Or transducerObject.FreqUnit < 3, "", "s")
            ElseIf type = 1 Then
                lblLoggingStatus2.Text = "for " & transducerObject.StartDate.ToShortDateString & " at " & transducerObject.StartDate.ToLongTimeString
            ElseIf type = 3 Then
                lblLoggingStatus2.Text = ""
            End If
        Else
            lblLoggingStatus.Text = "Logging is OFF"
            lblLoggingStatus2.Text = ""
        End If
        ' Saving is handed to the parent form after the transducer is flagged as changed.
        If writeToEEPROM Then
            transducerObject.IsChanged = True   ' make sure it is saved to file
            myParentForm.SaveCurrentReadings()
        End If

    End Sub

End Class
