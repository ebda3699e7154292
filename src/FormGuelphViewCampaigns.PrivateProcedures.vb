' Lists stored single-head and double-head campaigns in a grid, either for the location and site
' chosen in the dropdowns or for every location and site, and shows the selected campaign in
' right-hand panels. The location dropdown rebuilds the site list, the site drives LoadCampaigns,
' and each row's index column lets LoadSinglePanel fetch the campaign again from CurrentSite.
' CurrentLocation, CurrentSite, CampaignSingle5, CampaignSingle10, CampaignDouble and the two
' loaded flags are shared state that these routines set and read in turn. Once both singles are
' loaded, CalculateDoubleResults checks them and fills the double results. SetViewOrDouble resets
' the selection, layout and grid whenever the mode changes.
Partial Public Class FormGuelphViewCampaigns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while the form pairs a 5 cm and a 10 cm single into a new double; the layout, loading
    ''' and calculation routines branch on it.
    ''' </summary>
    Public isCreateDoubleMode As Boolean

    ''' <summary>
    ''' Checks that the loaded singles can form a double and shows its results, or a reason why not;
    ''' needs CampaignSingle5, CampaignSingle10 and CampaignDouble all set, which LoadSinglePanel
    ''' arranges before calling.
    ''' </summary>
    Private Sub CalculateDoubleResults()
        ' The label text doubles as the pass/fail flag: it stays empty only if no check fails, and
        ' the ElseIf chain keeps just the first failure.
        LblDoubleInvalid.Text = ""
        'Make sure the singles can be used together
        If CampaignSingle5.ReadLocation <> CampaignSingle10.ReadLocation Then
            LblDoubleInvalid.Text = "Both single head campaigns must be from the same location"
        ElseIf CampaignSingle5.ReadSite <> CampaignSingle10.ReadSite Then
            LblDoubleInvalid.Text = "Both single head campaigns must be from the same site"
        ElseIf CampaignSingle5.ReservoirArea <> CampaignSingle10.ReservoirArea Then
            LblDoubleInvalid.Text = "Both Single Head campaigns must have the same reservoir cross-sectional area"
        ElseIf CampaignSingle5.SteadyFlowRate <= 0 Or CampaignSingle5.Kfs <= 0 Then
            LblDoubleInvalid.Text = "The selected 5cm head height campaign did not complete and has no Kfs value"
        ElseIf CampaignSingle10.SteadyFlowRate <= 0 Or CampaignSingle10.Kfs <= 0 Then
            LblDoubleInvalid.Text = "The selected 10cm head height campaign did not complete and has no Kfs value"
        End If

        If LblDoubleInvalid.Text = "" Then
            LblDoubleInvalid.Visible = False
            ' Only when creating is the double rebuilt from the two singles and the chosen units;
            ' when viewing, the stored double's values are shown unchanged.
            If isCreateDoubleMode Then
                CampaignDouble.Single1 = CampaignSingle5
                CampaignDouble.Single2 = CampaignSingle10
                ' The new double is stamped with the current local date and time as short strings.
                CampaignDouble.ReadDate = Now.ToShortDateString()
                CampaignDouble.ReadTime = Now.ToShortTimeString
                CampaignDouble.KfsUnit1 = cbKfsUnit1.SelectedIndex
                CampaignDouble.KfsUnit2 = cbKfsUnit2.SelectedIndex
                CampaignDouble.CalculateDoubleAndAverage()
            End If
            LblPhimDouble.Text = CampaignDouble.PhiM.ToString("0.000")
            LblPhimAverage.Text = CampaignDouble.AvePhiM.ToString("0.000")
            ' The two combo indices are passed to ConvertKsat as the length and time units, so
            ' both Kfs results follow the user's unit choice.
            Dim lengthUnit As Integer = cbKfsUnit1.SelectedIndex, timeUnit As Integer = cbKfsUnit2.SelectedIndex
            LblKfsDouble.Text = FormatKsat(ConvertKsat(CampaignDouble.Kfs, lengthUnit, timeUnit))
            LblKfsAverage.Text = FormatKsat(ConvertKsat(CampaignDouble.AveKfs, lengthUnit, timeUnit))
            PnlResultsDouble.Visible = True
            PnlResultsAverage.Visible = True
            BtnSaveDouble.Enabled = True
        Else
            ' Hiding the results and disabling save keeps an invalid pair from being shown as a
            ' result or stored.
            LblDoubleInvalid.Visible = True
            PnlResultsDouble.Visible = False
            PnlResultsAverage.Visible = False
            BtnSaveDouble.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Resolves the location and site named in columns 0 and 1 of the given row; an empty grid
    ''' exits at once, and an unknown location leaves CurrentLocation as Nothing while CurrentSite
    ''' keeps its old value.
    ''' </summary>
    Private Sub GetSelectedLocationSite(ByVal CurrRowIdx As Integer)
        If dgvCampaigns.RowCount < 1 Then
            Exit Sub
        End If
        Dim loc As String, bh As String
        loc = CStr(dgvCampaigns.Item(0, CurrRowIdx).Value)
        bh = CStr(dgvCampaigns.Item(1, CurrRowIdx).Value)
        CurrentLocation = Locations.GetLocationByName(loc)
        If CurrentLocation Is Nothing Then
            Exit Sub
        End If
        If CurrentLocation.Name.Length > 0 Then
            CurrentSite = CurrentLocation.GetBoreholeByName(bh)
        End If
        If CurrentSite Is Nothing Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Resolves the location dropdown text; a known, non-empty name rebuilds the site dropdown,
    ''' otherwise the site list is left as it was.
    ''' </summary>
    Private Sub GetSelectedLocation()
        Dim loc As String = cbLocation.Text
        CurrentLocation = Locations.GetLocationByName(loc)
        If CurrentLocation Is Nothing Then
            Exit Sub
        End If
        If CurrentLocation.Name.Length > 0 Then
            LoadSiteDropdown()
        End If
    End Sub

    Private Sub GetSelectedSite()
        ' Clearing first means an unresolved location or site leaves an empty grid rather than
        ' another site's rows.
        dgvCampaigns.Rows.Clear()
        If CurrentLocation Is Nothing Then
            Exit Sub
        End If
        CurrentSite = CurrentLocation.GetBoreholeByName(cbBorehole.Text)
        If CurrentSite Is Nothing Then
            Exit Sub
        End If
        If CurrentSite.Name.Length > 0 Then
            LoadCampaigns()
        End If
    End Sub

    ''' <summary>
    ''' LoadCampaigns reads CurrentLocation and CurrentSite, so both are pointed at each site in
    ''' turn and end on the last one visited; rows are appended and the grid is not cleared here.
    ''' </summary>
    Private Sub LoadAllCampaigns()
        For i As Integer = 0 To Locations.LocationCount - 1
            CurrentLocation = Locations.Location(i)
            For j As Integer = 0 To CurrentLocation.BoreholeCount - 1
                CurrentSite = CurrentLocation.Borehole(j)
                LoadCampaigns()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Appends one row per listed campaign of CurrentSite; with no site it adds nothing.
    ''' </summary>
    Private Sub LoadCampaigns()
        If CurrentSite Is Nothing Then
            Exit Sub
        End If
        Dim SHCamp As clsCampaignSingle, DHCamp As clsCampaignDouble
        For i As Integer = 0 To CurrentSite.SHCampaignCount - 1
            SHCamp = CurrentSite.CampaignSingle(i)
            ' In view mode an unchecked filter box lets every single through and a checked one
            ' demands the flag; outside view mode both flags are always required. Example: view
            ' mode, steady box checked, saved box unchecked, so a steady unsaved single is listed
            ' and an unsteady one is not.
            If ((Not cbxFilterForSteadyState.Checked And isViewCampaignsMode) Or _
                    SHCamp.ReadIsSteadyState) And ((Not cbxFilterForSaved.Checked And isViewCampaignsMode) Or _
                        SHCamp.ReadIsSaved) Then
                ' Column 2 is the index within this site's single list and column 3 the head
                ' height. LoadSinglePanel reads both back.
                ' The row is filled before it is added: under Mono, Rows.Add(values) raises
                ' CurrentCellChanged before it sets the values.
                Dim row As New DataGridViewRow
                ' Cells in order: location, site, index in the singles list, head height, date,
                ' time, type label, head text and Kfs with a cm/min suffix.
                row.CreateCells(dgvCampaigns, CurrentLocation.Name, CurrentSite.Name, i, _
                        SHCamp.HeadHeight, SHCamp.ReadDate, SHCamp.ReadTime, "SINGLE HEAD", _
                        SHCamp.HeadHeight.ToString & " cm", FormatKsat(SHCamp.Kfs) & " cm/min")
                dgvCampaigns.Rows.Add(row)

            End If
        Next
        ' Doubles are listed only in view mode and without filters; column 2 then indexes the
        ' site's doubles list and column 3 holds 1, the value LoadSinglePanel and
        ' SetRightSideLayout treat as a double.
        If isViewCampaignsMode Then
            For i As Integer = 0 To CurrentSite.DHCampaignCount - 1
                DHCamp = CurrentSite.CampaignDouble(i)
                Dim row As New DataGridViewRow
                row.CreateCells(dgvCampaigns, CurrentLocation.Name, CurrentSite.Name, i, _
                        1, DHCamp.ReadDate, DHCamp.ReadTime, "DOUBLE HEAD", "", _
                        FormatKsat(DHCamp.Kfs) & " cm/min")
                dgvCampaigns.Rows.Add(row)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fills the right-hand panels from the current row; a SelectedCampaignType below 1 means
    ''' nothing is selected, and the row's column 2 index is read against the doubles list for 1 and
    ''' the singles list otherwise.
    ''' </summary>
    Private Sub LoadSinglePanel()
        If SelectedCampaignType < 1 Then Exit Sub
        Dim CurrCampIdx As Integer, rowIdx As Integer = dgvCampaigns.CurrentRow.Index
        CurrCampIdx = CInt(dgvCampaigns.Item(2, rowIdx).Value)
        If SelectedCampaignType > 1 Or isViewCampaignsMode Then 'Single Head Selected
            If isViewCampaignsMode And SelectedCampaignType = 1 Then
                CampaignDouble = CurrentSite.CampaignDouble(CurrCampIdx)
            End If
            Dim formatNum As String = "#,##0"

            ' In view mode this block always runs, so a single of either height goes into
            ' CampaignSingle5 and panel 1; for example a 10 cm single gets the heading "10cm Head
            ' Height" here. For a double, panel 1 shows its first single.
            If SelectedCampaignType = 5 Or isViewCampaignsMode Then '5cm -> Single 1 Campaign
                If SelectedCampaignType > 1 Then
                    CampaignSingle5 = CurrentSite.CampaignSingle(CurrCampIdx)
                Else
                    CampaignSingle5 = CampaignDouble.Single1
                End If
                If isViewCampaignsMode And SelectedCampaignType > 1 Then
                    LblCampaign1Heading.Text = CStr(SelectedCampaignType) & "cm Head Height"
                Else
                    LblCampaign1Heading.Text = "5 cm Campaign for Double Head"
                End If
                LblRead1Date.Text = CampaignSingle5.ReadDate
                LblRead1Time.Text = CampaignSingle5.ReadTime
                LblRead1Location.Text = CampaignSingle5.ReadLocation
                LblRead1Borehole.Text = CampaignSingle5.ReadSite
                LblRead1Radius.Text = CStr(CampaignSingle5.BoreholeRadius)
                LblRead1RCA.Text = CStr(CampaignSingle5.ReservoirArea)
                LblRead1SoilType.Text = CStr(CampaignSingle5.SoilType)
                LblRead1FlowRate.Text = CampaignSingle5.SteadyFlowRate.ToString(formatNum) & " ml/min"
                LblRead1RateFall.Text = CampaignSingle5.SteadyRateOfFall.ToString(formatNum) & " cm/min"
                tbReadingNotes.Text = CampaignSingle5.ReadNotes
                LoadReadings(CampaignSingle5, dgvCampaign1)
                isSingle1Loaded = True
            End If

            ' Panel 2 is filled only by a 10 cm pick in create mode or by a double in view mode.
            If SelectedCampaignType = 10 Or (SelectedCampaignType = 1 And isViewCampaignsMode) Then '10cm -> Single 2 Campaign
                If SelectedCampaignType = 10 Then
                    CampaignSingle10 = CurrentSite.CampaignSingle(CurrCampIdx)
                Else
                    CampaignSingle10 = CampaignDouble.Single2
                End If
                LblCampaign2Heading.Text = "10 cm Campaign for Double Head"
                LblRead2Date.Text = CampaignSingle10.ReadDate
                LblRead2Time.Text = CampaignSingle10.ReadTime
                LblRead2Location.Text = CampaignSingle10.ReadLocation
                LblRead2Borehole.Text = CampaignSingle10.ReadSite
                LblRead2Radius.Text = CStr(CampaignSingle10.BoreholeRadius)
                LblRead2RCA.Text = CStr(CampaignSingle10.ReservoirArea)
                LblRead2SoilType.Text = CStr(CampaignSingle10.SoilType)
                LblRead2FlowRate.Text = CampaignSingle10.SteadyFlowRate.ToString(formatNum) & " ml/min"
                LblRead2RateFall.Text = CampaignSingle10.SteadyRateOfFall.ToString(formatNum) & " cm/min"
                LoadReadings(CampaignSingle10, dgvCampaign2)
                isSingle2Loaded = True
            End If
            AdjustKfsUnits()
        End If
        'Singles if two set up
        If (isCreateDoubleMode Or SelectedCampaignType = 1) And isSingle1Loaded And isSingle2Loaded Then
            If CampaignDouble Is Nothing Then
                ' Created only when missing, in the current site's borehole directory; in view
                ' mode a double row already set it above.
                CampaignDouble = New clsCampaignDouble(CurrentSite.BoreholeDirectory)
            End If
            CalculateDoubleResults()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one row per reading, so row i matches reading i; row 0 holds only the
    ''' start time and level, later rows add the interval values.
    ''' </summary>
    Private Sub LoadReadings(ByVal FromCampaign As clsCampaignSingle, ByVal ToGrid As DataGridView)
        ToGrid.Rows.Clear()
        If FromCampaign.ReadingCount() > 0 Then
            Dim LevelFormat As String, RateFormat As String, startTime As DateTime, startLevel As Double
            startTime = FromCampaign.Reading(0).ReadTime
            startLevel = FromCampaign.Reading(0).ReadLevel
            ToGrid.Rows.Add()
            ToGrid.Item(0, 0).Value = startTime.TimeOfDay
            ' The first level is stored as a raw Double, while later levels are formatted strings.
            ToGrid.Item(2, 0).Value = startLevel

            LevelFormat = "#,##0"
            ' "#,##0" rounds to whole numbers with thousands separators, e.g. 1234.6 becomes
            ' "1,235".
            RateFormat = "#,##0"
            For i As Integer = 1 To FromCampaign.ReadingCount - 1
                Dim r As clsReading
                r = FromCampaign.Reading(i)
                'intervals
                ToGrid.Rows.Add()
                ToGrid.Item(0, i).Value = r.ReadTime.TimeOfDay
                ToGrid.Item(1, i).Value = r.ReadIntervalTime
                ToGrid.Item(2, i).Value = r.ReadLevel.ToString(LevelFormat)
                ToGrid.Item(3, i).Value = r.ReadIntervalLevelOfFall.ToString(LevelFormat)
                ToGrid.Item(4, i).Value = r.RateOfFall.ToString(RateFormat)
                ' Flow is rate of fall times reservoir area, e.g. 2 cm/min over 35 cm² gives 70
                ' cm³/min, which is 70 ml/min.
                ToGrid.Item(5, i).Value = (r.RateOfFall * FromCampaign.ReservoirArea).ToString(RateFormat)
                ToGrid.Item(6, i).Value = r.Rsquared.ToString("#0.0") & "%"
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills the location list, then selects the first case-insensitive match for a pending
    ''' LocationName and clears that name so it is applied only once.
    ''' </summary>
    Private Sub LoadLocationDropdown()
        cbLocation.Items.Clear()
        For i As Integer = 0 To Locations.LocationCount - 1
            cbLocation.Items.Add(Locations.Location(i).Name)
        Next
        If LocationName.Length > 0 Then
            LocationName = LocationName.ToUpper()
            For i As Integer = 0 To cbLocation.Items.Count - 1
                If cbLocation.Items.Item(i).ToString.ToUpper = LocationName Then
                    cbLocation.SelectedIndex = i
                    Exit For
                End If
            Next
            LocationName = ""
        End If
    End Sub


    ''' <summary>
    ''' Same as for locations, but it falls back to the first site when no name matched, so a site
    ''' is selected whenever the list is not empty.
    ''' </summary>
    Private Sub LoadSiteDropdown()
        cbBorehole.Items.Clear()
        For i As Integer = 0 To CurrentLocation.BoreholeCount - 1
            cbBorehole.Items.Add(CurrentLocation.Borehole(i).Name)
        Next
        If SiteName.Length > 0 Then
            SiteName = SiteName.ToUpper()
            For i As Integer = 0 To cbBorehole.Items.Count - 1
                If cbBorehole.Items.Item(i).ToString.ToUpper = SiteName Then
                    cbBorehole.SelectedIndex = i
                    Exit For
                End If
            Next
            SiteName = ""
        End If
        If cbBorehole.Items.Count > 0 And cbBorehole.SelectedIndex < 0 Then
            cbBorehole.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Switches between all campaigns and one location and site; the location and site columns are
    ''' shown only in the all view, since in the filtered view every row shares them.
    ''' </summary>
    Private Sub SetAllOrFilteredCampaigns()
        BtnFilterCampaigns.Text = If(isAllCampaigns, "Filter by Location/Site", "View Campaigns from All Locations and Sites")
        cbLocation.Enabled = Not isAllCampaigns
        cbBorehole.Enabled = Not isAllCampaigns
        LblLocationLabel.Enabled = Not isAllCampaigns
        LblBoreholeLabel.Enabled = Not isAllCampaigns
        dgvCampaigns.Columns(0).Visible = isAllCampaigns
        dgvCampaigns.Columns(1).Visible = isAllCampaigns
        If isAllCampaigns Then
            LoadAllCampaigns()
        Else
            ' The filtered path re-resolves both dropdowns, and GetSelectedSite clears and reloads
            ' the grid.
            GetSelectedLocation()
            GetSelectedSite()
        End If

    End Sub

    ''' <summary>
    ''' Sizes and shows the right-hand panels; panel 1 stretches to 6 pixels above panel 2 when both
    ''' show, or above the notes box for a single.
    ''' </summary>
    Private Sub SetRightSideLayout()
        If isCreateDoubleMode Then
            PnlCampaign1.Height = PnlCampaign2.Top - PnlCampaign1.Top - 6
            PnlCampaign1.Visible = True
            PnlCampaign2.Visible = True
            PnlDoubleResults.Visible = True
            gbxCampaignNotes.Visible = False
            BtnSaveDouble.Visible = True
            LblCampaign1Heading.Text = "5 cm Campaign for Double Head"
        Else
            If SelectedCampaignType = 0 Then
                PnlCampaign1.Visible = False
                PnlCampaign2.Visible = False
                PnlDoubleResults.Visible = False
                gbxCampaignNotes.Visible = False
            ElseIf SelectedCampaignType = 1 Then
                PnlCampaign1.Height = PnlCampaign2.Top - PnlCampaign1.Top - 6
                PnlCampaign1.Visible = True
                PnlCampaign2.Visible = True
                PnlDoubleResults.Visible = True
                gbxCampaignNotes.Visible = False
                BtnSaveDouble.Visible = False
                LblCampaign1Heading.Text = "5 cm Campaign for Double Head"
            ElseIf SelectedCampaignType > 1 Then
                PnlCampaign1.Visible = True
                PnlCampaign2.Visible = False
                PnlDoubleResults.Visible = False
                gbxCampaignNotes.Visible = True
                PnlCampaign1.Height = gbxCampaignNotes.Top - PnlCampaign1.Top - 6
                ' Any single type other than 5 gets the "10" heading.
                LblCampaign1Heading.Text = If(SelectedCampaignType = 5, "5", "10") & " cm Campaign"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the current mode to the title, buttons and filters, then reloads the grid because
    ''' LoadCampaigns filters by mode.
    ''' </summary>
    Private Sub SetViewOrDouble()
        Me.Text = If(isCreateDoubleMode, "Guelph - Create Double Head Calculation", "Guelph - View Stored Campaigns")
        If isCreateDoubleMode Then
            BtnDoubleHead.BackColor = System.Drawing.Color.LightGreen
            BtnViewCampaigns.BackColor = System.Drawing.Color.Transparent
        Else
            BtnDoubleHead.BackColor = System.Drawing.Color.Transparent
            BtnViewCampaigns.BackColor = System.Drawing.Color.LightGreen
        End If
        BtnSelectCampaign.Visible = isCreateDoubleMode
        BtnDiscardCampaign.Visible = isViewCampaignsMode
        BtnFilterCampaigns.Visible = isViewCampaignsMode
        cbxFilterForSteadyState.Visible = isViewCampaignsMode
        cbxFilterForSaved.Visible = isViewCampaignsMode
        ' Resetting the selection before the layout call hides the right-hand panels.
        SelectedCampaignType = 0
        dgvCampaigns.Rows.Clear()
        SetRightSideLayout()
        If isAllCampaigns Then
            LoadAllCampaigns()
        Else
            LoadCampaigns()
        End If
        ' Dropping the double makes LoadSinglePanel create a new one for the next pair.
        CampaignDouble = Nothing
        ClearDoubleResults()
    End Sub

End Class
