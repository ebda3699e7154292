<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLocations
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblSelectLocation = New System.Windows.Forms.Label()
        Me.cbLocations = New System.Windows.Forms.ComboBox()
        Me.BtnDeleteLocation = New System.Windows.Forms.Button()
        Me.LblLocationName = New System.Windows.Forms.Label()
        Me.BtnEditLocation = New System.Windows.Forms.Button()
        Me.BtnAddLocation = New System.Windows.Forms.Button()
        Me.PnlSoilTypes = New System.Windows.Forms.Panel()
        Me.LblSoil4 = New System.Windows.Forms.Label()
        Me.LblSoil3 = New System.Windows.Forms.Label()
        Me.LblSoil2 = New System.Windows.Forms.Label()
        Me.LblSoil1 = New System.Windows.Forms.Label()
        Me.LblBoreholeRadius = New System.Windows.Forms.Label()
        Me.LblBoreholeRadiusUnit = New System.Windows.Forms.Label()
        Me.LblSoilTypesPanel = New System.Windows.Forms.Label()
        Me.LblLocationDescription = New System.Windows.Forms.Label()
        Me.LblLocationDescriptionVal = New System.Windows.Forms.Label()
        Me.LblLocationNameVal = New System.Windows.Forms.Label()
        Me.PnlLocation = New System.Windows.Forms.Panel()
        Me.LblBoreholePanel = New System.Windows.Forms.Label()
        Me.BtnAddBorehole = New System.Windows.Forms.Button()
        Me.LblLocationBoreholes = New System.Windows.Forms.Label()
        Me.PnlSite = New System.Windows.Forms.Panel()
        Me.BtnViewCampaigns = New System.Windows.Forms.Button()
        Me.cbCampaigns = New System.Windows.Forms.ComboBox()
        Me.LblCampaignsRun = New System.Windows.Forms.Label()
        Me.BtnEditBorehole = New System.Windows.Forms.Button()
        Me.BtnDeleteBorehole = New System.Windows.Forms.Button()
        Me.LblBoreholeRadiusVal = New System.Windows.Forms.Label()
        Me.LblBoreholeDescriptionVal = New System.Windows.Forms.Label()
        Me.LblBoreholeNameVal = New System.Windows.Forms.Label()
        Me.LblBoreholeName = New System.Windows.Forms.Label()
        Me.LblBoreholeDescription = New System.Windows.Forms.Label()
        Me.cbBoreholes = New System.Windows.Forms.ComboBox()
        Me.LblLocationPanel = New System.Windows.Forms.Label()
        Me.PnlSoilTypes.SuspendLayout()
        Me.PnlLocation.SuspendLayout()
        Me.PnlSite.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Location = New System.Drawing.Point(926, 572)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(92, 45)
        Me.BtnClose.TabIndex = 11
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LblSelectLocation
        '
        Me.LblSelectLocation.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblSelectLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSelectLocation.Location = New System.Drawing.Point(288, 18)
        Me.LblSelectLocation.Name = "LblSelectLocation"
        Me.LblSelectLocation.Size = New System.Drawing.Size(135, 17)
        Me.LblSelectLocation.TabIndex = 860
        Me.LblSelectLocation.Text = "Select Location:"
        Me.LblSelectLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbLocations
        '
        Me.cbLocations.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cbLocations.BackColor = System.Drawing.SystemColors.Window
        Me.cbLocations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocations.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLocations.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbLocations.FormattingEnabled = True
        Me.cbLocations.Location = New System.Drawing.Point(424, 12)
        Me.cbLocations.Name = "cbLocations"
        Me.cbLocations.Size = New System.Drawing.Size(199, 28)
        Me.cbLocations.TabIndex = 1
        '
        'BtnDeleteLocation
        '
        Me.BtnDeleteLocation.Enabled = False
        Me.BtnDeleteLocation.Location = New System.Drawing.Point(586, 52)
        Me.BtnDeleteLocation.Name = "BtnDeleteLocation"
        Me.BtnDeleteLocation.Size = New System.Drawing.Size(120, 32)
        Me.BtnDeleteLocation.TabIndex = 4
        Me.BtnDeleteLocation.Text = "Delete Location"
        Me.BtnDeleteLocation.UseVisualStyleBackColor = True
        '
        'LblLocationName
        '
        Me.LblLocationName.ForeColor = System.Drawing.Color.Black
        Me.LblLocationName.Location = New System.Drawing.Point(123, 12)
        Me.LblLocationName.Name = "LblLocationName"
        Me.LblLocationName.Size = New System.Drawing.Size(100, 18)
        Me.LblLocationName.TabIndex = 869
        Me.LblLocationName.Text = "Name:"
        Me.LblLocationName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnEditLocation
        '
        Me.BtnEditLocation.Enabled = False
        Me.BtnEditLocation.Location = New System.Drawing.Point(586, 14)
        Me.BtnEditLocation.Name = "BtnEditLocation"
        Me.BtnEditLocation.Size = New System.Drawing.Size(120, 32)
        Me.BtnEditLocation.TabIndex = 3
        Me.BtnEditLocation.Text = "Edit Location"
        Me.BtnEditLocation.UseVisualStyleBackColor = True
        '
        'BtnAddLocation
        '
        Me.BtnAddLocation.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnAddLocation.Location = New System.Drawing.Point(647, 10)
        Me.BtnAddLocation.Name = "BtnAddLocation"
        Me.BtnAddLocation.Size = New System.Drawing.Size(120, 32)
        Me.BtnAddLocation.TabIndex = 2
        Me.BtnAddLocation.Text = "Add New Location"
        Me.BtnAddLocation.UseVisualStyleBackColor = True
        '
        'PnlSoilTypes
        '
        Me.PnlSoilTypes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlSoilTypes.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlSoilTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSoilTypes.Controls.Add(Me.LblSoil4)
        Me.PnlSoilTypes.Controls.Add(Me.LblSoil3)
        Me.PnlSoilTypes.Controls.Add(Me.LblSoil2)
        Me.PnlSoilTypes.Controls.Add(Me.LblSoil1)
        Me.PnlSoilTypes.Location = New System.Drawing.Point(45, 170)
        Me.PnlSoilTypes.Name = "PnlSoilTypes"
        Me.PnlSoilTypes.Size = New System.Drawing.Size(774, 96)
        Me.PnlSoilTypes.TabIndex = 878
        '
        'LblSoil4
        '
        Me.LblSoil4.ForeColor = System.Drawing.Color.DimGray
        Me.LblSoil4.Location = New System.Drawing.Point(5, 67)
        Me.LblSoil4.Name = "LblSoil4"
        Me.LblSoil4.Size = New System.Drawing.Size(760, 18)
        Me.LblSoil4.TabIndex = 899
        Me.LblSoil4.Text = "Coarse and gravely sands; may also include some highly structured soils with large" &
    " and/or numerous cracks, macropores, etc."
        Me.LblSoil4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSoil3
        '
        Me.LblSoil3.BackColor = System.Drawing.Color.Transparent
        Me.LblSoil3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSoil3.ForeColor = System.Drawing.Color.DimGray
        Me.LblSoil3.Location = New System.Drawing.Point(5, 49)
        Me.LblSoil3.Name = "LblSoil3"
        Me.LblSoil3.Size = New System.Drawing.Size(760, 18)
        Me.LblSoil3.TabIndex = 898
        Me.LblSoil3.Text = "Most structured soils from clays through loams; also includes unstructured medium" &
    " and fine sands. The category most frequently applicable for agricultural soils."
        Me.LblSoil3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSoil2
        '
        Me.LblSoil2.ForeColor = System.Drawing.Color.DimGray
        Me.LblSoil2.Location = New System.Drawing.Point(5, 29)
        Me.LblSoil2.Name = "LblSoil2"
        Me.LblSoil2.Size = New System.Drawing.Size(760, 18)
        Me.LblSoil2.TabIndex = 897
        Me.LblSoil2.Text = "Soils which are both fine textured (clayey or silty) and unstructured; may also i" &
    "nclude some fine sands."
        Me.LblSoil2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSoil1
        '
        Me.LblSoil1.ForeColor = System.Drawing.Color.DimGray
        Me.LblSoil1.Location = New System.Drawing.Point(5, 9)
        Me.LblSoil1.Name = "LblSoil1"
        Me.LblSoil1.Size = New System.Drawing.Size(760, 18)
        Me.LblSoil1.TabIndex = 896
        Me.LblSoil1.Text = "Compacted, structure-less, clayey or silty materials such as landfill caps and li" &
    "ner, lacustrine or marine sediments, etc."
        Me.LblSoil1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBoreholeRadius
        '
        Me.LblBoreholeRadius.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeRadius.Location = New System.Drawing.Point(120, 125)
        Me.LblBoreholeRadius.Name = "LblBoreholeRadius"
        Me.LblBoreholeRadius.Size = New System.Drawing.Size(100, 18)
        Me.LblBoreholeRadius.TabIndex = 879
        Me.LblBoreholeRadius.Text = "Borehole Radius:"
        Me.LblBoreholeRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBoreholeRadiusUnit
        '
        Me.LblBoreholeRadiusUnit.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeRadiusUnit.Location = New System.Drawing.Point(266, 125)
        Me.LblBoreholeRadiusUnit.Name = "LblBoreholeRadiusUnit"
        Me.LblBoreholeRadiusUnit.Size = New System.Drawing.Size(28, 18)
        Me.LblBoreholeRadiusUnit.TabIndex = 881
        Me.LblBoreholeRadiusUnit.Text = "cm"
        Me.LblBoreholeRadiusUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSoilTypesPanel
        '
        Me.LblSoilTypesPanel.BackColor = System.Drawing.Color.Transparent
        Me.LblSoilTypesPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSoilTypesPanel.ForeColor = System.Drawing.Color.Black
        Me.LblSoilTypesPanel.Location = New System.Drawing.Point(32, 150)
        Me.LblSoilTypesPanel.Name = "LblSoilTypesPanel"
        Me.LblSoilTypesPanel.Size = New System.Drawing.Size(802, 18)
        Me.LblSoilTypesPanel.TabIndex = 882
        Me.LblSoilTypesPanel.Text = "Soil Types"
        Me.LblSoilTypesPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLocationDescription
        '
        Me.LblLocationDescription.ForeColor = System.Drawing.Color.Black
        Me.LblLocationDescription.Location = New System.Drawing.Point(123, 38)
        Me.LblLocationDescription.Name = "LblLocationDescription"
        Me.LblLocationDescription.Size = New System.Drawing.Size(100, 18)
        Me.LblLocationDescription.TabIndex = 883
        Me.LblLocationDescription.Text = "Description:"
        Me.LblLocationDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblLocationDescriptionVal
        '
        Me.LblLocationDescriptionVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLocationDescriptionVal.ForeColor = System.Drawing.Color.Black
        Me.LblLocationDescriptionVal.Location = New System.Drawing.Point(220, 38)
        Me.LblLocationDescriptionVal.Name = "LblLocationDescriptionVal"
        Me.LblLocationDescriptionVal.Size = New System.Drawing.Size(360, 79)
        Me.LblLocationDescriptionVal.TabIndex = 884
        '
        'LblLocationNameVal
        '
        Me.LblLocationNameVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblLocationNameVal.ForeColor = System.Drawing.Color.Black
        Me.LblLocationNameVal.Location = New System.Drawing.Point(220, 14)
        Me.LblLocationNameVal.Name = "LblLocationNameVal"
        Me.LblLocationNameVal.Size = New System.Drawing.Size(360, 18)
        Me.LblLocationNameVal.TabIndex = 885
        '
        'PnlLocation
        '
        Me.PnlLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlLocation.Controls.Add(Me.LblBoreholePanel)
        Me.PnlLocation.Controls.Add(Me.BtnAddBorehole)
        Me.PnlLocation.Controls.Add(Me.LblLocationBoreholes)
        Me.PnlLocation.Controls.Add(Me.PnlSite)
        Me.PnlLocation.Controls.Add(Me.cbBoreholes)
        Me.PnlLocation.Controls.Add(Me.LblLocationDescriptionVal)
        Me.PnlLocation.Controls.Add(Me.LblLocationNameVal)
        Me.PnlLocation.Controls.Add(Me.LblLocationName)
        Me.PnlLocation.Controls.Add(Me.LblLocationDescription)
        Me.PnlLocation.Controls.Add(Me.BtnEditLocation)
        Me.PnlLocation.Controls.Add(Me.BtnDeleteLocation)
        Me.PnlLocation.Location = New System.Drawing.Point(59, 67)
        Me.PnlLocation.Name = "PnlLocation"
        Me.PnlLocation.Size = New System.Drawing.Size(920, 500)
        Me.PnlLocation.TabIndex = 886
        '
        'LblBoreholePanel
        '
        Me.LblBoreholePanel.BackColor = System.Drawing.Color.Transparent
        Me.LblBoreholePanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBoreholePanel.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholePanel.Location = New System.Drawing.Point(26, 185)
        Me.LblBoreholePanel.Name = "LblBoreholePanel"
        Me.LblBoreholePanel.Size = New System.Drawing.Size(867, 18)
        Me.LblBoreholePanel.TabIndex = 889
        Me.LblBoreholePanel.Text = "Borehole"
        Me.LblBoreholePanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnAddBorehole
        '
        Me.BtnAddBorehole.Enabled = False
        Me.BtnAddBorehole.Location = New System.Drawing.Point(586, 133)
        Me.BtnAddBorehole.Name = "BtnAddBorehole"
        Me.BtnAddBorehole.Size = New System.Drawing.Size(120, 32)
        Me.BtnAddBorehole.TabIndex = 6
        Me.BtnAddBorehole.Text = "Add New Borehole"
        Me.BtnAddBorehole.UseVisualStyleBackColor = True
        '
        'LblLocationBoreholes
        '
        Me.LblLocationBoreholes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLocationBoreholes.Location = New System.Drawing.Point(178, 141)
        Me.LblLocationBoreholes.Name = "LblLocationBoreholes"
        Me.LblLocationBoreholes.Size = New System.Drawing.Size(186, 17)
        Me.LblLocationBoreholes.TabIndex = 887
        Me.LblLocationBoreholes.Text = "Boreholes for this location:"
        Me.LblLocationBoreholes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlSite
        '
        Me.PnlSite.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlSite.Controls.Add(Me.BtnViewCampaigns)
        Me.PnlSite.Controls.Add(Me.cbCampaigns)
        Me.PnlSite.Controls.Add(Me.LblCampaignsRun)
        Me.PnlSite.Controls.Add(Me.BtnEditBorehole)
        Me.PnlSite.Controls.Add(Me.BtnDeleteBorehole)
        Me.PnlSite.Controls.Add(Me.LblBoreholeRadiusVal)
        Me.PnlSite.Controls.Add(Me.LblBoreholeDescriptionVal)
        Me.PnlSite.Controls.Add(Me.LblBoreholeNameVal)
        Me.PnlSite.Controls.Add(Me.LblBoreholeName)
        Me.PnlSite.Controls.Add(Me.LblBoreholeDescription)
        Me.PnlSite.Controls.Add(Me.LblBoreholeRadius)
        Me.PnlSite.Controls.Add(Me.LblBoreholeRadiusUnit)
        Me.PnlSite.Controls.Add(Me.LblSoilTypesPanel)
        Me.PnlSite.Controls.Add(Me.PnlSoilTypes)
        Me.PnlSite.Location = New System.Drawing.Point(26, 205)
        Me.PnlSite.Name = "PnlSite"
        Me.PnlSite.Size = New System.Drawing.Size(867, 280)
        Me.PnlSite.TabIndex = 888
        '
        'BtnViewCampaigns
        '
        Me.BtnViewCampaigns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnViewCampaigns.Enabled = False
        Me.BtnViewCampaigns.Location = New System.Drawing.Point(752, 70)
        Me.BtnViewCampaigns.Name = "BtnViewCampaigns"
        Me.BtnViewCampaigns.Size = New System.Drawing.Size(96, 32)
        Me.BtnViewCampaigns.TabIndex = 10
        Me.BtnViewCampaigns.Text = "View Campaigns"
        Me.BtnViewCampaigns.UseVisualStyleBackColor = True
        '
        'cbCampaigns
        '
        Me.cbCampaigns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbCampaigns.BackColor = System.Drawing.SystemColors.Window
        Me.cbCampaigns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCampaigns.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCampaigns.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbCampaigns.FormattingEnabled = True
        Me.cbCampaigns.Location = New System.Drawing.Point(547, 36)
        Me.cbCampaigns.Name = "cbCampaigns"
        Me.cbCampaigns.Size = New System.Drawing.Size(301, 28)
        Me.cbCampaigns.TabIndex = 9
        '
        'LblCampaignsRun
        '
        Me.LblCampaignsRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblCampaignsRun.ForeColor = System.Drawing.Color.Black
        Me.LblCampaignsRun.Location = New System.Drawing.Point(547, 10)
        Me.LblCampaignsRun.Name = "LblCampaignsRun"
        Me.LblCampaignsRun.Size = New System.Drawing.Size(301, 18)
        Me.LblCampaignsRun.TabIndex = 893
        Me.LblCampaignsRun.Text = "Campaigns Run"
        Me.LblCampaignsRun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnEditBorehole
        '
        Me.BtnEditBorehole.Enabled = False
        Me.BtnEditBorehole.Location = New System.Drawing.Point(373, 15)
        Me.BtnEditBorehole.Name = "BtnEditBorehole"
        Me.BtnEditBorehole.Size = New System.Drawing.Size(120, 32)
        Me.BtnEditBorehole.TabIndex = 7
        Me.BtnEditBorehole.Text = "Edit Borehole"
        Me.BtnEditBorehole.UseVisualStyleBackColor = True
        '
        'BtnDeleteBorehole
        '
        Me.BtnDeleteBorehole.Enabled = False
        Me.BtnDeleteBorehole.Location = New System.Drawing.Point(373, 53)
        Me.BtnDeleteBorehole.Name = "BtnDeleteBorehole"
        Me.BtnDeleteBorehole.Size = New System.Drawing.Size(120, 32)
        Me.BtnDeleteBorehole.TabIndex = 8
        Me.BtnDeleteBorehole.Text = "Delete Borehole"
        Me.BtnDeleteBorehole.UseVisualStyleBackColor = True
        '
        'LblBoreholeRadiusVal
        '
        Me.LblBoreholeRadiusVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBoreholeRadiusVal.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeRadiusVal.Location = New System.Drawing.Point(222, 127)
        Me.LblBoreholeRadiusVal.Name = "LblBoreholeRadiusVal"
        Me.LblBoreholeRadiusVal.Size = New System.Drawing.Size(43, 18)
        Me.LblBoreholeRadiusVal.TabIndex = 890
        Me.LblBoreholeRadiusVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBoreholeDescriptionVal
        '
        Me.LblBoreholeDescriptionVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBoreholeDescriptionVal.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeDescriptionVal.Location = New System.Drawing.Point(76, 39)
        Me.LblBoreholeDescriptionVal.Name = "LblBoreholeDescriptionVal"
        Me.LblBoreholeDescriptionVal.Size = New System.Drawing.Size(291, 79)
        Me.LblBoreholeDescriptionVal.TabIndex = 888
        '
        'LblBoreholeNameVal
        '
        Me.LblBoreholeNameVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBoreholeNameVal.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeNameVal.Location = New System.Drawing.Point(76, 15)
        Me.LblBoreholeNameVal.Name = "LblBoreholeNameVal"
        Me.LblBoreholeNameVal.Size = New System.Drawing.Size(291, 18)
        Me.LblBoreholeNameVal.TabIndex = 889
        '
        'LblBoreholeName
        '
        Me.LblBoreholeName.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeName.Location = New System.Drawing.Point(10, 13)
        Me.LblBoreholeName.Name = "LblBoreholeName"
        Me.LblBoreholeName.Size = New System.Drawing.Size(69, 18)
        Me.LblBoreholeName.TabIndex = 886
        Me.LblBoreholeName.Text = "Name:"
        Me.LblBoreholeName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBoreholeDescription
        '
        Me.LblBoreholeDescription.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeDescription.Location = New System.Drawing.Point(10, 39)
        Me.LblBoreholeDescription.Name = "LblBoreholeDescription"
        Me.LblBoreholeDescription.Size = New System.Drawing.Size(69, 18)
        Me.LblBoreholeDescription.TabIndex = 887
        Me.LblBoreholeDescription.Text = "Description:"
        Me.LblBoreholeDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbBoreholes
        '
        Me.cbBoreholes.BackColor = System.Drawing.SystemColors.Window
        Me.cbBoreholes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoreholes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBoreholes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbBoreholes.FormattingEnabled = True
        Me.cbBoreholes.Location = New System.Drawing.Point(365, 135)
        Me.cbBoreholes.Name = "cbBoreholes"
        Me.cbBoreholes.Size = New System.Drawing.Size(199, 28)
        Me.cbBoreholes.TabIndex = 5
        '
        'LblLocationPanel
        '
        Me.LblLocationPanel.BackColor = System.Drawing.Color.Transparent
        Me.LblLocationPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLocationPanel.ForeColor = System.Drawing.Color.Black
        Me.LblLocationPanel.Location = New System.Drawing.Point(59, 49)
        Me.LblLocationPanel.Name = "LblLocationPanel"
        Me.LblLocationPanel.Size = New System.Drawing.Size(920, 18)
        Me.LblLocationPanel.TabIndex = 887
        Me.LblLocationPanel.Text = "Location"
        Me.LblLocationPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormLocations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 625)
        Me.Controls.Add(Me.LblLocationPanel)
        Me.Controls.Add(Me.PnlLocation)
        Me.Controls.Add(Me.BtnAddLocation)
        Me.Controls.Add(Me.LblSelectLocation)
        Me.Controls.Add(Me.cbLocations)
        Me.Controls.Add(Me.BtnClose)
        Me.Name = "FormLocations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Locations & Boreholes"
        Me.PnlSoilTypes.ResumeLayout(False)
        Me.PnlLocation.ResumeLayout(False)
        Me.PnlSite.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Private WithEvents LblSelectLocation As System.Windows.Forms.Label
    Public WithEvents cbLocations As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDeleteLocation As System.Windows.Forms.Button
    Private WithEvents LblLocationName As System.Windows.Forms.Label
    Friend WithEvents BtnEditLocation As System.Windows.Forms.Button
    Friend WithEvents BtnAddLocation As System.Windows.Forms.Button
    Friend WithEvents PnlSoilTypes As System.Windows.Forms.Panel
    Private WithEvents LblBoreholeRadius As System.Windows.Forms.Label
    Private WithEvents LblBoreholeRadiusUnit As System.Windows.Forms.Label
    Private WithEvents LblSoilTypesPanel As System.Windows.Forms.Label
    Private WithEvents LblLocationDescription As System.Windows.Forms.Label
    Private WithEvents LblLocationDescriptionVal As System.Windows.Forms.Label
    Private WithEvents LblLocationNameVal As System.Windows.Forms.Label
    Friend WithEvents PnlLocation As System.Windows.Forms.Panel
    Private WithEvents LblLocationPanel As System.Windows.Forms.Label
    Private WithEvents LblLocationBoreholes As System.Windows.Forms.Label
    Public WithEvents cbBoreholes As System.Windows.Forms.ComboBox
    Friend WithEvents PnlSite As System.Windows.Forms.Panel
    Private WithEvents LblBoreholeDescriptionVal As System.Windows.Forms.Label
    Private WithEvents LblBoreholeNameVal As System.Windows.Forms.Label
    Private WithEvents LblBoreholeName As System.Windows.Forms.Label
    Private WithEvents LblBoreholeDescription As System.Windows.Forms.Label
    Private WithEvents LblBoreholeRadiusVal As System.Windows.Forms.Label
    Private WithEvents LblBoreholePanel As System.Windows.Forms.Label
    Private WithEvents LblCampaignsRun As System.Windows.Forms.Label
    Friend WithEvents BtnEditBorehole As System.Windows.Forms.Button
    Friend WithEvents BtnDeleteBorehole As System.Windows.Forms.Button
    Friend WithEvents BtnAddBorehole As System.Windows.Forms.Button
    Friend WithEvents BtnViewCampaigns As System.Windows.Forms.Button
    Public WithEvents cbCampaigns As System.Windows.Forms.ComboBox
    Private WithEvents LblSoil4 As System.Windows.Forms.Label
    Private WithEvents LblSoil3 As System.Windows.Forms.Label
    Private WithEvents LblSoil2 As System.Windows.Forms.Label
    Private WithEvents LblSoil1 As System.Windows.Forms.Label
End Class
