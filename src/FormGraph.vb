''' <summary>
''' A scrolling strip chart drawn directly on the form. It shows up to eight colored series, and
''' each series reads one row of a circular sample buffer. Callers store samples in graphPpts at
''' graphPtsIndex and call ShiftPoints to advance the ring, and the timer repaints while the graph
''' runs. StartGraph and StopGraph push StartTime forward by any paused time, so elapsed time
''' excludes pauses. That elapsed time drives both the sub-step scroll offset and the x-axis time
''' labels, and slots holding 99999 are treated as empty.
''' </summary>
Public Class FormGraph
    Public Property xAxisRangeInSeconds As Integer
        Get
            Return xRangeSeconds
        End Get
        Set(ByVal value As Integer)
            xRangeSeconds = value
            xStepSeconds = CInt(value / 6.0)
            If StartTime > #12:00:00 AM# Then
                ' Elapsed time is counted in x steps, for example 25 s elapsed with a 10 s step
                ' gives 2.5.
                dblTimeIntervals = (Now - StartTime).TotalSeconds / xStepSeconds
                AddTimeToLabels()
            End If
            AddTimeToLabels()
        End Set
    End Property
    ''' <summary>
    ''' Set by ShiftPoints; painting uses it to slide the newest sample left as time passes since
    ''' the last shift.
    ''' </summary>
    Dim lastShiftTime As DateTime = #12:00:00 AM#
    Dim xOffset As Integer = 0
    Dim xOffsetPts As Integer = 0
    Dim dblTimeIntervals As Double = 0   'number of timeticks that have passed since start
    Dim OriginalStartTime As DateTime = #12:00:00 AM#
    Dim StopTime As DateTime = #12:00:00 AM#
    Dim StartTime As DateTime = #12:00:00 AM#
    Dim isGraphRunning As Boolean = False
    Dim xRangeSeconds As Integer = 60
    Dim xStepSeconds As Integer = 10
    ''' <summary>
    ''' The ring index runs 0 to graphPtsArrayMax, which is 1301 slots and matches the array's
    ''' second bound.
    ''' </summary>
    Public graphPtsArrayMax As Integer = 1300 '1 MORE THAN DISPLAY PTS, Sample = 5 sec
    Public graphPtsIndex As Integer = 0
    Public graphPpts(GlobalVars.MaxPanels, 1301) As Double
    ''' <summary>
    ''' A value of -1 or less hides that color; painting skips it.
    ''' </summary>
    Public graphSeries(8) As Integer 'graphSeries(color_index) = points to sensor index
    Public colorKey(8) As Color
    Public yScaleMin As Double = -15.0
    Public yScaleMax As Double = +15.0
    Public PressureUnit As Integer = 1 'Default PSI

    Private Sub FormGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DoubleBuffered = True
        ClearValues()
    End Sub
    Public Function GetPauseTime() As TimeSpan
        If isGraphRunning Then
            ' While running, this is the total pause time accumulated by StartGraph; once stopped,
            ' it is only the length of the current pause.
            Return StartTime - OriginalStartTime
        Else
            Return DateTime.Now - StopTime
        End If
    End Function
    Public Function GraphStatus() As Integer
        'IF NOT STARTED YET THEN 0
        If isGraphRunning Then Return 1    'IF STARTED AND RUNNING THEN 1
        ' StartTime is zero only before the first start or after ClearGraph.
        If StartTime = #12:00:00 AM# Then Return 0
        Return 2 'IF STARTED AND STOPPED THEN 2
    End Function
    Private Sub ClearValues()
        'REINIT PTS TO 99999
        For j As Integer = 0 To GlobalVars.MaxPanels - 1
            For i As Integer = 0 To Me.graphPtsArrayMax
                ' 99999 is the empty marker, which Paint's -1000 test skips with the default
                ' scale.
                graphPpts(j, i) = 99999.0
            Next i
        Next j
    End Sub
    Public Sub StartGraph()
        If StopTime > #12:00:00 AM# Then
            ' Resuming moves StartTime forward by the pause. For example, a start at 10:00:00, a
            ' stop at 10:00:30 and a resume at 10:01:00 give StartTime 10:00:30, so 30 s is
            ' elapsed.
            StartTime += Now - StopTime
        Else
            StartTime = Now
            OriginalStartTime = StartTime
        End If
        isGraphRunning = True
        TimerGraph.Enabled = True
        lastShiftTime = Now
    End Sub
    Public Sub StopGraph()
        isGraphRunning = False
        TimerGraph.Enabled = False
        StopTime = Now
    End Sub
    Public Sub ClearGraph()
        TimerGraph.Enabled = False
        StartTime = #12:00:00 AM#
        StopTime = #12:00:00 AM#
        ClearValues()
        Me.Refresh()
        ' isGraphRunning is left set, so a running graph restarts with a fresh StartTime of Now.
        If isGraphRunning Then
            StartGraph()
        End If
    End Sub
    Public Sub ShiftPoints()
        graphPtsIndex = graphPtsIndex + 1
        ' Wraps after graphPtsArrayMax, so the oldest slot is overwritten next.
        If graphPtsIndex > graphPtsArrayMax Then graphPtsIndex = 0
        lastShiftTime = Now
    End Sub
    Private Sub TimerGraph_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGraph.Tick
        Me.Refresh()
    End Sub
    Private Sub FormGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim PressureT As Double = 1.0
        Dim numXticks = 6
        Dim numYticks = 10
        Dim graphWidth As Integer = Me.Width
        Dim graphHeight As Integer = PnlXlabels.Top
        Dim xScale As Double = graphWidth / xRangeSeconds
        Dim xPixelsPerTick As Integer = CInt(graphWidth / numXticks)
        Dim yPixelsPerTick As Integer = CInt(graphHeight / numYticks)

        ' via this graph total time on screen is 2 times xAxisRange (time axis), 
        Dim xPixelsPerSecond As Double = graphWidth / (xRangeSeconds * 2)

        If isGraphRunning Then
            ' How many xUnits has the graph shifted from the last graph point
            dblTimeIntervals = (Now - StartTime).TotalSeconds / xStepSeconds
            ' The fractional part of the step count, in pixels. For example, 2.5 intervals with a
            ' 10 s step, width 600 and range 60 give xScale 10, so the offset is 0.5*10*10 = 50
            ' px.
            Dim newXOffset As Integer = CInt((dblTimeIntervals - Int(dblTimeIntervals)) * xStepSeconds * xScale)
            ' A smaller offset than last paint means a new step began, so the labels advance.
            If newXOffset < xOffset Then AddTimeToLabels()
            xOffset = newXOffset 'graph point "center" reset to 0 for new interval
            xOffsetPts = CInt(xScale * (Now - lastShiftTime).TotalSeconds)
        End If
        Dim xStartPoint As Integer = CInt(xPixelsPerSecond - xOffset) ' ReSet starting point of graph, shift Left
        ' DRAW VERTICAL GRID LINES
        For X As Integer = xStartPoint To (graphWidth + xPixelsPerTick + xStartPoint) Step xPixelsPerTick
            e.Graphics.DrawLine(Pens.Black, X, 0, X, graphHeight)
        Next X
        ' DRAW HORZ GRID LINES
        For Y As Integer = 0 To graphHeight Step yPixelsPerTick
            e.Graphics.DrawLine(Pens.Black, 0, Y, graphWidth, Y)
        Next Y
        'GRAPH PPTS finally here we graph the points, connecting them with lines
        Dim yScale As Double = (yScaleMax - yScaleMin) / PnlXlabels.Top
        ' This stops drawing when yScaleMax is not above yScaleMin, before any division by yScale.
        If yScale <= 0 Then Exit Sub
        ' The label panel slides left by the same offset as the grid lines.
        PnlXlabels.Left = 0 - xOffset

        Dim iSrc, iPreviousY As Integer
        'select pressure units here 
        If PressureUnit = 2 Then
            PressureT = 0.068947573
        End If
        If PressureUnit = 3 Then
            PressureT = 6.8947573
        End If
        If PressureUnit = 4 Then
            PressureT = 6.8947573
        End If
        If PressureUnit = 5 Then
            PressureT = 68.947573
        End If
        If PressureUnit = 6 Then
            PressureT = 0.070306958
        End If
        If PressureUnit = 7 Then
            PressureT = 51.714933
        End If
        If PressureUnit = 8 Then
            PressureT = 2.0362544
        End If
        If PressureUnit = 9 Then
            PressureT = 70.308892
        End If

        For iColorIdx As Integer = 0 To 7
            iSrc = graphSeries(iColorIdx)
            If iSrc > -1 Then
                Dim iPrevSrc As Integer
                ' The newest sample starts one sample width past the right edge, minus the drift
                ' since the last shift. Each older sample sits xPixelsPerSecond further left, and
                ' the loop stops once X passes -xPixelsPerSecond. With width 600 and range 60 that
                ' is 5 px per sample.
                Dim X As Double = graphWidth + xPixelsPerSecond - xOffsetPts
                Dim myPen As New Pen(colorKey(iColorIdx), 2.0F)
                iPrevSrc = graphPtsIndex
                Dim Y As Integer = CInt((yScaleMax - (graphPpts(iSrc, iPrevSrc) * PressureT)) / yScale)      'PRESSURE
                Do Until X <= -xPixelsPerSecond
                    iPrevSrc = iPrevSrc - 1
                    ' Stepping back from slot 0 wraps to graphPtsArrayMax.
                    If iPrevSrc < 0 Then iPrevSrc = iPrevSrc + Me.graphPtsArrayMax + 1 '1 MORE THAN DISPLAY PTS, Sample = 5 sec
                    iPreviousY = Y
                    Y = CInt((yScaleMax - (graphPpts(iSrc, iPrevSrc) * PressureT)) / yScale)      'PRESSURE
                    Dim iX As Integer = CInt(X)
                    Dim iXPrev As Integer = CInt(X - xPixelsPerSecond)
                    ' A segment is drawn only when both ends are real samples; empty slots map far
                    ' above the top edge.
                    If iPreviousY > -1000 And Y > -1000 Then
                        e.Graphics.DrawLine(myPen, iX, iPreviousY, iXPrev, Y)
                    End If
                    X = X - xPixelsPerSecond
                Loop
                myPen.Dispose()
            End If
        Next
    End Sub
    Private Sub FormGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Six label steps span the form width. LblX7 is centered on the right edge and LblX8 sits
        ' one step beyond it, showing as the 1.5-width panel slides left.
        Dim step_width As Double = Me.Width / 6.0
        PnlXlabels.Width = CInt(Me.Width * 1.5)
        LblX7.Left = CInt(Me.Width - (LblX7.Width / 2.0))
        LblX8.Left = CInt(LblX7.Left + step_width)
        LblX6.Left = CInt(LblX7.Left - step_width)
        LblX5.Left = CInt(LblX6.Left - step_width)
        LblX4.Left = CInt(LblX5.Left - step_width)
        LblX3.Left = CInt(LblX4.Left - step_width)
        LblX2.Left = CInt(LblX3.Left - step_width)
        Me.Refresh()
    End Sub
    Private Sub AddTimeToLabels()
        Try
            ' LblX8 shows the end of the current step and each label to its left is one step
            ' earlier. For example, 2.5 intervals with a 10 s step give 30, 20, 10, 0 sec, and
            ' negative times become empty text.
            Dim ts8 As TimeSpan = TimeSpan.FromSeconds(Int(dblTimeIntervals) * xStepSeconds + xStepSeconds)
            Dim tsoffset As TimeSpan = TimeSpan.FromSeconds(xStepSeconds)
            LblX8.Text = TimeToString(ts8)
            Dim ts7 As TimeSpan = ts8.Subtract(tsoffset)
            LblX7.Text = TimeToString(ts7)
            Dim ts6 As TimeSpan = ts7.Subtract(tsoffset)
            LblX6.Text = TimeToString(ts6)
            Dim ts5 As TimeSpan = ts6.Subtract(tsoffset)
            LblX5.Text = TimeToString(ts5)
            Dim ts4 As TimeSpan = ts5.Subtract(tsoffset)
            LblX4.Text = TimeToString(ts4)
            Dim ts3 As TimeSpan = ts4.Subtract(tsoffset)
            LblX3.Text = TimeToString(ts3)
            Dim ts2 As TimeSpan = ts3.Subtract(tsoffset)
            LblX2.Text = TimeToString(ts2)
        Catch
        End Try
    End Sub
    Private Function TimeToString(ByVal ts As TimeSpan) As String
        ' Hours come from TotalHours, so days fold into hours. A negative span gives an empty
        ' string.
        Dim hrs As Integer = CInt(Int(ts.TotalHours))
        Dim min As Integer = ts.Minutes
        Dim sec As Integer = ts.Seconds
        Dim shr As String = ""
        ' For example, 45 s gives "45 sec", 90 s gives "1:30", 3600 s gives "1:00:00" and 3725 s
        ' gives "1:02:05".
        If hrs >= 0 And min >= 0 And sec >= 0 Then
            If hrs > 0 Then
                shr = hrs.ToString & ":"
            End If
            If hrs > 0 And min = 0 Then
                shr = shr & "00:"
            ElseIf hrs > 0 Then
                shr = shr & min.ToString("00") & ":"
            ElseIf min > 0 Then
                shr = min.ToString & ":"
            End If
            If shr.Length > 0 Then
                shr = shr & sec.ToString("00")
            Else
                shr = sec.ToString & " sec"
            End If
        End If
        Return shr
    End Function
End Class
