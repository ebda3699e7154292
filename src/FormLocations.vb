''' <summary>
''' KEEPS THE LOCATION AND BOREHOLE ON SHOW IN CurrentLocation AND CurrentSite. CHOOSING A LOCATION
''' RELOADS ITS BOREHOLES, WHICH IN TURN SELECTS AND SHOWS THE FIRST BOREHOLE.
''' </summary>
Public Class FormLocations

    ''' <summary>Points to the location currently being displayed</summary>
    Private CurrentLocation As clsLocation

    ''' <summary>Points to the borehole currently being displayed</summary>
    Private CurrentSite As clsBorehole

    ''' <summary>
    ''' THE SOIL TYPE TEXT FROM SoilTypeDescription REPLACES THE DESIGNER TEXT. INDEXES 1 TO 4 MATCH
    ''' LblSoil1 TO LblSoil4 AND THE VALUES DisplaySoilType HIGHLIGHTS.
    ''' </summary>
    Private Sub FormLocations_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'ASSIGN THE SOIL TYPES DESCRIPTIONS TO THE PANEL LABELS
        LblSoil1.Text = SoilTypeDescription(1)
        LblSoil2.Text = SoilTypeDescription(2)
        LblSoil3.Text = SoilTypeDescription(3)
        LblSoil4.Text = SoilTypeDescription(4)

        'LOAD ALL LOCATIONS IN THE LOCATION DROPDOWN
        LoadLocationDropdown()
    End Sub

    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        'CLOSE THIS SCREEN
        Me.Close()
    End Sub

    Private Sub BtnAddLocation_Click(sender As System.Object, e As System.EventArgs) Handles BtnAddLocation.Click
        'POPULATE THE ADD LOCATION SCREEN WITH RELEVANT VARIABLES
        FormAddEditLocation.IsAddNew = True                 '- SET AS ADD-NEW MODE
        ' A BLANK LOCATION FOR THE DIALOG TO FILL. ON OK ITS Name IS USED TO FIND AND SELECT THE
        ' NEW ENTRY.
        FormAddEditLocation.EditLocation = New clsLocation("", -1)

        'OPEN THE ADD LOCATION SCREEN (MODALLY)
        If FormAddEditLocation.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'RE-LOAD THE LOCATION DROPDOWN AND SELECT THE NEW LOCATION
            SetLocationDropdown(FormAddEditLocation.EditLocation.Name)
        End If
    End Sub

    Private Sub BtnEditLocation_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditLocation.Click
        'POPULATE THE ADD LOCATION SCREEN WITH RELEVANT VARIABLES
        FormAddEditLocation.IsAddNew = False                    '- SET AS EDIT MODE
        ' ON OK THE DROPDOWN IS RESELECTED BY EditLocation.Name, SO A RENAMED LOCATION IS FOUND
        ' UNDER ITS NEW NAME.
        FormAddEditLocation.EditLocation = CurrentLocation

        'OPEN THE ADD LOCATION SCREEN (MODALLY)
        If FormAddEditLocation.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'RE-LOAD THE LOCATION DROPDOWN AND SELECT THE NEW LOCATION
            SetLocationDropdown(FormAddEditLocation.EditLocation.Name)
        End If
    End Sub

    Private Sub BtnDeleteLocation_Click(sender As System.Object, e As System.EventArgs) Handles BtnDeleteLocation.Click
        'CONFIRM DELETE WITH THE USER
        If MsgBox("Are you sure you want to permanently delete location " & CurrentLocation.Name & " and all of its sites and stored readings?", vbYesNo + vbQuestion, "DELETE LOCATION") = vbYes Then
            'DELETE THIS LOCATION
            Locations.DeleteLocation(CurrentLocation.Name)

            'HIDE ALL DETAILS FIELDS AND RE-POPULATE THE LOCATION DROPDOWN
            ClearLocationDisplay()
            ' THE RELOADED LIST HAS NOTHING SELECTED, SO THE DETAILS STAY BLANK AND THE BUTTONS
            ' STAY DISABLED UNTIL THE USER PICKS A LOCATION.
            LoadLocationDropdown()
        End If
    End Sub

    Private Sub BtnAddSite_Click(sender As System.Object, e As System.EventArgs) Handles BtnAddBorehole.Click
        'POPULATE THE ADD BOREHOLE SCREEN WITH RELEVANT VARIABLES
        FormAddEditBorehole.IsAddNew = True                 '- SET AS ADD-NEW MODE
        FormAddEditBorehole.ParentLocation = CurrentLocation    '- SET THIS BOREHOLE'S PARENT LOCATION
        FormAddEditBorehole.EditBorehole = New clsBorehole("", -1, GlobalVars.LocationPath(CurrentLocation.Name))

        'OPEN THE ADD BOREHOLE SCREEN (MODALLY)
        If FormAddEditBorehole.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'RE-LOAD THE BOREHOLE DROPDOWN AND SELECT THE NEW SITE
            SetSiteDropdown(FormAddEditBorehole.EditBorehole.Name)
        End If
    End Sub

    Private Sub BtnEditSite_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditBorehole.Click
        'POPULATE THE ADD BOREHOLE SCREEN WITH RELEVANT VARIABLES
        FormAddEditBorehole.IsAddNew = False                    '- SET AS EDIT MODE
        FormAddEditBorehole.ParentLocation = CurrentLocation    '- SET THIS BOREHOLE'S PARENT LOCATION
        FormAddEditBorehole.EditBorehole = CurrentSite

        'OPEN THE ADD BOREHOLE SCREEN (MODALLY)
        If FormAddEditBorehole.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'RE-LOAD THE BOREHOLE DROPDOWN
            SetSiteDropdown(FormAddEditBorehole.EditBorehole.Name)
        End If
    End Sub

    Private Sub BtnDeleteSite_Click(sender As System.Object, e As System.EventArgs) Handles BtnDeleteBorehole.Click
        'CONFIRM DELETE WITH THE USER
        If MsgBox("Are you sure you want to permanently delete this site and all of its stored readings?", vbYesNo + vbQuestion, "DELETE SITE") = vbYes Then
            'DELETE THIS BOREHOLE
            CurrentLocation.DeleteBorehole(CurrentSite.Name)

            'CLEAR THE SITE DISPLAY AND RE-LOAD THE SITE DROPDOWN
            ClearSiteDisplay()
            ' RELOADING SELECTS THE FIRST REMAINING BOREHOLE, IF ANY, AND SHOWS IT AGAIN.
            LoadSiteDropdown()
        End If
    End Sub

    Private Sub BtnViewCampaigns_Click(sender As System.Object, e As System.EventArgs) Handles BtnViewCampaigns.Click
        'POPULATE THE VIEW CAMPAIGN PASSIVE FORM CALLER WITH RELEVANT VARIABLES
        FormGuelphViewCampaigns.LocationName = CurrentLocation.Name
        FormGuelphViewCampaigns.SiteName = CurrentSite.Name
        FormGuelphViewCampaigns.isCreateDoubleMode = False

        'SHOW THE VIEW CAMPAIGN PASSIVE FORM CALLER
        FormGuelphViewCampaigns.ShowDialog()

    End Sub

    Private Sub cbLocations_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbLocations.SelectedIndexChanged
        'SELECT THE CURRENTLY SELECTED LOCATION AND DISPLAY ITS DETAILS ON-SCREEN
        CurrentLocation = Locations.GetLocationByName(cbLocations.Text)

        ' THIS CALL CHAINS ON. LoadSiteDropdown SETS cbBoreholes.SelectedIndex, WHICH RUNS
        ' cbSites_SelectedIndexChanged AND SHOWS THE FIRST BOREHOLE.
        DisplayCurrentLocation()
    End Sub

    Private Sub cbSites_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbBoreholes.SelectedIndexChanged
        'SELECT THE CURRENTLY SELECTED BOREHOLE AND DISPLAY ITS DETAILS ON-SCREEN
        CurrentSite = CurrentLocation.GetBoreholeByName(cbBoreholes.Text)

        DisplayCurrentSite()
    End Sub

    Private Sub DisplayCurrentLocation()
        'DISPLAY THE ATTRIBUTES OF THIS LOCATION
        LblLocationNameVal.Text = CurrentLocation.Name
        LblLocationDescriptionVal.Text = CurrentLocation.Description

        'LOAD THE SITE DROPDOWNS FOR THIS LOCATION
        LoadSiteDropdown()

        'ENABLE LOCATION MANAGEMENT BUTTONS
        BtnEditLocation.Enabled = True
        BtnDeleteLocation.Enabled = True
        BtnAddBorehole.Enabled = True
    End Sub

    Private Sub DisplayCurrentSite()
        'VARIABLES
        Dim mCampaignCount As Integer
        Dim mCampaignLabel As String
        'DISPLAY THE ATTRIBUTES OF THIS BOREHOLE
        LblBoreholeNameVal.Text = CurrentSite.Name
        LblBoreholeDescriptionVal.Text = CurrentSite.Description
        ' THE RADIUS IS SHOWN BESIDE THE FIXED "cm" UNIT LABEL.
        LblBoreholeRadiusVal.Text = CurrentSite.BHRadius
        ' ONLY SOIL TYPES 1 TO 4 ARE HIGHLIGHTED. ANY OTHER VALUE LEAVES ALL FOUR LABELS FLAT.
        DisplaySoilType(CurrentSite.SoilType)

        'DISPLAY THE NUMBER OF SINGLE AND DOUBLE HEAD CAMPAIGNS RUN AT THIS SITE
        cbCampaigns.Items.Clear()

        'LIST SINGLE HEADS DATES AND TIMES
        For i As Integer = 0 To CurrentSite.SHCampaignCount - 1
            ' SINGLE HEAD READINGS ARE LISTED BEFORE DOUBLE HEAD ONES. INDEX 0 IS THEREFORE THE
            ' FIRST SINGLE HEAD READING WHENEVER ONE EXISTS.
            cbCampaigns.Items.Add("Single " & CurrentSite.CampaignSingle(i).ReadDate & " " & CurrentSite.CampaignSingle(i).ReadTime)
        Next
        'LIST DOUBLE HEADS DATES AND TIMES
        For i As Integer = 0 To CurrentSite.DHCampaignCount - 1
            cbCampaigns.Items.Add("Double " & CurrentSite.CampaignDouble(i).ReadDate & " " & CurrentSite.CampaignDouble(i).ReadTime)
        Next

        'COUNT NUMBER OF DOUBLE HEAD AND SINGLE HEAD CAMPAIGNS
        mCampaignCount = cbCampaigns.Items.Count
        ' THIS IS THE PLURAL SUFFIX. 0 GIVES "0 Readings Taken", 1 GIVES "1 Reading Taken" AND 3
        ' GIVES "3 Readings Taken".
        mCampaignLabel = "s"

        'MAKE SURE TEXT IS GRAMMATICALLY ACCURATE. USE SINGULAR WORDING IF THERE IS ONLY ONE CAMPAIGN
        If mCampaignCount = 1 Then
            mCampaignLabel = ""
        End If

        'DISPLAY THE NUMBER OF CAMPAIGNS TAKEN. ENABLE "VIEW CAMPAIGNS" BUTTON IF THERE HAVE BEEN CAMPAIGNS RUN
        LblCampaignsRun.Text = CStr(mCampaignCount) & " Reading" & mCampaignLabel & " Taken"

        'GUARD: MAKE SURE ARRAY BOUNDS EXIST TO AVOID CRASH
        If mCampaignCount > 0 Then
            'SELECT FIRST CAMPAIGN
            cbCampaigns.SelectedIndex = 0
        End If

        BtnViewCampaigns.Enabled = (CurrentSite.SHCampaignCount > 0)

        'ENABLE LOCATION EDIT AND DELETE BUTTONS
        BtnEditBorehole.Enabled = True
        BtnDeleteBorehole.Enabled = True
    End Sub

    Private Sub ClearLocationDisplay()
        'CLEAR LOCATION FIELDS AND DISABLE LOCATION MANAGEMENT BUTTONS
        LblLocationNameVal.Text = ""
        LblLocationDescriptionVal.Text = ""
        ' THE LOCATION LIST IS EMPTIED AS WELL. IT STAYS EMPTY UNTIL LoadLocationDropdown FILLS IT
        ' AGAIN.
        cbLocations.Items.Clear()

        BtnEditLocation.Enabled = False
        BtnDeleteLocation.Enabled = False
        BtnAddBorehole.Enabled = False

        'CLEAR SITE DISPLAY
        ClearSiteDisplay()
    End Sub

    Private Sub ClearSiteDisplay()
        'CLEAR SITE FIELDS, SOIL TYPE PANELS, AND DISABLE LOCATION MANAGEMENT BUTTONS
        LblBoreholeNameVal.Text = ""
        LblBoreholeDescriptionVal.Text = ""
        LblBoreholeRadiusVal.Text = ""
        cbCampaigns.Items.Clear()
        ' -1 MATCHES NO SOIL TYPE, SO ALL FOUR LABELS RETURN TO THE FLAT GREY STYLE.
        DisplaySoilType(-1)

        BtnEditBorehole.Enabled = False
        BtnDeleteBorehole.Enabled = False
        BtnViewCampaigns.Enabled = False
    End Sub

    ''' <summary>
    ''' MARKS SOIL TYPE 1 TO 4 ON LblSoil1 TO LblSoil4 AND RESETS THE OTHER THREE. EVERY LABEL IS
    ''' REWRITTEN ON EACH CALL, SO NO EARLIER HIGHLIGHT IS LEFT BEHIND.
    ''' </summary>
    Private Sub DisplaySoilType(ByVal SoilType As Integer)
        'VARIABLES
        Dim SoilLabels(3) As Label

        'CREATE AN ARRAY OF LABELS FOR EASY PANEL MANAGEMENT
        SoilLabels(0) = LblSoil1
        SoilLabels(1) = LblSoil2
        SoilLabels(2) = LblSoil3
        SoilLabels(3) = LblSoil4

        'LOOP THROUGH AND AMEND LABELS
        For i As Integer = 0 To 3
            ' SOIL TYPES ARE 1-BASED AND THE ARRAY IS 0-BASED. FOR EXAMPLE, SoilType 3 HIGHLIGHTS
            ' SoilLabels(2), WHICH IS LblSoil3.
            If SoilType = (i + 1) Then          '- GIVE A RAISED EDGE TO SOIL TYPE SELECTED
                SoilLabels(i).ForeColor = Color.Black
                SoilLabels(i).BackColor = Color.White
                SoilLabels(i).BorderStyle = BorderStyle.FixedSingle
            Else                                '- GIVE A FLAT EDGE TO EVERY OTHER SOIL TYPE
                SoilLabels(i).ForeColor = Color.DimGray
                SoilLabels(i).BackColor = Color.Transparent
                SoilLabels(i).BorderStyle = BorderStyle.None
            End If
        Next
    End Sub

    ''' <summary>
    ''' AFTER A RELOAD NOTHING IS SELECTED. WITH NO LOCATIONS THE DROPDOWN IS DISABLED AND ITS
    ''' PROMPT LABEL IS HIDDEN.
    ''' </summary>
    Private Sub LoadLocationDropdown()
        'CLEAR THE LOCATION DROPDOWN
        cbLocations.Items.Clear()

        'LOAD ALL LOCATIONS INTO DROPDOWN COMBOBOX
        For i As Integer = 0 To Locations.LocationCount - 1
            cbLocations.Items.Add(Locations(i).Name)
        Next

        'SHOW/HIDE "SELECT LOCATION" OPTION
        cbLocations.Enabled = (cbLocations.Items.Count > 0)
        LblSelectLocation.Visible = cbLocations.Enabled
    End Sub

    Private Sub LoadSiteDropdown()
        'CLEAR THE SITE DROPDOWN
        ClearSiteDisplay()
        cbBoreholes.Items.Clear()

        'LOAD ALL BOREHOLES FOR THIS LOCATION INTO DROPDOWN COMBOBOX
        For i As Integer = 0 To CurrentLocation.BoreholeCount - 1
            cbBoreholes.Items.Add(CurrentLocation.Borehole(i).Name)
        Next

        'SELECT FIRST SITE
        If cbBoreholes.Items.Count > 0 Then cbBoreholes.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' PUBLIC SO OTHER SCREENS CAN CALL IT. THE MATCH IS AN EXACT TEXT COMPARE AGAINST THE RELOADED
    ''' LOCATION NAMES.
    ''' </summary>
    Public Sub SetLocationDropdown(ByVal SearchName As String)
        'LOAD ALL LOCATIONS IN THE LOCATION DROPDOWN
        LoadLocationDropdown()

        'SELECT SPECIFIED LOCATION
        For i As Integer = 0 To cbLocations.Items.Count - 1
            If cbLocations.Items(i) = SearchName Then
                cbLocations.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' PUBLIC SO OTHER SCREENS CAN CALL IT. IT USES CurrentLocation, SO A LOCATION MUST ALREADY BE
    ''' SELECTED.
    ''' </summary>
    Public Sub SetSiteDropdown(ByVal SearchName As String)
        'LOAD ALL BOREHOLE FOR THIS LOCATION IN THE BOREHOLE DROPDOWN
        LoadSiteDropdown()

        'SELECT SPECIFIED BOREHOLE
        For i As Integer = 0 To cbBoreholes.Items.Count - 1
            If cbBoreholes.Items(i) = SearchName Then
                cbBoreholes.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
End Class
