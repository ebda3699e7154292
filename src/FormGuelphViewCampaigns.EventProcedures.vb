' This partial class holds the event procedures of a form that lists campaigns in a grid and
' switches between viewing single campaigns and assembling a double-head result from two of them.
' Load sets the mode flags and fills the location list, and a startup timer then sets the final
' unit selections. Grid selection, filter checkboxes and the delete button all rebuild or read the
' grid through LoadAllCampaigns or LoadCampaigns, chosen by the shared isAllCampaigns flag. Both
' unit combo boxes funnel into AdjustKfsUnits, which re-renders every Kfs label in the chosen
' units. Closing resets the owning panel's button and trans.Mode, but only when a trans object
' exists.
Partial Public Class FormGuelphViewCampaigns
    Inherits System.Windows.Forms.Form

    Private WithEvents LblRead2Time As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents LblRead2Location As System.Windows.Forms.Label
    Private WithEvents Label23 As System.Windows.Forms.Label
    Private WithEvents LblRead2Borehole As System.Windows.Forms.Label
    Private WithEvents Label25 As System.Windows.Forms.Label
    Private WithEvents LblRead2SoilType As System.Windows.Forms.Label
    Private WithEvents LblRead2RCA As System.Windows.Forms.Label
    Private WithEvents Label32 As System.Windows.Forms.Label
    Private WithEvents Label34 As System.Windows.Forms.Label
    Private WithEvents Label35 As System.Windows.Forms.Label
    Private WithEvents Label36 As System.Windows.Forms.Label
    Private WithEvents LblRead2Radius As System.Windows.Forms.Label
    Private WithEvents Label40 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents BtnViewCampaigns As System.Windows.Forms.Button
    Public WithEvents tbReadingNotes As System.Windows.Forms.TextBox
    Private WithEvents BtnExit As System.Windows.Forms.Button

    Private Sub FormGuelphViewCampaigns_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isAllCampaigns = True
        isSingle1Loaded = False
        isSingle2Loaded = False
        isDoubleCalculated = False
        isViewCampaignsMode = True
        isCreateDoubleMode = False
        isViewCampaignsMode = Not isCreateDoubleMode
        LoadLocationDropdown()
        ' Setting SelectedIndex here raises SelectedIndexChanged, so AdjustKfsUnits already runs
        ' during Load.
        cbKfsUnit1.SelectedIndex = KfsUnit1
        cbKfsUnit2.SelectedIndex = KfsUnit2
        SetAllOrFilteredCampaigns()
        SetViewOrDouble()
        tmrStartup.Enabled = True
    End Sub

    Private Sub FormGuelphViewCampaigns_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the panel's Double Head button hands this form a Monitor.
        If trans Is Nothing Then Exit Sub
        'unclick the ViewDouble button for the test panel
        tPanels(panelIndex).BtnGuelphDouble.BackColor = Color.DarkGray
        'set the sensor out of view mode
        trans.Mode = 0

    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnDiscardCampaign_Click(sender As Object, e As EventArgs) Handles BtnDiscardCampaign.Click
        ' Nothing is deleted unless the user answers Yes.
        If MsgBox("Are you sure you want to permanently delete this campaign?", vbQuestion + vbYesNo, "Delete Selected Campaign") = vbYes Then
            'Process campaign selected for deletion
            Dim iRow As Integer
            Dim iType As Integer
            Dim iCampaign As Integer
            ' CurrentRow is not checked here; the button is enabled only while a row is current
            ' (see dgvCampaigns_CurrentCellChanged). Column 3 holds the campaign type and column 2
            ' the campaign number.
            iRow = dgvCampaigns.CurrentRow.Index
            iType = dgvCampaigns.Item(3, iRow).Value
            iCampaign = dgvCampaigns.Item(2, iRow).Value
            If iType = 1 Then
                'If we throw away a double, throw away the two singles too
                If CurrentSite.DeleteCampaignDouble(iCampaign) Then
                    ' The grid is cleared and refilled only when the site reports success, using
                    ' the same all-or-filtered loader as the filter checkboxes.
                    dgvCampaigns.Rows.Clear()
                    If isAllCampaigns Then LoadAllCampaigns() Else LoadCampaigns()
                End If
            Else
                If CurrentSite.DiscardCampaignSingle(iCampaign) Then
                    dgvCampaigns.Rows.Clear()
                    If isAllCampaigns Then LoadAllCampaigns() Else LoadCampaigns()
                End If
            End If
        End If
    End Sub

    Private Sub BtnSelectCampaign_Click(sender As Object, e As EventArgs) Handles BtnSelectCampaign.Click
        LoadSinglePanel()
    End Sub

    Private Sub BtnFilterCampaigns_Click(sender As Object, e As EventArgs) Handles BtnFilterCampaigns.Click
        dgvCampaigns.Rows.Clear()
        ' The grid is emptied first so that SetAllOrFilteredCampaigns refills it from nothing
        ' after the flag flips.
        isAllCampaigns = Not isAllCampaigns
        SetAllOrFilteredCampaigns()
    End Sub

    Private Sub BtnSaveDouble_Click(sender As Object, e As EventArgs) Handles BtnSaveDouble.Click
        ' The file is written before the double is added to the site, and the message reports the
        ' path it was written to.
        CampaignDouble.SaveCampaignFile()
        CurrentSite.AddCampaignDouble(CampaignDouble)
        MsgBox("Double Head calculation saved in file " & CampaignDouble.PathFileName())
    End Sub

    ''' <summary>
    ''' Both buttons share this toggle: from view mode (view True, create False) a click gives view
    ''' False and create True and clears the panels; the next click gives view True and create
    ''' False.
    ''' </summary>
    Private Sub BtnDoubleHead_Click(sender As Object, e As EventArgs) Handles BtnViewCampaigns.Click, BtnDoubleHead.Click
        'Toggle view mode
        isViewCampaignsMode = isCreateDoubleMode
        isCreateDoubleMode = Not isCreateDoubleMode
        If isCreateDoubleMode Then
            ' Entering create mode clears both single panels and the double results and resets the
            ' loaded flags, which AdjustKfsUnits checks before writing single Kfs values.
            ClearCampaign1()
            ClearCampaign2()
            ClearDoubleResults()
            isSingle1Loaded = False
            isSingle2Loaded = False
        End If
        SetViewOrDouble()
    End Sub

    Private Sub cbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLocation.SelectedIndexChanged
        GetSelectedLocation()
    End Sub

    ''' <summary>
    ''' This handler is wired to cbBorehole.
    ''' </summary>
    Private Sub cbSite_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBorehole.SelectedIndexChanged
        GetSelectedSite()
    End Sub

    Private Sub cbKfsUnit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKfsUnit1.SelectedIndexChanged
        AdjustKfsUnits()
    End Sub

    Private Sub cbKfsUnit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbKfsUnit2.SelectedIndexChanged
        AdjustKfsUnits()
    End Sub

    Private Sub cbxFilterForSteadyState_CheckedChanged(sender As Object, e As EventArgs) Handles cbxFilterForSteadyState.CheckedChanged
        ' Toggling either filter checkbox rebuilds the grid with whichever loader matches the
        ' current all-or-filtered state.
        dgvCampaigns.Rows.Clear()
        If isAllCampaigns Then LoadAllCampaigns() Else LoadCampaigns()
    End Sub

    Private Sub cbxFilterForSaved_CheckedChanged(sender As Object, e As EventArgs) Handles cbxFilterForSaved.CheckedChanged
        dgvCampaigns.Rows.Clear()
        If isAllCampaigns Then LoadAllCampaigns() Else LoadCampaigns()
    End Sub

    Private Sub dgvCampaigns_CurrentCellChanged(sender As Object, e As EventArgs) Handles dgvCampaigns.CurrentCellChanged
        Dim CampaignCount As Integer
        Dim ValidCampaignSelected As Boolean
        CampaignCount = dgvCampaigns.Rows.Count
        ' A selection counts as valid only when the grid has rows and a current row exists; when
        ' it is not valid, both buttons are disabled.
        ValidCampaignSelected = dgvCampaigns.Rows.Count > 0 And Not dgvCampaigns.CurrentRow Is Nothing
        BtnDiscardCampaign.Enabled = ValidCampaignSelected
        BtnSelectCampaign.Enabled = ValidCampaignSelected
        SelectedCampaignType = 0 'Default to invalid campaign, which prevents single panel from being displayed
        If ValidCampaignSelected Then
            Dim iRow As Integer
            iRow = dgvCampaigns.CurrentRow.Index
            ' In all-campaigns mode the selected row decides CurrentLocation and CurrentSite; with
            ' no valid row, both are cleared below.
            If isAllCampaigns Then GetSelectedLocationSite(iRow)
            SelectedCampaignType = dgvCampaigns.Item(3, iRow).Value
            ' In view mode a selection loads the single panel at once; in create-double mode the
            ' user must press Select.
            If isViewCampaignsMode Then LoadSinglePanel()
        Else
            If isAllCampaigns Then
                CurrentLocation = Nothing
                CurrentSite = Nothing
            End If
        End If
        ' The right-side layout is refreshed on every selection change, valid or not.
        SetRightSideLayout()
    End Sub

    ''' <summary>
    ''' One-shot timer: it selects unit indices 2 and 1, each of which runs AdjustKfsUnits, then
    ''' disables itself.
    ''' </summary>
    Private Sub tmrStartup_Tick(sender As Object, e As EventArgs) Handles tmrStartup.Tick
        cbKfsUnit1.SelectedIndex = 2
        cbKfsUnit2.SelectedIndex = 1
        tmrStartup.Enabled = False
    End Sub

    ''' <summary>
    ''' Reads both unit indices, stores them on CampaignDouble, builds the "unit1/unit2" caption
    ''' shared by three labels, and converts each available Kfs value with ConvertKsat before
    ''' formatting.
    ''' </summary>
    Private Sub AdjustKfsUnits()
        Dim iKsatUnits1 As Integer
        Dim iKsatUnits2 As Integer
        iKsatUnits1 = cbKfsUnit1.SelectedIndex
        iKsatUnits2 = cbKfsUnit2.SelectedIndex
        ' Any exception from CampaignDouble is ignored here, so the captions and single values
        ' still update.
        Try
            CampaignDouble.KfsUnit1 = iKsatUnits1
            CampaignDouble.KfsUnit2 = iKsatUnits2
        Catch ex As Exception
        End Try
        LblKfsUnits10cm.Text = cbKfsUnit1.Text & "/" & cbKfsUnit2.Text
        LblKfsUnitsDouble.Text = LblKfsUnits10cm.Text
        LblKfsUnitsAverage.Text = LblKfsUnits10cm.Text
        ' Single values are redrawn only for panels marked as loaded; other labels keep their
        ' text.
        If isSingle1Loaded Then LblRead1Kfs.Text = FormatKsat(ConvertKsat(CampaignSingle5.Kfs, iKsatUnits1, iKsatUnits2))
        If isSingle2Loaded Then LblRead2Kfs.Text = FormatKsat(ConvertKsat(CampaignSingle10.Kfs, iKsatUnits1, iKsatUnits2))
        Try
            LblKfsDouble.Text = FormatKsat(ConvertKsat(CampaignDouble.Kfs, iKsatUnits1, iKsatUnits2))
            LblKfsAverage.Text = FormatKsat(ConvertKsat(CampaignDouble.AveKfs, iKsatUnits1, iKsatUnits2))
        Catch ex As Exception
            LblKfsDouble.Text = ""
            LblKfsAverage.Text = ""
        End Try

        ' Val returns 0 for empty or non-numeric text, so a value that formats as zero (e.g.
        ' "0.000") or does not parse is shown blank.
        If Val(LblRead1Kfs.Text) = 0 Then LblRead1Kfs.Text = ""
        If Val(LblRead2Kfs.Text) = 0 Then LblRead2Kfs.Text = ""
        If Val(LblKfsDouble.Text) = 0 Then LblKfsDouble.Text = ""
        If Val(LblKfsAverage.Text) = 0 Then LblKfsAverage.Text = ""
    End Sub


    ''' <summary>
    ''' Blanks every label of the first single panel and empties its reading grid; ClearCampaign2
    ''' does the same for the second panel.
    ''' </summary>
    Private Sub ClearCampaign1()
        LblRead1Location.Text = ""
        LblRead1Borehole.Text = ""
        LblRead1Date.Text = ""
        LblRead1Time.Text = ""
        LblRead1FlowRate.Text = ""
        LblRead1Kfs.Text = ""
        LblRead1Radius.Text = ""
        LblRead1RateFall.Text = ""
        LblRead1RCA.Text = ""
        LblRead1SoilType.Text = ""
        dgvCampaign1.Rows.Clear()
    End Sub

    Private Sub ClearCampaign2()
        LblRead2Location.Text = ""
        LblRead2Borehole.Text = ""
        LblRead2Date.Text = ""
        LblRead2Time.Text = ""
        LblRead2FlowRate.Text = ""
        LblRead2Kfs.Text = ""
        LblRead2Radius.Text = ""
        LblRead2RateFall.Text = ""
        LblRead2RCA.Text = ""
        LblRead2SoilType.Text = ""
        dgvCampaign2.Rows.Clear()
    End Sub

    Private Sub ClearDoubleResults()
        LblPhimDouble.Text = ""
        LblKfsDouble.Text = ""
        LblPhimAverage.Text = ""
        LblKfsAverage.Text = ""
        ' Clearing the results also disables saving the double.
        BtnSaveDouble.Enabled = False
    End Sub


End Class
