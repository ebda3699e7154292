' Runs a Guelph reservoir-level reading campaign against one transducer. A one-shot startup timer
' restores the saved settings and dropdowns. A monitor timer then polls the pressure on each tick,
' and while a campaign runs it decides when to log a reading, appends it to the campaign, the grid
' and the chart, and re-evaluates steady state. Steady state is found by sliding a window of
' SSNumIntervals valid readings forward from BeginCheckRow and testing the squared correlation of
' level against elapsed time; the first window that passes supplies the flow rate from the
' regression slope. CampaignState controls starting and stopping, zooming, closing and
' recalculation, and Save or Discard returns it to 0 before tmrClose closes the form.
Imports System.Math

Public Class FormGuelphCampaign

#Region "   --- Declarations """

    ''' <summary>
    ''' Column indexes of dgvReadings. Only FLD_RSQUARED is referenced by name; AddReadingToDGV
    ''' addresses columns 0 to 6 by literal numbers that follow the same order.
    ''' </summary>
    Private Const FLD_READTIME As Integer = 0
    Private Const FLD_ELPSDSEC As Integer = 1
    Private Const FLD_WATERLVL As Integer = 2
    Private Const FLD_INTRVLVL As Integer = 3
    Private Const FLD_RATEFALL As Integer = 4
    Private Const FLD_FLOWRATE As Integer = 5
    Private Const FLD_RSQUARED As Integer = 6            ' End Const "
    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads trans.Name. The form also writes
    ''' GuelphFormStatus, Mode and the PR16 result values back to it.
    ''' </summary>
    Public trans As Transducer                           ' Transducer associated with this form "
    Public panelIndex As Integer                         ' MiniPanel index (from Form1) associated with this "

#End Region

#Region "   --- Private Declarations """

    Private CurrentLocation As clsLocation
    Private CurrentSite As clsBorehole                   ' Current site properties "
    Private CurrentCampaign As clsCampaignSingle         ' Current Guelph reading campaign "
    ''' <summary>
    ''' Stays -1 until a stopped campaign is added to the site; Discard removes it from the site
    ''' only when the index is 0 or more.
    ''' </summary>
    Private CurrentCampaignIdx As Integer = -1           ' Index value for current campaign "
    ''' <summary>
    ''' Feeds the interval of the next reading, the timeout test in IsTimeForReading and the
    ''' elapsed-time label.
    ''' </summary>
    Private LastTime As DateTime                         ' Time of last reading, in which new pressure was recorded "
    ''' <summary>
    ''' Starts at 1, so row 0, which has no interval values, never starts a window. Clicking a grid
    ''' row moves the start of the search to that row.
    ''' </summary>
    Private BeginCheckRow As Integer = 1                 ' Row in which to start checking for Steady State "
    ''' <summary>
    ''' Holds the negated transducer pressure, so a rising pressure reads as a falling level.
    ''' </summary>
    Private CurrentLevel As Double                       ' Reservoir level from most recent level reading (cm) "
    ''' <summary>
    ''' Updated only by readings that are not timeouts, so a timeout reading does not reset the
    ''' point the next 1 cm fall is measured from.
    ''' </summary>
    Private LastLevel As Double                          ' Reservoir level from last level reading (cm) "

    Private IsFormStartup As Boolean = False
    Private IsSteadyState As Boolean = False
    ''' <summary>
    ''' Set on Start so that the first monitor tick logs a reading at once, without the fall and
    ''' time tests.
    ''' </summary>
    Private isFirstReading As Boolean = False
    ''' <summary>
    ''' Recomputed by IsTimeForReading on each tick and stored in the clsReading that AddReading
    ''' creates.
    ''' </summary>
    Private isTimeoutReading As Boolean = False
    Private SteadyStateFirstRow As Integer               ' Row in which Steady State condition is achieved (for audible alert) "
    Private SteadyStateLastRow As Integer                ' Row in which final Steady State point is reached (for row backcolor) "
    Private SSr2Percent As Integer = 95                  ' Percentage needed for steady state (user editable) "
    Private SSNumIntervals As Integer = 10               ' Number of readings needed to calculate R Squared (user editable) "
    Private CampaignState As Integer                     ' 0 = not running, 1 = in progress, 2 = complete and unsaved "

    Private ColorBtnStart As Color = Color.FromArgb(192, 255, 192) ' Start Button back color "
    Private ColorBtnStop As Color = Color.FromArgb(255, 192, 192) ' Stop Button back color "
    Private ColorSS As Color = Color.FromArgb(121, 255, 182) ' Steady State "
    Private ColorSteadyYes As Color = Color.FromArgb(172, 255, 211) ' Steady State Reached "
    Private ColorSteadyNo As Color = Color.FromArgb(154, 197, 254) ' Steady State NOT Reached "
    ''' <summary>
    ''' One flag per reading row, indexes 0 to 1000. CalculateR2 sets them, and
    ''' DisplaySteadyStateRows and RedrawChart read them to highlight the steady-state window.
    ''' </summary>
    Private SteadyStatePts(1000) As Boolean              ' Array defining steady state points "

    ''' <summary>
    ''' Zooming runs 0 to 1 on mouse down, to 2 on a large enough drag, and back to 0 on
    ''' double-click.
    ''' </summary>
    Private ZoomStatus As Integer = 0                    ' 0 = no zoom, 1 = mouse down, 2 = zoomed "
    Private ZoomStartX As Integer                        ' Left Coordinate of Mouse Rectangle "
    Private ZoomStartY As Integer                        ' Top Coordinate of Mouse Rectangle "

#End Region

#Region "   --- Event Procedures """

    ''' <summary>
    ''' Only sets the defaults and arms tmrStartup, so the saved settings are applied by its first
    ''' tick after Load returns. IsFormStartup makes the first monitor tick restore the saved site.
    ''' </summary>
    Private Sub FormGuelph_Load(sender As Object, e As EventArgs) Handles Me.Load

        Text = "Guelph Reading Campaign        Monitor: " & trans.Name
        cbUnitsLength.SelectedIndex = 2                            ' Default to cm "
        cbUnitsTime.SelectedIndex = 1                              ' Default to min "
        pnlFlowRate.BackColor = ColorSteadyNo
        btnStart.BackColor = ColorBtnStart
        IsFormStartup = True
        trans.GuelphFormStatus = 0

        tmrStartup.Enabled = True

    End Sub

    ''' <summary>
    ''' Persists the form's choices for the next session. HeadHeight is stored as 10 or 5 from the
    ''' radio buttons, and RCA goes through Val, so non-numeric text is saved as 0.
    ''' </summary>
    Private Sub FormGuelph_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GlobalVars.Settings.Location = cbLocation.Text
        GlobalVars.Settings.Site = cbBorehole.Text
        GlobalVars.Settings.HeadHeight = If(rb10cm.Checked, 10, 5)
        GlobalVars.Settings.RCA = Val(tbRCA.Text)
        GlobalVars.Settings.KfsUnit1 = cbUnitsLength.SelectedIndex
        GlobalVars.Settings.KfsUnit2 = cbUnitsTime.SelectedIndex
        GlobalVars.Settings.AlertReading = cbxAlertEveryReading.Checked
        GlobalVars.Settings.AlertSteady = cbxAlertSteadyState.Checked
        GlobalVars.Settings.SaveSettings()
    End Sub

    ''' <summary>
    ''' When a campaign is in progress and the user answers Yes, it is added to the site as it
    ''' stands, without going through StartStopTest. State 2 blocks closing until Save or Discard
    ''' sets CampaignState to 0. The monitor timer stops and trans.Mode resets only when closing
    ''' goes ahead.
    ''' </summary>
    Private Sub FormGuelph_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' CampaignState: 0 = not running, 1 = in progress, 2 = complete and unsaved "
        If CampaignState = 1 Then
            If MessageBox.Show("A Guelph reading campaign is running. " _
                               & "If you exit, the campaign will be stopped and saved as 'Unfinished'." & vbNewLine & vbNewLine _
                               & "Are you sure you want to exit?", "Guelph Reading Campaign Running", _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Warning, _
                                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If

            CurrentSite.AddCampaignSingle(CurrentCampaign)
        ElseIf CampaignState > 1 Then
            MessageBox.Show("Please choose to Save or Discard your completed campaign before closing this form.", "", MessageBoxButtons.OK)
            e.Cancel = True
            Exit Sub
        End If

        tmrMonitor.Enabled = False
        ' Greys the Guelph button on this transducer's panel in the main form.
        GlobalVars.tPanels(panelIndex).BtnGuelph.BackColor = Color.DarkGray
        trans.Mode = 0
    End Sub

    ''' <summary>
    ''' Opens the shared location dialog with a blank location and index -1. On OK the dropdown is
    ''' rebuilt with the new name selected, and that selection fires
    ''' cbLocation_SelectedIndexChanged.
    ''' </summary>
    Private Sub BtnAddLocation_Click(sender As Object, e As EventArgs) Handles BtnAddLocation.Click
        FormAddEditLocation.IsAddNew = True
        FormAddEditLocation.EditLocation = New clsLocation("", -1)

        If FormAddEditLocation.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GlobalVars.Settings.Location = FormAddEditLocation.EditLocation.Name
            SetLocationDropdown(GlobalVars.Settings.Location)
        End If
    End Sub

    ''' <summary>
    ''' The new borehole gets a directory path built from the current location's name. On OK the
    ''' site list is rebuilt with the new site selected.
    ''' </summary>
    Private Sub BtnAddSite_Click(sender As Object, e As EventArgs) Handles BtnAddBorehole.Click
        FormAddEditBorehole.IsAddNew = True
        FormAddEditBorehole.ParentLocation = CurrentLocation
        FormAddEditBorehole.EditBorehole = New clsBorehole("", -1, GlobalVars.LocationPath(CurrentLocation.Name))

        If FormAddEditBorehole.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GlobalVars.Settings.Site = FormAddEditBorehole.EditBorehole.Name
            SetSiteDropdown(GlobalVars.Settings.Site)
        End If
    End Sub

    Private Sub BtnEditLocation_Click(sender As Object, e As EventArgs) Handles BtnEditLocation.Click
        FormAddEditLocation.IsAddNew = False                       ' Not adding a new location, editing the current one "
        ' Passes the current location object itself; rebuilding the dropdown on OK picks up a
        ' renamed entry.
        FormAddEditLocation.EditLocation = CurrentLocation

        If FormAddEditLocation.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GlobalVars.Settings.Location = FormAddEditLocation.EditLocation.Name
            SetLocationDropdown(GlobalVars.Settings.Location)
        End If

    End Sub

    Private Sub BtnEditSite_Click(sender As Object, e As EventArgs) Handles BtnEditBorehole.Click
        FormAddEditBorehole.IsAddNew = False                       ' Not adding a new site, editing the current one "
        FormAddEditBorehole.ParentLocation = CurrentLocation
        ' Passes the current borehole object itself; on OK the site list is rebuilt and reselected
        ' by the dialog's name.
        FormAddEditBorehole.EditBorehole = CurrentSite

        If FormAddEditBorehole.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GlobalVars.Settings.Site = FormAddEditBorehole.EditBorehole.Name
            SetSiteDropdown(GlobalVars.Settings.Site)
        End If
    End Sub

    ''' <summary>
    ''' Sets CampaignState to 0 first, so that FormClosing, reached later through tmrClose, lets the
    ''' form close. Marks the campaign saved with its final notes and units, rewrites the file, then
    ''' shows the saving panel.
    ''' </summary>
    Private Sub BtnSaveCampaign_Click(sender As Object, e As EventArgs) Handles BtnSaveCampaign.Click
        CampaignState = 0
        BtnSaveCampaign.Enabled = False
        BtnSaveCampaign.BackColor = Color.Green

        CurrentCampaign.ReadIsSaved = True
        CurrentCampaign.ReadNotes = tbCampaignNotes.Text
        CurrentCampaign.KfsUnit1 = cbUnitsLength.SelectedIndex
        CurrentCampaign.KfsUnit2 = cbUnitsTime.SelectedIndex
        CurrentCampaign.BuildNewFile()

        DisplayClosingPanel(PnlSaving)
    End Sub

    ''' <summary>
    ''' Setting the state to 0 lets the form close. When the campaign was already added to the site
    ''' at stop, its file is rewritten with the latest notes before the site discards it by index.
    ''' </summary>
    Private Sub BtnDiscardCampaign_Click(sender As Object, e As EventArgs) Handles BtnDiscardCampaign.Click

        If MsgBox("Are you sure you want to end and discard this campaign?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "End and Discard Campaign") = MsgBoxResult.No Then Exit Sub
        CampaignState = 0                                             ' Set to NOT running - still completed "

        If CurrentCampaignIdx >= 0 Then                      ' Write over unsaved data with any most recent updates "
            CurrentCampaign.ReadNotes = tbCampaignNotes.Text
            CurrentCampaign.BuildNewFile()
            CurrentSite.DiscardCampaignSingle(CurrentCampaignIdx)
        End If

        DisplayClosingPanel(PnlDiscarding)
    End Sub

    ''' <summary>
    ''' One button both starts and stops. StartStopTest hides it in state 2, so only states 0 and 1
    ''' arrive here. Stopping early asks for confirmation, and starting must pass SettingsOKtoStart.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        If CampaignState = 1 Then                                     ' 0 = not running, 1 = in progress, 2 = complete and unsaved "
            If Not IsSteadyState Then
                If MessageBox.Show("Steady State has not been found yet. " _
                                   & "Are you sure you want to stop the current Guelph reading campaign now?", "Stop Guelph Reading Campaign", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            End If
        Else
            If Not SettingsOKtoStart() Then Exit Sub
        End If

        StartStopTest()
    End Sub

    ''' <summary>
    ''' Disables site editing until a site is picked, rebuilds the site list with nothing selected,
    ''' and allows Add Site only when the location has a non-empty name.
    ''' </summary>
    Private Sub cbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLocation.SelectedIndexChanged
        BtnEditBorehole.Enabled = False

        CurrentLocation = GlobalVars.Locations.GetLocationByName(cbLocation.Text)
        BtnEditLocation.Enabled = CurrentLocation IsNot Nothing
        SetSiteDropdown("")
        BtnAddBorehole.Enabled = CurrentLocation.Name.Length > 0
    End Sub

    ''' <summary>
    ''' A site with an empty name clears the radius and soil labels; otherwise its radius and soil
    ''' type category are shown.
    ''' </summary>
    Private Sub cbSite_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBorehole.SelectedIndexChanged
        CurrentSite = CurrentLocation.GetBoreholeByName(cbBorehole.Text)
        BtnEditBorehole.Enabled = CurrentSite IsNot Nothing

        If CurrentSite.Name.Length > 0 Then
            lblA.Text = CStr(CurrentSite.BHRadius)
            LblSoil.Text = GlobalVars.SoilTypeDescription(CurrentSite.SoilType)
            LblSoilType.Text = "Soil Type Category " & CStr(CurrentSite.SoilType)
        Else
            lblA.Text = ""
            LblSoil.Text = ""
            LblSoilType.Text = "Soil Type Category"
        End If
    End Sub

    ''' <summary>
    ''' Both unit dropdowns share this handler. It pushes the unit text to the transducer and
    ''' redisplays Kfs, which does nothing until steady state is reached.
    ''' </summary>
    Private Sub cbUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbUnitsLength.SelectedIndexChanged, cbUnitsTime.SelectedIndexChanged
        trans.PR16KsatUnit1 = cbUnitsLength.Text
        trans.PR16KsatUnit2 = cbUnitsTime.Text
        DisplayKfs()
    End Sub

    ''' <summary>
    ''' Cancels any zoom, hides the rubber-band labels and lets ScaleChart fit the chart back into
    ''' the panel.
    ''' </summary>
    Private Sub Chart1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Chart1.MouseDoubleClick, _
                                                                                       PnlChart.MouseDoubleClick
        ZoomStatus = 0
        LblZoom.Text = "Drag mouse over graph to zoom"
        LblTop.Visible = False
        LblBottom.Visible = False
        LblRight.Visible = False
        LblLeft.Visible = False
        ScaleChart()
    End Sub

    ''' <summary>
    ''' Zooming can start only after a campaign has begun and when no zoom is active. The four thin
    ''' labels are placed at the press point to form a rubber-band rectangle, which is later read
    ''' back by MouseUp and ScaleChart.
    ''' </summary>
    Private Sub Chart1_MouseDown(sender As Object, e As MouseEventArgs) Handles Chart1.MouseDown
        If CampaignState > 0 And ZoomStatus = 0 Then
            ZoomStatus = 1
            ZoomStartX = e.X
            ZoomStartY = e.Y

            LblLeft.Top = ZoomStartY
            LblRight.Top = ZoomStartY
            LblTop.Top = ZoomStartY

            LblLeft.Left = ZoomStartX
            LblTop.Left = ZoomStartX
            LblBottom.Left = ZoomStartX

            LblRight.Left = LblLeft.Left + 2
            LblBottom.Top = LblTop.Top + 2

            LblLeft.Height = 3
            LblRight.Height = 3
            LblTop.Width = 3
            LblBottom.Width = 3

            LblTop.Visible = True
            LblBottom.Visible = True
            LblRight.Visible = True
            LblLeft.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Min and Max normalise the rectangle so that dragging up or left still gives positive sizes.
    ''' Example: start (100,50) with the mouse at (60,80) gives left 60, top 50, right 100 and
    ''' bottom 80, so the width is 40 and the height 30.
    ''' </summary>
    Private Sub Chart1_MouseMove(sender As Object, e As MouseEventArgs) Handles Chart1.MouseMove
        If ZoomStatus = 1 Then
            Dim currentX As Integer = Min(ZoomStartX, e.X)
            Dim currentY As Integer = Min(ZoomStartY, e.Y)
            Dim currentRight As Integer = Max(ZoomStartX, e.X)
            Dim currentBottom As Integer = Max(ZoomStartY, e.Y)

            LblLeft.Top = currentY
            LblRight.Top = currentY
            LblTop.Top = currentY
            LblLeft.Left = currentX
            LblTop.Left = currentX
            LblBottom.Left = currentX
            LblRight.Left = currentRight
            LblBottom.Top = currentBottom

            LblLeft.Height = currentBottom - currentY
            LblRight.Height = currentBottom - currentY
            LblTop.Width = currentRight - currentX
            LblBottom.Width = currentRight - currentX
        End If
    End Sub

    ''' <summary>
    ''' The labels are hidden but keep their positions, which ScaleChart uses. A drag under 20
    ''' pixels in either direction counts as a click and cancels the zoom.
    ''' </summary>
    Private Sub Chart1_MouseUp(sender As Object, e As MouseEventArgs) Handles Chart1.MouseUp
        LblTop.Visible = False
        LblBottom.Visible = False
        LblRight.Visible = False
        LblLeft.Visible = False
        If ZoomStatus = 1 Then
            If LblRight.Left - LblLeft.Left < 20 Or LblBottom.Top - LblTop.Top < 20 Then
                ZoomStatus = 0
            Else
                ZoomStatus = 2
                LblZoom.Text = "Double-click on graph to unzoom"
                ScaleChart()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 0 is ignored. The clicked row becomes the first row that can start a window. CalculateR2
    ''' must run before RedrawChart, DisplaySteadyStateRows and CalculateResults, because they read
    ''' SteadyStatePts and IsSteadyState.
    ''' </summary>
    Private Sub dgvReadings_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvReadings.CellMouseClick
        If e.RowIndex < 1 Then Exit Sub
        BeginCheckRow = e.RowIndex
        CalculateR2()
        RedrawChart()
        DisplaySteadyStateRows()
        CurrentCampaign.CalculateResults(IsSteadyState)
        DisplayResults()
    End Sub

    ''' <summary>
    ''' Opens the campaign viewer in double-head mode, with empty names when no location or site is
    ''' selected and with the current unit indexes.
    ''' </summary>
    Private Sub DoubleHeadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DoubleHeadToolStripMenuItem.Click
        FormGuelphViewCampaigns.isCreateDoubleMode = True
        If Me.CurrentLocation Is Nothing Then
            FormGuelphViewCampaigns.LocationName = ""
        Else
            FormGuelphViewCampaigns.LocationName = Me.CurrentLocation.Name
        End If
        If Me.CurrentSite Is Nothing Then
            FormGuelphViewCampaigns.SiteName = ""
        Else
            FormGuelphViewCampaigns.SiteName = Me.CurrentSite.Name
        End If
        FormGuelphViewCampaigns.KfsUnit1 = cbUnitsLength.SelectedIndex
        FormGuelphViewCampaigns.KfsUnit2 = cbUnitsTime.SelectedIndex
        FormGuelphViewCampaigns.ShowDialog()
    End Sub

    ''' <summary>
    ''' After the locations are managed, both dropdowns are rebuilt with nothing selected.
    ''' </summary>
    Private Sub LocationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LocationsToolStripMenuItem.Click
        FormLocations.ShowDialog()
        SetLocationDropdown("")
        SetSiteDropdown("")
    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry means that typing replaces the value.
    ''' </summary>
    Private Sub tb_Enter(sender As Object, e As EventArgs) Handles tbRCA.Enter, tbSSr2Percent.Enter, tbSSNumIntervals.Enter
        Dim SelectedTB As TextBox = CType(sender, TextBox)
        SelectedTB.SelectAll()
    End Sub

    Private Sub tb_MouseClick(sender As Object, e As MouseEventArgs) Handles tbRCA.MouseClick, tbSSr2Percent.MouseClick, tbSSNumIntervals.MouseClick
        Dim SelectedTB As TextBox = CType(sender, TextBox)
        SelectedTB.SelectAll()
    End Sub

    ''' <summary>
    ''' Accepts only digits and backspace (character code 8).
    ''' </summary>
    Private Sub tb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbSSr2Percent.KeyPress, tbSSNumIntervals.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Asc(e.KeyChar) <> 8 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Like tb_KeyPress, but also accepts a decimal point; the text is later read with Val.
    ''' </summary>
    Private Sub tbRCA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbRCA.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Asc(e.KeyChar) <> 8 And e.KeyChar <> "." Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Val turns empty text into 0, so clearing the interval box gives 0, and CalculateR2 then only
    ''' blanks the R squared cells and finds no steady state. Once a campaign has started, or after
    ''' it is complete, each edit recomputes everything.
    ''' </summary>
    Private Sub tbSteadyState_TextChanged(sender As Object, e As EventArgs) Handles tbSSr2Percent.TextChanged, tbSSNumIntervals.TextChanged
        SSr2Percent = CInt(Val(tbSSr2Percent.Text))
        SSNumIntervals = CInt(Val(tbSSNumIntervals.Text))

        If CampaignState > 0 Then
            CalculateR2()
            RedrawChart()
            DisplaySteadyStateRows()
            CurrentCampaign.CalculateResults(IsSteadyState)
            DisplayResults()
        End If
    End Sub

    ''' <summary>
    ''' One-shot. Unit indexes are clamped to 0 to 3, so a saved 7 becomes 3 and -2 becomes 0. The
    ''' location is matched without regard to case, and the site is restored on the first monitor
    ''' tick.
    ''' </summary>
    Private Sub tmrStartup_Tick(sender As Object, e As EventArgs) Handles tmrStartup.Tick
        tmrStartup.Enabled = False

        If GlobalVars.Settings.HeadHeight = 10 Then
            rb10cm.Checked = True
        Else
            rb5cm.Checked = True
        End If
        tbRCA.Text = CStr(GlobalVars.Settings.RCA)
        cbUnitsLength.SelectedIndex = Max(Min(GlobalVars.Settings.KfsUnit1, 3), 0)
        cbUnitsTime.SelectedIndex = Max(Min(GlobalVars.Settings.KfsUnit2, 3), 0)
        cbxAlertEveryReading.Checked = GlobalVars.Settings.AlertReading
        cbxAlertSteadyState.Checked = GlobalVars.Settings.AlertSteady
        SetLocationDropdown(GlobalVars.Settings.Location.ToUpper)
        tmrMonitor.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is disabled while the tick runs and is re-enabled only at the end when the
    ''' transducer is connected. This keeps ticks from overlapping, and a status of 0 stops polling
    ''' and closes the form.
    ''' </summary>
    Private Sub tmrMonitor_Tick(sender As Object, e As EventArgs) Handles tmrMonitor.Tick
        tmrMonitor.Enabled = False

        If trans.status = 0 Then
            LostConnectionAbort()
        Else
            If IsFormStartup Then
                SetSiteDropdown(GlobalVars.Settings.Site.ToUpper)
                IsFormStartup = False
            End If

            GetCurrentPressure()

            If CampaignState = 1 Then

                TimeSinceLastReading()

                If IsTimeForReading() Then
                    AddReading()
                End If

            End If

            tmrMonitor.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fires once after Save or Discard has shown its closing panel, and closes the form.
    ''' </summary>
    Private Sub tmrClose_Tick(sender As Object, e As EventArgs) Handles tmrClose.Tick
        tmrClose.Enabled = False
        Me.Close()
    End Sub

#End Region

#Region "   --- Private Procedures """

    ''' <summary>
    ''' The reading is added to the campaign before the grid row because CalculateR2 reads both for
    ''' every reading. Results are calculated after R squared, and the campaign file is rebuilt on
    ''' each reading so the data is on disk while the campaign runs.
    ''' </summary>
    Private Sub AddReading()

        If cbxAlertEveryReading.Checked Then System.Media.SystemSounds.Beep.Play()
        ' Create New Reading and add to CurrentCampaign "
        Dim NewRead As clsReading = New clsReading(DateAndTime.Now, CurrentLevel, isTimeoutReading)
        AddReadingToCurrentCampaign(NewRead)

        ' Create New line in DGV for next reading and add reading "
        AddReadingToDGV(NewRead)


        CalculateR2()

        CurrentCampaign.CalculateResults(IsSteadyState)
        DisplayResults()
        CurrentCampaign.ReadNotes = tbCampaignNotes.Text
        CurrentCampaign.BuildNewFile()

        RedrawChart()

        DisplaySteadyStateRows()

        If IsSteadyState And cbxAlertSteadyState.Checked Then PlaySteadyStateWave()

    End Sub

    ''' <summary>
    ''' The interval runs from the previous reading's time. The fall is LastLevel minus
    ''' CurrentLevel; for example, a level going from -20 to -21.2 is a 1.2 cm fall.
    ''' </summary>
    Private Sub AddReadingToCurrentCampaign(NewRead As clsReading)

        NewRead.ReadIntervalTime = CLng((DateAndTime.Now - LastTime).TotalSeconds)
        NewRead.ReadIntervalLevelOfFall = LastLevel - CurrentLevel
        LastTime = DateAndTime.Now
        If Not isTimeoutReading Then LastLevel = CurrentLevel
        ' Shows the level at which the next 1 cm fall is due: a LastLevel of -21.2 gives -22.2,
        ' which the "##0" format shows as "-22 cm".
        lblNextReadingValue.Text = (LastLevel - 1).ToString("##0") & " cm"
        LblSinceLastValue.Text = ""

        CurrentCampaign.ReadingAdd(NewRead)
    End Sub

    Private Sub AddReadingToDGV(NewRead As clsReading)
        ' The row index is the grid count before the new row is added.
        Dim row As Integer = dgvReadings.Rows.Count
        ' PadRight pads to a total length, and "#,##0." is 6 characters, so a setting of 2 gives
        ' "#,##0.00" (two decimals), and 0 gives no decimals.
        Dim LevelFormat As String = "#,##0.".PadRight(GlobalVars.Settings.DecimalsLevel + 6, "0"c)
        Dim RateFormat As String = "#,##0.".PadRight(GlobalVars.Settings.DecimalsRate + 6, "0"c)

        dgvReadings.Rows.Add()

        ' Scrolls on only when the previous last row is the bottom visible row. Example: first
        ' displayed row 5 with 10 rows displayed and row equal to 15 scrolls to row 6.
        If dgvReadings.FirstDisplayedScrollingRowIndex + dgvReadings.DisplayedRowCount(False) = row Then
            dgvReadings.FirstDisplayedScrollingRowIndex += 1
        End If
        dgvReadings.Item(0, row).Value = NewRead.ReadTime.ToLongTimeString

        dgvReadings.Item(2, row).Value = NewRead.ReadLevel.ToString(LevelFormat)

        ' The first reading has no interval, so its fall, rate and flow cells stay blank. The flow
        ' column is the rate of fall times the reservoir area.
        If row > 0 Then
            dgvReadings.Item(1, row).Value = NewRead.ReadIntervalTime.ToString("#,##0")
            dgvReadings.Item(3, row).Value = NewRead.ReadIntervalLevelOfFall.ToString(LevelFormat)
            dgvReadings.Item(4, row).Value = NewRead.RateOfFall.ToString(RateFormat)
            dgvReadings.Item(5, row).Value = (NewRead.RateOfFall * CurrentCampaign.ReservoirArea).ToString("#,##0")

        Else
            dgvReadings.Item(3, 0).Value = ""
            dgvReadings.Item(4, 0).Value = ""
            dgvReadings.Item(5, 0).Value = ""
        End If

        ' The R squared column is refilled by CalculateR2 right after each reading is added.
        dgvReadings.Item(6, 0).Value = ""
    End Sub

    ''' <summary>
    ''' Requires at least one reading, since Reading(0) gives the start time, and a grid row for
    ''' each reading. SteadyFirstReading -999 means no steady state has been found, and every window
    ''' is re-evaluated from scratch on each call.
    ''' </summary>
    Private Sub CalculateR2()
        IsSteadyState = False
        SteadyStateFirstRow = -1
        SteadyStateLastRow = -1

        CurrentCampaign.SteadyR2Percent = SSr2Percent
        CurrentCampaign.SteadyNumberIntervals = SSNumIntervals
        CurrentCampaign.SteadySearchStart = BeginCheckRow
        CurrentCampaign.SteadyFirstReading = -999
        Dim CurrentRow As Integer
        Dim SearchUpTo As Integer
        Dim RowCounter As Integer
        Dim SelectedPoints As Integer
        Dim NumReadings As Integer = CurrentCampaign.ReadingCount()
        Dim Times(NumReadings) As Double
        Dim StartTime As DateTime = CurrentCampaign.Reading(0).ReadTime

        ' Calculate TimeIntervals for CurrentCampaign - Store all in Times Array
        ' Format all DGV R2 values as blank
        ' Reset all points to be NOT part of the steady state
        For RowCounter = 0 To NumReadings - 1
            ' Clears the previous marks and R squared cells and stores each reading's seconds
            ' since the first reading as x.
            SteadyStatePts(RowCounter) = False
            Times(RowCounter) = (CurrentCampaign.Reading(RowCounter).ReadTime - StartTime).TotalSeconds
            dgvReadings.Item(FLD_RSQUARED, RowCounter).Value = ""
        Next

        '  Make sure there are >= enough points to check for Steady State condition
        If SSNumIntervals < 8 Then Exit Sub

        '  Redefine SearchUpTo so that the latest SSNumIntervals that are VALID readings can be used
        SearchUpTo = NumReadings - 1
        ' Walks back from the last reading, counting valid ones, until SSNumIntervals are found.
        ' Example: 12 valid readings with 10 intervals ends with SearchUpTo at 2, so windows start
        ' at rows 1 and 2. Row 0 is never counted.
        SelectedPoints = 0
        Do Until SelectedPoints >= SSNumIntervals Or SearchUpTo <= 0
            If CurrentCampaign.Reading(SearchUpTo).ReadValid Then SelectedPoints += 1
            If SelectedPoints < SSNumIntervals Then SearchUpTo -= 1
        Loop
        If SelectedPoints < SSNumIntervals Then Exit Sub   ' Not enough valid points to evaluate Steady State condition "

        Dim x As Double
        Dim y As Double
        Dim sumY As Double
        Dim sumX As Double
        Dim sumXY As Double
        Dim sumXsquare As Double
        Dim sumYsquare As Double
        Dim numerator As Double
        Dim denominator As Double
        Dim correlation As Double
        Dim RSquared As Double
        Dim Sy_Calculated As Double

        '  Evaluate points in steps of 1 readings
        For CurrentRow = BeginCheckRow To SearchUpTo
            ' Windows start only on valid readings. Invalid rows inside a window are skipped, so
            ' the window then spans more rows than SSNumIntervals.
            If CurrentCampaign.Reading(CurrentRow).ReadValid Then
                sumX = 0 : sumY = 0 : sumXY = 0 : sumXsquare = 0 : sumYsquare = 0
                RowCounter = CurrentRow
                SelectedPoints = 0

                ' Always ends, because any start at or before SearchUpTo has at least
                ' SSNumIntervals valid readings after it.
                Do While SelectedPoints < SSNumIntervals
                    If CurrentCampaign.Reading(RowCounter).ReadValid Then
                        SelectedPoints += 1
                        x = Times(RowCounter)
                        y = CurrentCampaign.Reading(RowCounter).ReadLevel
                        sumX += x : sumY += y : sumXY += (x * y) : sumXsquare += (x * x) : sumYsquare += (y * y)
                    End If
                    RowCounter += 1
                Loop

                '  Correlation: R = (N*Sxy - (Sx*Sy))/Sqrt((N*SxSq - (Sx*Sx))*(N*SySq-(Sy*Sy)))
                '               N - Number of Points; Sxy - Sum of X*Y; Sx - Sum of X Values; Sy - Sum of Y Values 
                '               SxSq - Sum of X Values Squared; SySq - Sum of Y Values Squared
                numerator = SSNumIntervals * sumXY - (sumX * sumY)
                ' When every level in the window is equal, the numerator and the denominator are
                ' both 0, the correlation is NaN, and the steady-state test below is false.
                denominator = Sqrt((SSNumIntervals * sumXsquare - (sumX * sumX)) * (SSNumIntervals * sumYsquare - (sumY * sumY)))
                correlation = numerator / denominator
                RSquared = correlation * correlation
                ' R squared is stored as a percent on the window's first reading but displayed on
                ' its last row. For example, a window over rows 1 to 10 stores on Reading(1) and
                ' shows in grid row 10.
                CurrentCampaign.Reading(CurrentRow).Rsquared = RSquared * 100           ' CAMPAIGN: Add Rsquare "
                dgvReadings.Item(FLD_RSQUARED, RowCounter - 1).Value = (RSquared * 100).ToString("#0.0") & "%"

                '  Steady State sequence continues here if R-Square >= experiment setting
                If RSquared * 100 >= SSr2Percent Then
                    '  Mark all in between as being Steady State "
                    For RowCounter = 0 To SSNumIntervals - 1
                        ' Marks the SSNumIntervals consecutive rows from CurrentRow. Overlapping
                        ' passing windows add more marks, and the display routines highlight only
                        ' the first SSNumIntervals of them.
                        SteadyStatePts(CurrentRow + RowCounter) = True
                    Next


                    ' Save first Steady State reading information to check for Calculate Flow Rate "
                    If SteadyStateFirstRow < 0 Then
                        ' Only the first passing window sets the flow rate and the steady-state
                        ' rows; later passing windows only add marks.
                        SteadyStateFirstRow = CurrentRow
                        SteadyStateLastRow = CurrentRow + SSNumIntervals - 1
                        ' slope = -( n*Sum_xy - Sum_x*Sum_y ) / ( n*Sum_xx - Sum_x*Sum_x )
                        Sy_Calculated = -(SSNumIntervals * sumXY - (sumX * sumY)) / (SSNumIntervals * sumXsquare - (sumX * sumX))

                        ' The negated slope is a fall in cm per second. Example: a level falling
                        ' linearly by 9 cm over 540 s has a slope of -0.01667, giving 1.0 cm per
                        ' minute.
                        CurrentCampaign.SetFlowRate(Sy_Calculated * 60)            ' Convert from per second to per minute "
                        CurrentCampaign.KfsUnit1 = cbUnitsLength.SelectedIndex
                        CurrentCampaign.KfsUnit2 = cbUnitsTime.SelectedIndex
                        CurrentCampaign.SteadyFirstReading = CurrentRow
                        IsSteadyState = True
                    End If

                End If
            End If
        Next
        ' A flow rate of -1 is passed when no window reaches the threshold.
        If Not IsSteadyState Then CurrentCampaign.SetFlowRate(-1)
    End Sub

    ''' <summary>
    ''' Resets the buttons, labels, grid, chart and transducer results to their pre-start state,
    ''' sets Ksat to -999, and drops the campaign reference.
    ''' </summary>
    Private Sub ClearData()

        BtnSaveCampaign.Enabled = False
        BtnDiscardCampaign.Enabled = False

        btnStart.Text = "Start"
        btnStart.BackColor = ColorBtnStart
        LblPressure.ForeColor = Color.LightGray

        lblNextReadingValue.Text = ""
        LblSinceLastValue.Text = ""

        dgvReadings.Rows.Clear()
        Chart1.Series(0).Points.Clear()

        pnlFlowRate.BackColor = ColorSteadyNo
        lblFlowRate.Text = ""
        LblRateOfFall.Text = ""
        lblKfs.Text = ""
        trans.PR16Ksat = -999
        trans.PR16FlowRate = 0

        CurrentCampaign = Nothing
    End Sub

    ''' <summary>
    ''' Centres the panel on the form; for example, a form width of 800 and a panel width of 300
    ''' give Left 250. tmrClose then closes the form.
    ''' </summary>
    Private Sub DisplayClosingPanel(PnlClosing As Panel)
        PnlClosing.Left = CInt((Me.Width - PnlClosing.Width) / 2)
        PnlClosing.Top = CInt((Me.Height - PnlClosing.Height) / 2)
        PnlClosing.Visible = True

        tmrClose.Enabled = True
    End Sub

    ''' <summary>
    ''' Every grid row needs a matching campaign reading. Invalid rows and rows before BeginCheckRow
    ''' are grey, and only the first SSNumIntervals marked rows are tinted, which is the first
    ''' passing window.
    ''' </summary>
    Private Sub DisplaySteadyStateRows()
        Dim takenpoints As Integer = 0

        For r As Integer = 0 To dgvReadings.RowCount - 1
            If Not CurrentCampaign.Reading(r).ReadValid Then
                dgvReadings.Rows(r).DefaultCellStyle.BackColor = Color.LightGray
            ElseIf r < BeginCheckRow Then
                dgvReadings.Rows(r).DefaultCellStyle.BackColor = Color.LightGray
            ElseIf SteadyStatePts(r) Then
                If takenpoints < SSNumIntervals Then
                    takenpoints += 1
                    dgvReadings.Rows(r).DefaultCellStyle.BackColor = ColorSS
                Else
                    dgvReadings.Rows(r).DefaultCellStyle.BackColor = Color.White
                End If
            Else
                dgvReadings.Rows(r).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

    ''' <summary>
    ''' Temperature and flow rate are pushed to the transducer, and the flow label shows the
    ''' transducer's PR16AdjFlowRate read back from it. With DecimalsRate 3, RateFormat is
    ''' "#,##0.000".
    ''' </summary>
    Private Sub DisplayResults()

        If CurrentCampaign Is Nothing Then Exit Sub

        ' Write results to display if needed
        If IsSteadyState Then

            Dim RateFormat As String = "#,##0.".PadRight(GlobalVars.Settings.DecimalsRate + 6, "0"c)
            trans.PR16Temperature = CurrentSite.BHTemperature
            trans.PR16FlowRate = CurrentCampaign.SteadyFlowRate
            lblFlowRate.Text = trans.PR16AdjFlowRate.ToString(RateFormat) & " ml/min"
            LblRateOfFall.Text = CurrentCampaign.SteadyRateOfFall.ToString(RateFormat) & " cm/min"

            ' Calculate Kfs As Well
            pnlFlowRate.BackColor = ColorSteadyYes
            DisplayKfs()

        Else
            lblFlowRate.Text = ""
            LblRateOfFall.Text = ""
            lblKfs.Text = ""
            pnlFlowRate.BackColor = ColorSteadyNo
        End If
    End Sub

    ''' <summary>
    ''' Converts the campaign's Kfs using the selected length and time unit indexes. It does nothing
    ''' before steady state; DisplayResults clears the label in that case.
    ''' </summary>
    Private Sub DisplayKfs()

        If Not IsSteadyState Or CurrentCampaign Is Nothing Then Exit Sub
        lblKfs.Text = GlobalVars.FormatKsat(GlobalVars.ConvertKsat(CurrentCampaign.Kfs, cbUnitsLength.SelectedIndex, cbUnitsTime.SelectedIndex))
    End Sub

    ''' <summary>
    ''' The label shows the raw value, and the stored level is negated, so a pressure of 23.4
    ''' becomes a CurrentLevel of -23.4.
    ''' </summary>
    Private Sub GetCurrentPressure()
        CurrentLevel = CDbl(trans.StabilizedPressure(5, 11))                 ' Array positions for Pressure in raw data, values"
        LblPressure.Text = CStr(CurrentLevel)
        CurrentLevel = -CurrentLevel
    End Sub

    ''' <summary>
    ''' The first call after Start always logs a reading and clears the flag. Otherwise a reading
    ''' needs a fall of at least 1 cm and at least 3 s, or 300 s with less than 1 cm. Examples: a
    ''' 1.5 cm fall after 2 s gives false, after 4 s gives true, and 310 s with a 0.4 cm fall is a
    ''' timeout reading.
    ''' </summary>
    Private Function IsTimeForReading() As Boolean
        If isFirstReading Then
            isFirstReading = False
            Return True
        End If

        Dim SecondsSinceLast As Double = (DateAndTime.Now - LastTime).TotalSeconds
        Dim FallSinceLast As Double = LastLevel - CurrentLevel

        '  Timeout reading if the level has not fallen enough within 300 seconds "
        isTimeoutReading = SecondsSinceLast >= 300 And FallSinceLast < 1

        '  Test for meeting minimum pressure change and minimum time between readings"
        Return (FallSinceLast >= 1 And SecondsSinceLast >= 3) Or isTimeoutReading
    End Function

    ''' <summary>
    ''' Me.Close still runs FormClosing, so a running campaign still gets its exit prompt.
    ''' </summary>
    Private Sub LostConnectionAbort()
        MessageBox.Show("This Monitor Transducer is no longer connected. " _
                        & "Click OK to close this form.", "Monitor Not Found", MessageBoxButtons.OK)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the wave file from a relative path; any failure, such as a missing file, falls back to
    ''' the system Hand sound. AddReading calls this on every reading while steady state holds and
    ''' the alert is enabled.
    ''' </summary>
    Private Sub PlaySteadyStateWave()
        Try
            Dim player As System.Media.SoundPlayer = New System.Media.SoundPlayer("SteadyState.wav")
            player.Play()
        Catch ex As Exception
            System.Media.SystemSounds.Hand.Play()
        End Try
    End Sub

    ''' <summary>
    ''' When zoomed, the chart is enlarged by the ratio of the panel to the selected rectangle and
    ''' shifted so the rectangle fills the panel. Example: a 400×300 panel with a rectangle at
    ''' (100,60) sized 100×75 gives a chart of 1600×1200 at Left -400, Top -240.
    ''' </summary>
    Private Sub ScaleChart()
        If ZoomStatus = 2 Then
            Chart1.Height = CInt(PnlChart.Height / (LblBottom.Top - LblTop.Top) * PnlChart.Height)
            Chart1.Width = CInt(PnlChart.Width / (LblRight.Left - LblLeft.Left) * PnlChart.Width)
            Chart1.Top = CInt((-LblTop.Top) / PnlChart.Height * Chart1.Height)
            Chart1.Left = CInt((-LblLeft.Left) / PnlChart.Width * Chart1.Width)
        Else
            Chart1.Left = 0
            Chart1.Top = 0
            Chart1.Width = PnlChart.Width
            Chart1.Height = PnlChart.Height
        End If

    End Sub

    ''' <summary>
    ''' Plots only valid readings, with x as seconds since the first reading. rowcounter is the
    ''' point index, which differs from the row index once invalid readings are skipped. Errors on a
    ''' single point are ignored.
    ''' </summary>
    Private Sub RedrawChart()
        Dim takenpoints As Integer = 0

        ' Redraw Graph from scratch
        Chart1.Series(0).Points.Clear()
        Chart1.ChartAreas(0).AxisY.Title = "Reservoir Level in cm"

        Try
            Dim rowcounter As Integer = 0                            ' Counter for charted readings "
            Dim MinY As Double = Double.MaxValue
            Dim MaxY As Double = Double.MinValue
            Dim t As Long
            Dim y As Double

            For r As Integer = 0 To CurrentCampaign.ReadingCount - 1
                If CurrentCampaign.Reading(r).ReadValid Then
                    Try
                        t = CLng((CurrentCampaign.Reading(r).ReadTime - CurrentCampaign.Reading(0).ReadTime).TotalSeconds)
                        y = CurrentCampaign.Reading(r).ReadLevel
                        If y > MaxY Then MaxY = y
                        If y < MinY Then MinY = y

                        Chart1.Series(0).Points.AddXY(t, y)
                        If SteadyStatePts(r) And takenpoints < SSNumIntervals Then
                            takenpoints += 1
                            Chart1.Series(0).Points(rowcounter).Color = Color.LightGreen
                            Chart1.Series(0).Points(rowcounter).MarkerColor = Color.LightGreen
                        End If

                        rowcounter += 1
                    Catch
                    End Try
                End If
            Next

            ' Set X Axis scale
            Chart1.ChartAreas(0).AxisX.Minimum = 0
            ' Both X limits are set to 0 here, and only the branch for two or more points returns
            ' them to automatic (NaN).
            Chart1.ChartAreas(0).AxisX.Maximum = 0

            ' Set Y Axis scale
            If rowcounter < 1 Then
                ' Draw empty chart when there are no readings
                Chart1.ChartAreas(0).AxisY.Minimum = 0
                Chart1.ChartAreas(0).AxisY.Maximum = 100
                ' The placeholder point at -100 lies outside the 0 to 100 axis range.
                Chart1.Series(0).Points.AddXY(DateTime.Now.ToOADate(), -100)

            ElseIf rowcounter = 1 Then
                Try
                    ' With one point the axis runs from 0 to twice the value, so a level of -20
                    ' gives -40 to 0.
                    Chart1.ChartAreas(0).AxisY.Minimum = If(MaxY < 0, MaxY + MaxY, 0)
                    Chart1.ChartAreas(0).AxisY.Maximum = If(MaxY < 0, 0, MaxY + MaxY)
                Catch
                End Try

            Else
                ' Set Minimum and Maximum values for Y Values, to zoom to data between those values
                MinY = Math.Floor(If(MinY < 0, MinY * 1.1, MinY * 0.9))
                ' Pads the range by 10 percent away from the data and rounds outward; for example,
                ' -30 and -20 become -33 and -18. Only the minimum is applied below, and the
                ' maximum is left automatic.
                MaxY = Math.Ceiling(If(MaxY < 0, MaxY * 0.9, MaxY * 1.1))

                Chart1.ChartAreas(0).AxisX.Minimum = Double.NaN
                Chart1.ChartAreas(0).AxisX.Maximum = Double.NaN
                Chart1.ChartAreas(0).AxisY.Minimum = MinY
                Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
            End If

        Catch e As Exception
            ' Any charting error is shown in the form's title bar.
            Me.Text = e.Message
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from GlobalVars.Locations and selects the first name that matches
    ''' regardless of case. That selection fires cbLocation_SelectedIndexChanged, and an empty name
    ''' leaves nothing selected.
    ''' </summary>
    Private Sub SetLocationDropdown(InitialLocation As String)
        Dim n As Integer
        cbLocation.Items.Clear()
        For n = 0 To GlobalVars.Locations.LocationCount - 1
            cbLocation.Items.Add(GlobalVars.Locations(n).Name)
        Next

        If InitialLocation.Length > 0 Then
            For n = 0 To cbLocation.Items.Count - 1
                If cbLocation.Items(n).ToString.ToUpper = InitialLocation.ToUpper Then
                    cbLocation.SelectedIndex = n
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' With no current location the list is left empty. Otherwise the current location's boreholes
    ''' are listed and the match is made regardless of case.
    ''' </summary>
    Private Sub SetSiteDropdown(InitialSelection As String)
        Dim n As Integer
        cbBorehole.Items.Clear()
        If CurrentLocation Is Nothing Then Exit Sub

        For n = 0 To CurrentLocation.BoreholeCount - 1
            cbBorehole.Items.Add(CurrentLocation(n).Name)
        Next

        If InitialSelection.Length > 0 Then
            For n = 0 To cbBorehole.Items.Count - 1
                If cbBorehole.Items(n).ToString.ToUpper = InitialSelection.ToUpper Then
                    cbBorehole.SelectedIndex = n
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message, focuses its control and stops
    ''' the start. The interval count is checked through the SSNumIntervals field, which the
    ''' TextChanged handler keeps in step with the box.
    ''' </summary>
    Private Function SettingsOKtoStart() As Boolean

        If cbLocation.SelectedIndex < 0 Then
            MessageBox.Show("Please select a location.", "Location Not Selected", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            cbLocation.Focus()
            Return False
        End If

        If cbBorehole.SelectedIndex < 0 Then
            MessageBox.Show("Please select a site.", "Site Not Selected", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            cbBorehole.Focus()
            Return False
        End If

        If CurrentSite.BHRadius <= 0 Then
            MessageBox.Show("The selected site has an invalid borehole radius. Please select a different site or edit the current site.", _
                            "Invalid Borehole Radius", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cbBorehole.Focus()
            Return False
        End If

        If CurrentSite.SoilType < 1 Or CurrentSite.SoilType > 4 Then
            MessageBox.Show("The selected site does not have a selected soil type. Please select a different site or edit the current site.", _
                            "Invalid Soil Type", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cbBorehole.Focus()
            Return False
        End If

        If Val(tbRCA.Text) <= 0 Then
            MessageBox.Show("Please enter reservoir crossectional area.", "Crossectional Area Not Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbRCA.Focus()
            Return False
        End If

        If Val(tbSSr2Percent.Text) < 50 Then
            MessageBox.Show("Please enter a percent >= 50 and < 100 for the R" & ChrW(178) & " threshold.", _
                            "Invalid R" & ChrW(178) & " Percent", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbSSr2Percent.Focus()
            Return False
        End If

        If SSNumIntervals < 8 Then
            MessageBox.Show("Please enter a number >= 8 for Steady State consecutive readings.", _
                            "Invalid Consecutive Readings", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbSSNumIntervals.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Setup controls are locked both on start and on stop.
    ''' </summary>
    Private Sub StartStopTest()
        LocationsToolStripMenuItem.Enabled = False

        ' Lock all site and setup controls
        cbLocation.Enabled = False : cbBorehole.Enabled = False
        BtnAddLocation.Enabled = False : BtnEditLocation.Enabled = False
        BtnAddBorehole.Enabled = False : BtnEditBorehole.Enabled = False
        gbxHeadHeight.Enabled = False : gbxRCA.Enabled = False
        lblLocationLabel.Enabled = False : lblBoreholeLabel.Enabled = False
        LblBoreholeRadius.Enabled = False : lblA.Enabled = False
        lblBoreholeRadiusUnit.Enabled = False : LblSoil.Enabled = False
        LblSoilType.Enabled = False

        ' On stop the state becomes 2 and Start is replaced by Save and Discard. The campaign is
        ' added to the site, and its index is kept for Discard.
        If CampaignState = 1 Then
            CampaignState = 2                                         ' Unsaved "
            btnStart.Visible = False
            BtnSaveCampaign.Visible = True
            BtnDiscardCampaign.Visible = True
            CurrentCampaignIdx = CurrentSite.AddCampaignSingle(CurrentCampaign)
        Else
            ' On start the steady-state tracking is reset and a new campaign is built from the
            ' site and the form. BuildNewFile writes its file before any reading is taken.
            CampaignState = 1                                         ' Initiate Start of Reading "
            IsSteadyState = False
            isFirstReading = True
            BeginCheckRow = 1                                    ' Row in which to start checking for Steady State "
            SteadyStateFirstRow = -1
            SteadyStateLastRow = -1

            btnStart.Text = "Stop"
            btnStart.BackColor = ColorBtnStop
            LblPressure.ForeColor = Color.Black

            ' Make new Campaign
            CurrentCampaign = Nothing
            CurrentCampaign = New clsCampaignSingle(CurrentSite.BoreholeDirectory)
            CurrentCampaign.ReadDate = DateAndTime.Now.ToShortDateString
            CurrentCampaign.ReadTime = DateAndTime.Now.ToShortTimeString
            CurrentCampaign.ReadLocation = CurrentLocation.Name
            CurrentCampaign.ReadSite = CurrentSite.Name
            CurrentCampaign.BoreholeRadius = CurrentSite.BHRadius
            CurrentCampaign.WaterTemperature = CurrentSite.BHTemperature
            CurrentCampaign.SoilType = CurrentSite.SoilType
            CurrentCampaign.HeadHeight = If(rb5cm.Checked, 5, 10)
            CurrentCampaign.ReservoirArea = Val(tbRCA.Text)
            CurrentCampaign.KfsUnit1 = cbUnitsLength.SelectedIndex
            CurrentCampaign.KfsUnit2 = cbUnitsTime.SelectedIndex
            CurrentCampaign.MonitorName = trans.Name
            CurrentCampaign.MonitorSerialNum = trans.SerialNum
            CurrentCampaign.SteadyR2Percent = SSr2Percent
            CurrentCampaign.SteadyNumberIntervals = SSNumIntervals

            CurrentCampaign.BuildNewFile()
        End If

        ' The transducer mirrors the campaign state, and the next-reading and elapsed labels are
        ' visible only while a campaign runs.
        trans.GuelphFormStatus = CampaignState
        lblNextReading.Visible = CampaignState = 1
        lblNextReadingValue.Visible = CampaignState = 1
        LblSinceLast.Visible = CampaignState = 1
        LblSinceLastValue.Visible = CampaignState = 1

    End Sub

    ''' <summary>
    ''' Formats the time since the last reading as H:MM:SS, M:SS or SS. Examples: 3725 s gives
    ''' "1:02:05", 125 s gives "2:05" and 42 s gives "42".
    ''' </summary>
    Private Sub TimeSinceLastReading()
        If isFirstReading Then
            LblSinceLastValue.Text = ""
            Exit Sub
        End If

        Dim TotalSeconds As Double = (DateAndTime.Now - LastTime).TotalSeconds
        Dim Hours As Integer = 0
        Dim Minutes As Integer = 0
        Dim Seconds As Integer = 0

        ' Int truncates before CInt, so 59.7 s gives 59 rather than being rounded to 60.
        Hours = CInt(Int(TotalSeconds / 3600))
        TotalSeconds -= (Hours * 3600)
        Minutes = CInt(Int(TotalSeconds / 60))
        Seconds = CInt(Int(TotalSeconds - (Minutes * 60)))
        LblSinceLastValue.Text = ""

        If Hours > 0 Then LblSinceLastValue.Text = Hours.ToString() & ":"
        If Hours > 0 Or Minutes > 0 Then
            If Hours > 0 Then
                LblSinceLastValue.Text &= Minutes.ToString("00") & ":"
            Else
                LblSinceLastValue.Text &= Minutes.ToString("#0") & ":"
            End If
        End If

        LblSinceLastValue.Text &= Seconds.ToString("00")

    End Sub

#End Region

End Class
