Partial Class FormGuelphViewCampaigns
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvCampaigns = New System.Windows.Forms.DataGridView()
        Me.LblLocationLabel = New System.Windows.Forms.Label()
        Me.cbLocation = New System.Windows.Forms.ComboBox()
        Me.LblBoreholeLabel = New System.Windows.Forms.Label()
        Me.cbBorehole = New System.Windows.Forms.ComboBox()
        Me.BtnDoubleHead = New System.Windows.Forms.Button()
        Me.PnlCampaign2 = New System.Windows.Forms.Panel()
        Me.PnlReading2Details = New System.Windows.Forms.Panel()
        Me.LblRead2Date = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblRead2Time = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblRead2Location = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LblRead2Borehole = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblRead2SoilType = New System.Windows.Forms.Label()
        Me.LblRead2RCA = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LblRead2Radius = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.LblCampaign2Heading = New System.Windows.Forms.Label()
        Me.PnlReading2Results = New System.Windows.Forms.Panel()
        Me.LblRead2RateFall = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblRead2FlowRate = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblRead2Kfs = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblKfsUnits10cm = New System.Windows.Forms.Label()
        Me.dgvCampaign2 = New System.Windows.Forms.DataGridView()
        Me.PnlCampaign1 = New System.Windows.Forms.Panel()
        Me.PnlReading1Details = New System.Windows.Forms.Panel()
        Me.LblRead1Date = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LblRead1Time = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblRead1Location = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblRead1Borehole = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblCampaign1Heading = New System.Windows.Forms.Label()
        Me.LblRead1SoilType = New System.Windows.Forms.Label()
        Me.LblRead1RCA = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LblRead1Radius = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PnlReading1Results = New System.Windows.Forms.Panel()
        Me.LblRead1RateFall = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LblRead1FlowRate = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LblRead1Kfs = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cbKfsUnit1 = New System.Windows.Forms.ComboBox()
        Me.cbKfsUnit2 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.dgvCampaign1 = New System.Windows.Forms.DataGridView()
        Me.PnlDoubleResults = New System.Windows.Forms.Panel()
        Me.PnlResultsAverage = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblKfsAverage = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblPhimAverage = New System.Windows.Forms.Label()
        Me.LblAverageMethod = New System.Windows.Forms.Label()
        Me.LblKfsUnitsAverage = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PnlResultsDouble = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblKfsUnitsDouble = New System.Windows.Forms.Label()
        Me.LblKfsDouble = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblPhimDouble = New System.Windows.Forms.Label()
        Me.LblDoubleMethod = New System.Windows.Forms.Label()
        Me.LblDoubleInvalid = New System.Windows.Forms.Label()
        Me.BtnSaveDouble = New System.Windows.Forms.Button()
        Me.BtnFilterCampaigns = New System.Windows.Forms.Button()
        Me.BtnDiscardCampaign = New System.Windows.Forms.Button()
        Me.BtnSelectCampaign = New System.Windows.Forms.Button()
        Me.BtnViewCampaigns = New System.Windows.Forms.Button()
        Me.cbxFilterForSteadyState = New System.Windows.Forms.CheckBox()
        Me.gbxCampaignNotes = New System.Windows.Forms.GroupBox()
        Me.tbReadingNotes = New System.Windows.Forms.TextBox()
        Me.cbxFilterForSaved = New System.Windows.Forms.CheckBox()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.colRead1Time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead1Elapsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead1Level = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead1Consumed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead1Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead1FlowRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRSquared = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead2Time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead2Elapsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead2Level = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead2Consumed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead2Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead2FlowRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRead2RSquared = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBorehole = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBoreholeReadingIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTypeNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHeadHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKsat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvCampaigns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCampaign2.SuspendLayout()
        Me.PnlReading2Details.SuspendLayout()
        Me.PnlReading2Results.SuspendLayout()
        CType(Me.dgvCampaign2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCampaign1.SuspendLayout()
        Me.PnlReading1Details.SuspendLayout()
        Me.PnlReading1Results.SuspendLayout()
        CType(Me.dgvCampaign1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDoubleResults.SuspendLayout()
        Me.PnlResultsAverage.SuspendLayout()
        Me.PnlResultsDouble.SuspendLayout()
        Me.gbxCampaignNotes.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvCampaigns
        '
        Me.dgvCampaigns.AllowUserToAddRows = False
        Me.dgvCampaigns.AllowUserToResizeRows = False
        Me.dgvCampaigns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCampaigns.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvCampaigns.ColumnHeadersHeight = 36
        Me.dgvCampaigns.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCampaigns.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLocation, Me.colBorehole, Me.colBoreholeReadingIndex, Me.colTypeNum, Me.colDate, Me.colTime, Me.colType, Me.colHeadHeight, Me.colKsat})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCampaigns.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCampaigns.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvCampaigns.Location = New System.Drawing.Point(14, 115)
        Me.dgvCampaigns.MultiSelect = False
        Me.dgvCampaigns.Name = "dgvCampaigns"
        Me.dgvCampaigns.ReadOnly = True
        Me.dgvCampaigns.RowHeadersVisible = False
        Me.dgvCampaigns.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCampaigns.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCampaigns.ShowCellToolTips = False
        Me.dgvCampaigns.Size = New System.Drawing.Size(570, 545)
        Me.dgvCampaigns.TabIndex = 5
        '
        'LblLocationLabel
        '
        Me.LblLocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLocationLabel.Location = New System.Drawing.Point(5, 18)
        Me.LblLocationLabel.Name = "LblLocationLabel"
        Me.LblLocationLabel.Size = New System.Drawing.Size(74, 17)
        Me.LblLocationLabel.TabIndex = 860
        Me.LblLocationLabel.Text = "Location:"
        Me.LblLocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbLocation
        '
        Me.cbLocation.BackColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbLocation.FormattingEnabled = True
        Me.cbLocation.Location = New System.Drawing.Point(82, 12)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(200, 28)
        Me.cbLocation.TabIndex = 1
        '
        'LblBoreholeLabel
        '
        Me.LblBoreholeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBoreholeLabel.Location = New System.Drawing.Point(5, 51)
        Me.LblBoreholeLabel.Name = "LblBoreholeLabel"
        Me.LblBoreholeLabel.Size = New System.Drawing.Size(74, 17)
        Me.LblBoreholeLabel.TabIndex = 862
        Me.LblBoreholeLabel.Text = "Borehole:"
        Me.LblBoreholeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbBorehole
        '
        Me.cbBorehole.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBorehole.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBorehole.FormattingEnabled = True
        Me.cbBorehole.Location = New System.Drawing.Point(82, 45)
        Me.cbBorehole.Name = "cbBorehole"
        Me.cbBorehole.Size = New System.Drawing.Size(200, 28)
        Me.cbBorehole.TabIndex = 2
        '
        'BtnDoubleHead
        '
        Me.BtnDoubleHead.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDoubleHead.Location = New System.Drawing.Point(479, 6)
        Me.BtnDoubleHead.Name = "BtnDoubleHead"
        Me.BtnDoubleHead.Size = New System.Drawing.Size(110, 40)
        Me.BtnDoubleHead.TabIndex = 3
        Me.BtnDoubleHead.Text = "Create Double Head Calculation"
        Me.BtnDoubleHead.UseVisualStyleBackColor = True
        '
        'PnlCampaign2
        '
        Me.PnlCampaign2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlCampaign2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlCampaign2.Controls.Add(Me.PnlReading2Details)
        Me.PnlCampaign2.Controls.Add(Me.PnlReading2Results)
        Me.PnlCampaign2.Controls.Add(Me.dgvCampaign2)
        Me.PnlCampaign2.Location = New System.Drawing.Point(595, 301)
        Me.PnlCampaign2.Name = "PnlCampaign2"
        Me.PnlCampaign2.Size = New System.Drawing.Size(580, 289)
        Me.PnlCampaign2.TabIndex = 866
        Me.PnlCampaign2.Visible = False
        '
        'PnlReading2Details
        '
        Me.PnlReading2Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlReading2Details.Controls.Add(Me.LblRead2Date)
        Me.PnlReading2Details.Controls.Add(Me.Label5)
        Me.PnlReading2Details.Controls.Add(Me.LblRead2Time)
        Me.PnlReading2Details.Controls.Add(Me.Label10)
        Me.PnlReading2Details.Controls.Add(Me.LblRead2Location)
        Me.PnlReading2Details.Controls.Add(Me.Label23)
        Me.PnlReading2Details.Controls.Add(Me.LblRead2Borehole)
        Me.PnlReading2Details.Controls.Add(Me.Label25)
        Me.PnlReading2Details.Controls.Add(Me.LblRead2SoilType)
        Me.PnlReading2Details.Controls.Add(Me.LblRead2RCA)
        Me.PnlReading2Details.Controls.Add(Me.Label32)
        Me.PnlReading2Details.Controls.Add(Me.Label34)
        Me.PnlReading2Details.Controls.Add(Me.Label35)
        Me.PnlReading2Details.Controls.Add(Me.Label36)
        Me.PnlReading2Details.Controls.Add(Me.LblRead2Radius)
        Me.PnlReading2Details.Controls.Add(Me.Label40)
        Me.PnlReading2Details.Controls.Add(Me.LblCampaign2Heading)
        Me.PnlReading2Details.Location = New System.Drawing.Point(2, 2)
        Me.PnlReading2Details.Name = "PnlReading2Details"
        Me.PnlReading2Details.Size = New System.Drawing.Size(290, 128)
        Me.PnlReading2Details.TabIndex = 867
        '
        'LblRead2Date
        '
        Me.LblRead2Date.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2Date.ForeColor = System.Drawing.Color.Black
        Me.LblRead2Date.Location = New System.Drawing.Point(215, 23)
        Me.LblRead2Date.Name = "LblRead2Date"
        Me.LblRead2Date.Size = New System.Drawing.Size(70, 18)
        Me.LblRead2Date.TabIndex = 904
        Me.LblRead2Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(180, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 18)
        Me.Label5.TabIndex = 903
        Me.Label5.Text = "Time:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead2Time
        '
        Me.LblRead2Time.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2Time.ForeColor = System.Drawing.Color.Black
        Me.LblRead2Time.Location = New System.Drawing.Point(215, 41)
        Me.LblRead2Time.Name = "LblRead2Time"
        Me.LblRead2Time.Size = New System.Drawing.Size(70, 18)
        Me.LblRead2Time.TabIndex = 902
        Me.LblRead2Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(180, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 18)
        Me.Label10.TabIndex = 901
        Me.Label10.Text = "Date:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead2Location
        '
        Me.LblRead2Location.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2Location.ForeColor = System.Drawing.Color.Black
        Me.LblRead2Location.Location = New System.Drawing.Point(59, 23)
        Me.LblRead2Location.Name = "LblRead2Location"
        Me.LblRead2Location.Size = New System.Drawing.Size(116, 18)
        Me.LblRead2Location.TabIndex = 900
        Me.LblRead2Location.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(2, 41)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 18)
        Me.Label23.TabIndex = 899
        Me.Label23.Text = "Borehole:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead2Borehole
        '
        Me.LblRead2Borehole.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2Borehole.ForeColor = System.Drawing.Color.Black
        Me.LblRead2Borehole.Location = New System.Drawing.Point(59, 41)
        Me.LblRead2Borehole.Name = "LblRead2Borehole"
        Me.LblRead2Borehole.Size = New System.Drawing.Size(116, 18)
        Me.LblRead2Borehole.TabIndex = 898
        Me.LblRead2Borehole.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(2, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 18)
        Me.Label25.TabIndex = 897
        Me.Label25.Text = "Location:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead2SoilType
        '
        Me.LblRead2SoilType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2SoilType.ForeColor = System.Drawing.Color.Black
        Me.LblRead2SoilType.Location = New System.Drawing.Point(194, 84)
        Me.LblRead2SoilType.Name = "LblRead2SoilType"
        Me.LblRead2SoilType.Size = New System.Drawing.Size(42, 18)
        Me.LblRead2SoilType.TabIndex = 896
        Me.LblRead2SoilType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRead2RCA
        '
        Me.LblRead2RCA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2RCA.ForeColor = System.Drawing.Color.Black
        Me.LblRead2RCA.Location = New System.Drawing.Point(194, 104)
        Me.LblRead2RCA.Name = "LblRead2RCA"
        Me.LblRead2RCA.Size = New System.Drawing.Size(42, 18)
        Me.LblRead2RCA.TabIndex = 895
        Me.LblRead2RCA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(240, 104)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(28, 18)
        Me.Label32.TabIndex = 894
        Me.Label32.Text = "cm²"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(30, 104)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(158, 18)
        Me.Label34.TabIndex = 893
        Me.Label34.Text = "Reservoir Cross-Sectional Area"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(57, 84)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(131, 19)
        Me.Label35.TabIndex = 892
        Me.Label35.Text = "Soil Texture Category:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(240, 64)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 18)
        Me.Label36.TabIndex = 891
        Me.Label36.Text = "cm"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRead2Radius
        '
        Me.LblRead2Radius.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2Radius.ForeColor = System.Drawing.Color.Black
        Me.LblRead2Radius.Location = New System.Drawing.Point(194, 64)
        Me.LblRead2Radius.Name = "LblRead2Radius"
        Me.LblRead2Radius.Size = New System.Drawing.Size(42, 18)
        Me.LblRead2Radius.TabIndex = 890
        Me.LblRead2Radius.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(43, 64)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(145, 18)
        Me.Label40.TabIndex = 889
        Me.Label40.Text = "Borehole Radius (a):"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCampaign2Heading
        '
        Me.LblCampaign2Heading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCampaign2Heading.ForeColor = System.Drawing.Color.Navy
        Me.LblCampaign2Heading.Location = New System.Drawing.Point(1, 1)
        Me.LblCampaign2Heading.Name = "LblCampaign2Heading"
        Me.LblCampaign2Heading.Size = New System.Drawing.Size(288, 22)
        Me.LblCampaign2Heading.TabIndex = 880
        Me.LblCampaign2Heading.Text = "10 cm Campaign for Double Head"
        Me.LblCampaign2Heading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlReading2Results
        '
        Me.PnlReading2Results.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PnlReading2Results.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlReading2Results.Controls.Add(Me.LblRead2RateFall)
        Me.PnlReading2Results.Controls.Add(Me.Label14)
        Me.PnlReading2Results.Controls.Add(Me.LblRead2FlowRate)
        Me.PnlReading2Results.Controls.Add(Me.Label16)
        Me.PnlReading2Results.Controls.Add(Me.LblRead2Kfs)
        Me.PnlReading2Results.Controls.Add(Me.Label18)
        Me.PnlReading2Results.Controls.Add(Me.LblKfsUnits10cm)
        Me.PnlReading2Results.Location = New System.Drawing.Point(295, 2)
        Me.PnlReading2Results.Name = "PnlReading2Results"
        Me.PnlReading2Results.Size = New System.Drawing.Size(278, 128)
        Me.PnlReading2Results.TabIndex = 866
        '
        'LblRead2RateFall
        '
        Me.LblRead2RateFall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRead2RateFall.BackColor = System.Drawing.Color.Transparent
        Me.LblRead2RateFall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2RateFall.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRead2RateFall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRead2RateFall.Location = New System.Drawing.Point(163, 34)
        Me.LblRead2RateFall.Name = "LblRead2RateFall"
        Me.LblRead2RateFall.Size = New System.Drawing.Size(98, 21)
        Me.LblRead2RateFall.TabIndex = 88
        Me.LblRead2RateFall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(163, 21)
        Me.Label14.TabIndex = 87
        Me.Label14.Text = "Steady Rate of Fall:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead2FlowRate
        '
        Me.LblRead2FlowRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRead2FlowRate.BackColor = System.Drawing.Color.Transparent
        Me.LblRead2FlowRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2FlowRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRead2FlowRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRead2FlowRate.Location = New System.Drawing.Point(163, 9)
        Me.LblRead2FlowRate.Name = "LblRead2FlowRate"
        Me.LblRead2FlowRate.Size = New System.Drawing.Size(98, 21)
        Me.LblRead2FlowRate.TabIndex = 80
        Me.LblRead2FlowRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(0, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(163, 21)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "Kfs:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead2Kfs
        '
        Me.LblRead2Kfs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRead2Kfs.BackColor = System.Drawing.Color.Transparent
        Me.LblRead2Kfs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead2Kfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRead2Kfs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRead2Kfs.Location = New System.Drawing.Point(163, 60)
        Me.LblRead2Kfs.Name = "LblRead2Kfs"
        Me.LblRead2Kfs.Size = New System.Drawing.Size(98, 21)
        Me.LblRead2Kfs.TabIndex = 82
        Me.LblRead2Kfs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(163, 21)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "Steady Flow Rate:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKfsUnits10cm
        '
        Me.LblKfsUnits10cm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKfsUnits10cm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKfsUnits10cm.Location = New System.Drawing.Point(2, 94)
        Me.LblKfsUnits10cm.Name = "LblKfsUnits10cm"
        Me.LblKfsUnits10cm.Size = New System.Drawing.Size(259, 20)
        Me.LblKfsUnits10cm.TabIndex = 85
        Me.LblKfsUnits10cm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvCampaign2
        '
        Me.dgvCampaign2.AllowUserToAddRows = False
        Me.dgvCampaign2.AllowUserToOrderColumns = True
        Me.dgvCampaign2.AllowUserToResizeRows = False
        Me.dgvCampaign2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCampaign2.BackgroundColor = System.Drawing.Color.Azure
        Me.dgvCampaign2.ColumnHeadersHeight = 36
        Me.dgvCampaign2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCampaign2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRead2Time, Me.colRead2Elapsed, Me.colRead2Level, Me.colRead2Consumed, Me.colRead2Rate, Me.colRead2FlowRate, Me.colRead2RSquared})
        Me.dgvCampaign2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvCampaign2.Location = New System.Drawing.Point(2, 132)
        Me.dgvCampaign2.MultiSelect = False
        Me.dgvCampaign2.Name = "dgvCampaign2"
        Me.dgvCampaign2.ReadOnly = True
        Me.dgvCampaign2.RowHeadersVisible = False
        Me.dgvCampaign2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCampaign2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCampaign2.ShowCellToolTips = False
        Me.dgvCampaign2.Size = New System.Drawing.Size(569, 150)
        Me.dgvCampaign2.TabIndex = 11
        '
        'PnlCampaign1
        '
        Me.PnlCampaign1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlCampaign1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlCampaign1.Controls.Add(Me.PnlReading1Details)
        Me.PnlCampaign1.Controls.Add(Me.PnlReading1Results)
        Me.PnlCampaign1.Controls.Add(Me.dgvCampaign1)
        Me.PnlCampaign1.Location = New System.Drawing.Point(595, 6)
        Me.PnlCampaign1.Name = "PnlCampaign1"
        Me.PnlCampaign1.Size = New System.Drawing.Size(580, 289)
        Me.PnlCampaign1.TabIndex = 867
        Me.PnlCampaign1.Visible = False
        '
        'PnlReading1Details
        '
        Me.PnlReading1Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlReading1Details.Controls.Add(Me.LblRead1Date)
        Me.PnlReading1Details.Controls.Add(Me.Label15)
        Me.PnlReading1Details.Controls.Add(Me.LblRead1Time)
        Me.PnlReading1Details.Controls.Add(Me.Label19)
        Me.PnlReading1Details.Controls.Add(Me.LblRead1Location)
        Me.PnlReading1Details.Controls.Add(Me.Label6)
        Me.PnlReading1Details.Controls.Add(Me.LblRead1Borehole)
        Me.PnlReading1Details.Controls.Add(Me.Label3)
        Me.PnlReading1Details.Controls.Add(Me.LblCampaign1Heading)
        Me.PnlReading1Details.Controls.Add(Me.LblRead1SoilType)
        Me.PnlReading1Details.Controls.Add(Me.LblRead1RCA)
        Me.PnlReading1Details.Controls.Add(Me.Label21)
        Me.PnlReading1Details.Controls.Add(Me.Label22)
        Me.PnlReading1Details.Controls.Add(Me.Label26)
        Me.PnlReading1Details.Controls.Add(Me.Label27)
        Me.PnlReading1Details.Controls.Add(Me.LblRead1Radius)
        Me.PnlReading1Details.Controls.Add(Me.Label29)
        Me.PnlReading1Details.Location = New System.Drawing.Point(2, 2)
        Me.PnlReading1Details.Name = "PnlReading1Details"
        Me.PnlReading1Details.Size = New System.Drawing.Size(290, 128)
        Me.PnlReading1Details.TabIndex = 867
        '
        'LblRead1Date
        '
        Me.LblRead1Date.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1Date.ForeColor = System.Drawing.Color.Black
        Me.LblRead1Date.Location = New System.Drawing.Point(215, 23)
        Me.LblRead1Date.Name = "LblRead1Date"
        Me.LblRead1Date.Size = New System.Drawing.Size(70, 18)
        Me.LblRead1Date.TabIndex = 888
        Me.LblRead1Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(180, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 18)
        Me.Label15.TabIndex = 887
        Me.Label15.Text = "Time:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead1Time
        '
        Me.LblRead1Time.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1Time.ForeColor = System.Drawing.Color.Black
        Me.LblRead1Time.Location = New System.Drawing.Point(215, 41)
        Me.LblRead1Time.Name = "LblRead1Time"
        Me.LblRead1Time.Size = New System.Drawing.Size(70, 18)
        Me.LblRead1Time.TabIndex = 886
        Me.LblRead1Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(180, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 18)
        Me.Label19.TabIndex = 885
        Me.Label19.Text = "Date:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead1Location
        '
        Me.LblRead1Location.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1Location.ForeColor = System.Drawing.Color.Black
        Me.LblRead1Location.Location = New System.Drawing.Point(59, 23)
        Me.LblRead1Location.Name = "LblRead1Location"
        Me.LblRead1Location.Size = New System.Drawing.Size(116, 18)
        Me.LblRead1Location.TabIndex = 884
        Me.LblRead1Location.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(2, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 18)
        Me.Label6.TabIndex = 883
        Me.Label6.Text = "Borehole:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead1Borehole
        '
        Me.LblRead1Borehole.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1Borehole.ForeColor = System.Drawing.Color.Black
        Me.LblRead1Borehole.Location = New System.Drawing.Point(60, 41)
        Me.LblRead1Borehole.Name = "LblRead1Borehole"
        Me.LblRead1Borehole.Size = New System.Drawing.Size(115, 18)
        Me.LblRead1Borehole.TabIndex = 882
        Me.LblRead1Borehole.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(2, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 881
        Me.Label3.Text = "Location:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCampaign1Heading
        '
        Me.LblCampaign1Heading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCampaign1Heading.ForeColor = System.Drawing.Color.Navy
        Me.LblCampaign1Heading.Location = New System.Drawing.Point(1, 1)
        Me.LblCampaign1Heading.Name = "LblCampaign1Heading"
        Me.LblCampaign1Heading.Size = New System.Drawing.Size(288, 22)
        Me.LblCampaign1Heading.TabIndex = 880
        Me.LblCampaign1Heading.Text = "5 cm Campaign for Double Head"
        Me.LblCampaign1Heading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRead1SoilType
        '
        Me.LblRead1SoilType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1SoilType.ForeColor = System.Drawing.Color.Black
        Me.LblRead1SoilType.Location = New System.Drawing.Point(194, 84)
        Me.LblRead1SoilType.Name = "LblRead1SoilType"
        Me.LblRead1SoilType.Size = New System.Drawing.Size(42, 18)
        Me.LblRead1SoilType.TabIndex = 879
        Me.LblRead1SoilType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRead1RCA
        '
        Me.LblRead1RCA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1RCA.ForeColor = System.Drawing.Color.Black
        Me.LblRead1RCA.Location = New System.Drawing.Point(194, 104)
        Me.LblRead1RCA.Name = "LblRead1RCA"
        Me.LblRead1RCA.Size = New System.Drawing.Size(42, 18)
        Me.LblRead1RCA.TabIndex = 878
        Me.LblRead1RCA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(240, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 18)
        Me.Label21.TabIndex = 877
        Me.Label21.Text = "cm²"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(30, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(158, 18)
        Me.Label22.TabIndex = 876
        Me.Label22.Text = "Reservoir Cross-Sectional Area"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(57, 84)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(131, 19)
        Me.Label26.TabIndex = 870
        Me.Label26.Text = "Soil Texture Category:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(240, 64)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(28, 18)
        Me.Label27.TabIndex = 869
        Me.Label27.Text = "cm"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRead1Radius
        '
        Me.LblRead1Radius.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1Radius.ForeColor = System.Drawing.Color.Black
        Me.LblRead1Radius.Location = New System.Drawing.Point(194, 64)
        Me.LblRead1Radius.Name = "LblRead1Radius"
        Me.LblRead1Radius.Size = New System.Drawing.Size(42, 18)
        Me.LblRead1Radius.TabIndex = 868
        Me.LblRead1Radius.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(43, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(145, 18)
        Me.Label29.TabIndex = 867
        Me.Label29.Text = "Borehole Radius (a):"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlReading1Results
        '
        Me.PnlReading1Results.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PnlReading1Results.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlReading1Results.Controls.Add(Me.LblRead1RateFall)
        Me.PnlReading1Results.Controls.Add(Me.Label31)
        Me.PnlReading1Results.Controls.Add(Me.LblRead1FlowRate)
        Me.PnlReading1Results.Controls.Add(Me.Label33)
        Me.PnlReading1Results.Controls.Add(Me.LblRead1Kfs)
        Me.PnlReading1Results.Controls.Add(Me.Label37)
        Me.PnlReading1Results.Controls.Add(Me.cbKfsUnit1)
        Me.PnlReading1Results.Controls.Add(Me.cbKfsUnit2)
        Me.PnlReading1Results.Controls.Add(Me.Label38)
        Me.PnlReading1Results.Location = New System.Drawing.Point(295, 2)
        Me.PnlReading1Results.Name = "PnlReading1Results"
        Me.PnlReading1Results.Size = New System.Drawing.Size(278, 128)
        Me.PnlReading1Results.TabIndex = 866
        '
        'LblRead1RateFall
        '
        Me.LblRead1RateFall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRead1RateFall.BackColor = System.Drawing.Color.Transparent
        Me.LblRead1RateFall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1RateFall.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRead1RateFall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRead1RateFall.Location = New System.Drawing.Point(163, 34)
        Me.LblRead1RateFall.Name = "LblRead1RateFall"
        Me.LblRead1RateFall.Size = New System.Drawing.Size(98, 21)
        Me.LblRead1RateFall.TabIndex = 88
        Me.LblRead1RateFall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(0, 34)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(163, 21)
        Me.Label31.TabIndex = 87
        Me.Label31.Text = "Steady Rate of Fall:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead1FlowRate
        '
        Me.LblRead1FlowRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRead1FlowRate.BackColor = System.Drawing.Color.Transparent
        Me.LblRead1FlowRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1FlowRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRead1FlowRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRead1FlowRate.Location = New System.Drawing.Point(163, 9)
        Me.LblRead1FlowRate.Name = "LblRead1FlowRate"
        Me.LblRead1FlowRate.Size = New System.Drawing.Size(98, 21)
        Me.LblRead1FlowRate.TabIndex = 80
        Me.LblRead1FlowRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(0, 60)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(163, 21)
        Me.Label33.TabIndex = 48
        Me.Label33.Text = "Kfs:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead1Kfs
        '
        Me.LblRead1Kfs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRead1Kfs.BackColor = System.Drawing.Color.Transparent
        Me.LblRead1Kfs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRead1Kfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRead1Kfs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblRead1Kfs.Location = New System.Drawing.Point(163, 60)
        Me.LblRead1Kfs.Name = "LblRead1Kfs"
        Me.LblRead1Kfs.Size = New System.Drawing.Size(98, 21)
        Me.LblRead1Kfs.TabIndex = 82
        Me.LblRead1Kfs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(0, 9)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(163, 21)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "Steady Flow Rate:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbKfsUnit1
        '
        Me.cbKfsUnit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbKfsUnit1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKfsUnit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKfsUnit1.FormattingEnabled = True
        Me.cbKfsUnit1.Items.AddRange(New Object() {"Inches", "mm", "cm", "Meters"})
        Me.cbKfsUnit1.Location = New System.Drawing.Point(73, 90)
        Me.cbKfsUnit1.Name = "cbKfsUnit1"
        Me.cbKfsUnit1.Size = New System.Drawing.Size(91, 28)
        Me.cbKfsUnit1.TabIndex = 6
        '
        'cbKfsUnit2
        '
        Me.cbKfsUnit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbKfsUnit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKfsUnit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKfsUnit2.FormattingEnabled = True
        Me.cbKfsUnit2.Items.AddRange(New Object() {"sec", "min", "hour", "day"})
        Me.cbKfsUnit2.Location = New System.Drawing.Point(181, 90)
        Me.cbKfsUnit2.Name = "cbKfsUnit2"
        Me.cbKfsUnit2.Size = New System.Drawing.Size(80, 28)
        Me.cbKfsUnit2.TabIndex = 7
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(166, 94)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 20)
        Me.Label38.TabIndex = 85
        Me.Label38.Text = "/"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvCampaign1
        '
        Me.dgvCampaign1.AllowUserToAddRows = False
        Me.dgvCampaign1.AllowUserToOrderColumns = True
        Me.dgvCampaign1.AllowUserToResizeRows = False
        Me.dgvCampaign1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCampaign1.BackgroundColor = System.Drawing.Color.Azure
        Me.dgvCampaign1.ColumnHeadersHeight = 36
        Me.dgvCampaign1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCampaign1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRead1Time, Me.colRead1Elapsed, Me.colRead1Level, Me.colRead1Consumed, Me.colRead1Rate, Me.colRead1FlowRate, Me.colRSquared})
        Me.dgvCampaign1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvCampaign1.Location = New System.Drawing.Point(2, 132)
        Me.dgvCampaign1.MultiSelect = False
        Me.dgvCampaign1.Name = "dgvCampaign1"
        Me.dgvCampaign1.ReadOnly = True
        Me.dgvCampaign1.RowHeadersVisible = False
        Me.dgvCampaign1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCampaign1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCampaign1.ShowCellToolTips = False
        Me.dgvCampaign1.Size = New System.Drawing.Size(569, 150)
        Me.dgvCampaign1.TabIndex = 8
        '
        'PnlDoubleResults
        '
        Me.PnlDoubleResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlDoubleResults.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlDoubleResults.Controls.Add(Me.PnlResultsAverage)
        Me.PnlDoubleResults.Controls.Add(Me.PnlResultsDouble)
        Me.PnlDoubleResults.Controls.Add(Me.LblDoubleInvalid)
        Me.PnlDoubleResults.Location = New System.Drawing.Point(595, 597)
        Me.PnlDoubleResults.Name = "PnlDoubleResults"
        Me.PnlDoubleResults.Size = New System.Drawing.Size(478, 106)
        Me.PnlDoubleResults.TabIndex = 868
        Me.PnlDoubleResults.Visible = False
        '
        'PnlResultsAverage
        '
        Me.PnlResultsAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PnlResultsAverage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlResultsAverage.Controls.Add(Me.Label2)
        Me.PnlResultsAverage.Controls.Add(Me.LblKfsAverage)
        Me.PnlResultsAverage.Controls.Add(Me.Label20)
        Me.PnlResultsAverage.Controls.Add(Me.LblPhimAverage)
        Me.PnlResultsAverage.Controls.Add(Me.LblAverageMethod)
        Me.PnlResultsAverage.Controls.Add(Me.LblKfsUnitsAverage)
        Me.PnlResultsAverage.Controls.Add(Me.Label13)
        Me.PnlResultsAverage.Location = New System.Drawing.Point(244, 3)
        Me.PnlResultsAverage.Name = "PnlResultsAverage"
        Me.PnlResultsAverage.Size = New System.Drawing.Size(219, 100)
        Me.PnlResultsAverage.TabIndex = 870
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(165, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 21)
        Me.Label2.TabIndex = 893
        Me.Label2.Text = "cm²/min"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblKfsAverage
        '
        Me.LblKfsAverage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKfsAverage.BackColor = System.Drawing.Color.Transparent
        Me.LblKfsAverage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKfsAverage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKfsAverage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblKfsAverage.Location = New System.Drawing.Point(61, 48)
        Me.LblKfsAverage.Name = "LblKfsAverage"
        Me.LblKfsAverage.Size = New System.Drawing.Size(103, 21)
        Me.LblKfsAverage.TabIndex = 892
        Me.LblKfsAverage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 21)
        Me.Label20.TabIndex = 891
        Me.Label20.Text = "Φm:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPhimAverage
        '
        Me.LblPhimAverage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPhimAverage.BackColor = System.Drawing.Color.Transparent
        Me.LblPhimAverage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPhimAverage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPhimAverage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPhimAverage.Location = New System.Drawing.Point(61, 23)
        Me.LblPhimAverage.Name = "LblPhimAverage"
        Me.LblPhimAverage.Size = New System.Drawing.Size(103, 21)
        Me.LblPhimAverage.TabIndex = 890
        Me.LblPhimAverage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAverageMethod
        '
        Me.LblAverageMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAverageMethod.ForeColor = System.Drawing.Color.Navy
        Me.LblAverageMethod.Location = New System.Drawing.Point(11, 1)
        Me.LblAverageMethod.Name = "LblAverageMethod"
        Me.LblAverageMethod.Size = New System.Drawing.Size(188, 22)
        Me.LblAverageMethod.TabIndex = 883
        Me.LblAverageMethod.Text = "Average Method"
        Me.LblAverageMethod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKfsUnitsAverage
        '
        Me.LblKfsUnitsAverage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKfsUnitsAverage.Location = New System.Drawing.Point(14, 72)
        Me.LblKfsUnitsAverage.Name = "LblKfsUnitsAverage"
        Me.LblKfsUnitsAverage.Size = New System.Drawing.Size(188, 20)
        Me.LblKfsUnitsAverage.TabIndex = 90
        Me.LblKfsUnitsAverage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 21)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "Kfs:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlResultsDouble
        '
        Me.PnlResultsDouble.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PnlResultsDouble.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlResultsDouble.Controls.Add(Me.Label4)
        Me.PnlResultsDouble.Controls.Add(Me.LblKfsUnitsDouble)
        Me.PnlResultsDouble.Controls.Add(Me.LblKfsDouble)
        Me.PnlResultsDouble.Controls.Add(Me.Label1)
        Me.PnlResultsDouble.Controls.Add(Me.Label11)
        Me.PnlResultsDouble.Controls.Add(Me.LblPhimDouble)
        Me.PnlResultsDouble.Controls.Add(Me.LblDoubleMethod)
        Me.PnlResultsDouble.Location = New System.Drawing.Point(13, 3)
        Me.PnlResultsDouble.Name = "PnlResultsDouble"
        Me.PnlResultsDouble.Size = New System.Drawing.Size(219, 100)
        Me.PnlResultsDouble.TabIndex = 869
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(162, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 21)
        Me.Label4.TabIndex = 894
        Me.Label4.Text = "cm²/min"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblKfsUnitsDouble
        '
        Me.LblKfsUnitsDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKfsUnitsDouble.Location = New System.Drawing.Point(14, 72)
        Me.LblKfsUnitsDouble.Name = "LblKfsUnitsDouble"
        Me.LblKfsUnitsDouble.Size = New System.Drawing.Size(185, 20)
        Me.LblKfsUnitsDouble.TabIndex = 90
        Me.LblKfsUnitsDouble.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKfsDouble
        '
        Me.LblKfsDouble.BackColor = System.Drawing.Color.Transparent
        Me.LblKfsDouble.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKfsDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKfsDouble.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblKfsDouble.Location = New System.Drawing.Point(61, 48)
        Me.LblKfsDouble.Name = "LblKfsDouble"
        Me.LblKfsDouble.Size = New System.Drawing.Size(101, 21)
        Me.LblKfsDouble.TabIndex = 89
        Me.LblKfsDouble.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 21)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Kfs:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 21)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "Φm:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPhimDouble
        '
        Me.LblPhimDouble.BackColor = System.Drawing.Color.Transparent
        Me.LblPhimDouble.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPhimDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPhimDouble.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPhimDouble.Location = New System.Drawing.Point(61, 23)
        Me.LblPhimDouble.Name = "LblPhimDouble"
        Me.LblPhimDouble.Size = New System.Drawing.Size(101, 21)
        Me.LblPhimDouble.TabIndex = 92
        Me.LblPhimDouble.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDoubleMethod
        '
        Me.LblDoubleMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDoubleMethod.ForeColor = System.Drawing.Color.Navy
        Me.LblDoubleMethod.Location = New System.Drawing.Point(11, 1)
        Me.LblDoubleMethod.Name = "LblDoubleMethod"
        Me.LblDoubleMethod.Size = New System.Drawing.Size(188, 22)
        Me.LblDoubleMethod.TabIndex = 881
        Me.LblDoubleMethod.Text = "Double Head Method"
        Me.LblDoubleMethod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDoubleInvalid
        '
        Me.LblDoubleInvalid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDoubleInvalid.ForeColor = System.Drawing.Color.Maroon
        Me.LblDoubleInvalid.Location = New System.Drawing.Point(50, 25)
        Me.LblDoubleInvalid.Name = "LblDoubleInvalid"
        Me.LblDoubleInvalid.Size = New System.Drawing.Size(380, 60)
        Me.LblDoubleInvalid.TabIndex = 878
        Me.LblDoubleInvalid.Text = "Invalid Single Head Readings Message"
        Me.LblDoubleInvalid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDoubleInvalid.Visible = False
        '
        'BtnSaveDouble
        '
        Me.BtnSaveDouble.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.BtnSaveDouble.Enabled = False
        Me.BtnSaveDouble.Location = New System.Drawing.Point(1079, 597)
        Me.BtnSaveDouble.Name = "BtnSaveDouble"
        Me.BtnSaveDouble.Size = New System.Drawing.Size(100, 45)
        Me.BtnSaveDouble.TabIndex = 16
        Me.BtnSaveDouble.Text = "Save Double Head Results"
        Me.BtnSaveDouble.UseVisualStyleBackColor = False
        Me.BtnSaveDouble.Visible = False
        '
        'BtnFilterCampaigns
        '
        Me.BtnFilterCampaigns.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFilterCampaigns.Location = New System.Drawing.Point(14, 82)
        Me.BtnFilterCampaigns.Name = "BtnFilterCampaigns"
        Me.BtnFilterCampaigns.Size = New System.Drawing.Size(268, 29)
        Me.BtnFilterCampaigns.TabIndex = 4
        Me.BtnFilterCampaigns.Text = "View Campaigns from All Locations and Boreholes"
        Me.BtnFilterCampaigns.UseVisualStyleBackColor = True
        '
        'BtnDiscardCampaign
        '
        Me.BtnDiscardCampaign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDiscardCampaign.Enabled = False
        Me.BtnDiscardCampaign.Location = New System.Drawing.Point(490, 668)
        Me.BtnDiscardCampaign.Name = "BtnDiscardCampaign"
        Me.BtnDiscardCampaign.Size = New System.Drawing.Size(94, 35)
        Me.BtnDiscardCampaign.TabIndex = 869
        Me.BtnDiscardCampaign.Text = "Discard Campaign"
        Me.BtnDiscardCampaign.UseVisualStyleBackColor = True
        Me.BtnDiscardCampaign.Visible = False
        '
        'BtnSelectCampaign
        '
        Me.BtnSelectCampaign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSelectCampaign.Enabled = False
        Me.BtnSelectCampaign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelectCampaign.Location = New System.Drawing.Point(14, 668)
        Me.BtnSelectCampaign.Name = "BtnSelectCampaign"
        Me.BtnSelectCampaign.Size = New System.Drawing.Size(341, 35)
        Me.BtnSelectCampaign.TabIndex = 871
        Me.BtnSelectCampaign.Text = "Use the selected campaign for Double Head calculation"
        Me.BtnSelectCampaign.UseVisualStyleBackColor = True
        Me.BtnSelectCampaign.Visible = False
        '
        'BtnViewCampaigns
        '
        Me.BtnViewCampaigns.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnViewCampaigns.Location = New System.Drawing.Point(363, 6)
        Me.BtnViewCampaigns.Name = "BtnViewCampaigns"
        Me.BtnViewCampaigns.Size = New System.Drawing.Size(110, 40)
        Me.BtnViewCampaigns.TabIndex = 873
        Me.BtnViewCampaigns.Text = "View Campaigns"
        Me.BtnViewCampaigns.UseVisualStyleBackColor = True
        '
        'cbxFilterForSteadyState
        '
        Me.cbxFilterForSteadyState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxFilterForSteadyState.Checked = True
        Me.cbxFilterForSteadyState.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxFilterForSteadyState.Location = New System.Drawing.Point(340, 61)
        Me.cbxFilterForSteadyState.Name = "cbxFilterForSteadyState"
        Me.cbxFilterForSteadyState.Size = New System.Drawing.Size(243, 20)
        Me.cbxFilterForSteadyState.TabIndex = 874
        Me.cbxFilterForSteadyState.Text = "Only show campaigns with Steady Flow Rates"
        Me.cbxFilterForSteadyState.UseVisualStyleBackColor = True
        '
        'gbxCampaignNotes
        '
        Me.gbxCampaignNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxCampaignNotes.Controls.Add(Me.tbReadingNotes)
        Me.gbxCampaignNotes.Location = New System.Drawing.Point(595, 597)
        Me.gbxCampaignNotes.Name = "gbxCampaignNotes"
        Me.gbxCampaignNotes.Size = New System.Drawing.Size(478, 106)
        Me.gbxCampaignNotes.TabIndex = 875
        Me.gbxCampaignNotes.TabStop = False
        Me.gbxCampaignNotes.Text = "Reading Notes"
        Me.gbxCampaignNotes.Visible = False
        '
        'tbReadingNotes
        '
        Me.tbReadingNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbReadingNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbReadingNotes.ForeColor = System.Drawing.Color.Black
        Me.tbReadingNotes.Location = New System.Drawing.Point(7, 18)
        Me.tbReadingNotes.MaxLength = 5
        Me.tbReadingNotes.Multiline = True
        Me.tbReadingNotes.Name = "tbReadingNotes"
        Me.tbReadingNotes.ReadOnly = True
        Me.tbReadingNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbReadingNotes.Size = New System.Drawing.Size(465, 80)
        Me.tbReadingNotes.TabIndex = 864
        '
        'cbxFilterForSaved
        '
        Me.cbxFilterForSaved.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxFilterForSaved.Checked = True
        Me.cbxFilterForSaved.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxFilterForSaved.Location = New System.Drawing.Point(340, 87)
        Me.cbxFilterForSaved.Name = "cbxFilterForSaved"
        Me.cbxFilterForSaved.Size = New System.Drawing.Size(243, 20)
        Me.cbxFilterForSaved.TabIndex = 876
        Me.cbxFilterForSaved.Text = "Only show campaigns that were saved"
        Me.cbxFilterForSaved.UseVisualStyleBackColor = True
        '
        'tmrStartup
        '
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.SystemColors.Control
        Me.BtnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(1079, 657)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 45)
        Me.BtnExit.TabIndex = 879
        Me.BtnExit.Text = "Close"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'colRead1Time
        '
        Me.colRead1Time.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead1Time.DefaultCellStyle = DataGridViewCellStyle3
        Me.colRead1Time.FillWeight = 50.0!
        Me.colRead1Time.HeaderText = "Reading Time"
        Me.colRead1Time.Name = "colRead1Time"
        Me.colRead1Time.ReadOnly = True
        Me.colRead1Time.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead1Elapsed
        '
        Me.colRead1Elapsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead1Elapsed.DefaultCellStyle = DataGridViewCellStyle4
        Me.colRead1Elapsed.FillWeight = 35.0!
        Me.colRead1Elapsed.HeaderText = "Elapsed Time (seconcds)"
        Me.colRead1Elapsed.Name = "colRead1Elapsed"
        Me.colRead1Elapsed.ReadOnly = True
        Me.colRead1Elapsed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead1Level
        '
        Me.colRead1Level.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead1Level.DefaultCellStyle = DataGridViewCellStyle5
        Me.colRead1Level.FillWeight = 50.0!
        Me.colRead1Level.HeaderText = "Reservoir Level (cm)"
        Me.colRead1Level.Name = "colRead1Level"
        Me.colRead1Level.ReadOnly = True
        Me.colRead1Level.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead1Consumed
        '
        Me.colRead1Consumed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead1Consumed.DefaultCellStyle = DataGridViewCellStyle6
        Me.colRead1Consumed.FillWeight = 35.0!
        Me.colRead1Consumed.HeaderText = "Interval Level of Fall (cm)"
        Me.colRead1Consumed.Name = "colRead1Consumed"
        Me.colRead1Consumed.ReadOnly = True
        Me.colRead1Consumed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead1Rate
        '
        Me.colRead1Rate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead1Rate.DefaultCellStyle = DataGridViewCellStyle7
        Me.colRead1Rate.FillWeight = 45.0!
        Me.colRead1Rate.HeaderText = "Rate of Fall (cm/min)"
        Me.colRead1Rate.Name = "colRead1Rate"
        Me.colRead1Rate.ReadOnly = True
        Me.colRead1Rate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colRead1Rate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead1FlowRate
        '
        Me.colRead1FlowRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRead1FlowRate.FillWeight = 40.0!
        Me.colRead1FlowRate.HeaderText = "Flow Rate (ml/min)"
        Me.colRead1FlowRate.Name = "colRead1FlowRate"
        Me.colRead1FlowRate.ReadOnly = True
        '
        'colRSquared
        '
        Me.colRSquared.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRSquared.FillWeight = 25.0!
        Me.colRSquared.HeaderText = "R Squared"
        Me.colRSquared.Name = "colRSquared"
        Me.colRSquared.ReadOnly = True
        '
        'colRead2Time
        '
        Me.colRead2Time.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead2Time.DefaultCellStyle = DataGridViewCellStyle8
        Me.colRead2Time.FillWeight = 50.0!
        Me.colRead2Time.HeaderText = "Reading Time"
        Me.colRead2Time.Name = "colRead2Time"
        Me.colRead2Time.ReadOnly = True
        Me.colRead2Time.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead2Elapsed
        '
        Me.colRead2Elapsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead2Elapsed.DefaultCellStyle = DataGridViewCellStyle9
        Me.colRead2Elapsed.FillWeight = 35.0!
        Me.colRead2Elapsed.HeaderText = "Elapsed Time (seconds)"
        Me.colRead2Elapsed.Name = "colRead2Elapsed"
        Me.colRead2Elapsed.ReadOnly = True
        Me.colRead2Elapsed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead2Level
        '
        Me.colRead2Level.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead2Level.DefaultCellStyle = DataGridViewCellStyle10
        Me.colRead2Level.FillWeight = 50.0!
        Me.colRead2Level.HeaderText = "Reservoir Level (cm)"
        Me.colRead2Level.Name = "colRead2Level"
        Me.colRead2Level.ReadOnly = True
        Me.colRead2Level.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead2Consumed
        '
        Me.colRead2Consumed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead2Consumed.DefaultCellStyle = DataGridViewCellStyle11
        Me.colRead2Consumed.FillWeight = 35.0!
        Me.colRead2Consumed.HeaderText = "Interval Level of Fall (cm)"
        Me.colRead2Consumed.Name = "colRead2Consumed"
        Me.colRead2Consumed.ReadOnly = True
        Me.colRead2Consumed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead2Rate
        '
        Me.colRead2Rate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRead2Rate.DefaultCellStyle = DataGridViewCellStyle12
        Me.colRead2Rate.FillWeight = 45.0!
        Me.colRead2Rate.HeaderText = "Rate of Fall (cm/min)"
        Me.colRead2Rate.Name = "colRead2Rate"
        Me.colRead2Rate.ReadOnly = True
        Me.colRead2Rate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colRead2Rate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRead2FlowRate
        '
        Me.colRead2FlowRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRead2FlowRate.FillWeight = 40.0!
        Me.colRead2FlowRate.HeaderText = "Flow Rate (ml/min)"
        Me.colRead2FlowRate.Name = "colRead2FlowRate"
        Me.colRead2FlowRate.ReadOnly = True
        '
        'colRead2RSquared
        '
        Me.colRead2RSquared.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRead2RSquared.FillWeight = 25.0!
        Me.colRead2RSquared.HeaderText = "R Squared"
        Me.colRead2RSquared.Name = "colRead2RSquared"
        Me.colRead2RSquared.ReadOnly = True
        '
        'colLocation
        '
        Me.colLocation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colLocation.DefaultCellStyle = DataGridViewCellStyle13
        Me.colLocation.FillWeight = 50.0!
        Me.colLocation.HeaderText = "Location"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.ReadOnly = True
        Me.colLocation.Visible = False
        '
        'colBorehole
        '
        Me.colBorehole.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colBorehole.DefaultCellStyle = DataGridViewCellStyle14
        Me.colBorehole.FillWeight = 50.0!
        Me.colBorehole.HeaderText = "Borehole"
        Me.colBorehole.Name = "colBorehole"
        Me.colBorehole.ReadOnly = True
        Me.colBorehole.Visible = False
        '
        'colBoreholeReadingIndex
        '
        Me.colBoreholeReadingIndex.HeaderText = "Index"
        Me.colBoreholeReadingIndex.Name = "colBoreholeReadingIndex"
        Me.colBoreholeReadingIndex.ReadOnly = True
        Me.colBoreholeReadingIndex.Visible = False
        '
        'colTypeNum
        '
        Me.colTypeNum.HeaderText = "1=Dbl,2=5cm,3=10cm"
        Me.colTypeNum.Name = "colTypeNum"
        Me.colTypeNum.ReadOnly = True
        Me.colTypeNum.Visible = False
        '
        'colDate
        '
        Me.colDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colDate.DefaultCellStyle = DataGridViewCellStyle15
        Me.colDate.FillWeight = 25.0!
        Me.colDate.HeaderText = "Date"
        Me.colDate.MinimumWidth = 70
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        '
        'colTime
        '
        Me.colTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTime.DefaultCellStyle = DataGridViewCellStyle16
        Me.colTime.FillWeight = 25.0!
        Me.colTime.HeaderText = "Time"
        Me.colTime.MinimumWidth = 70
        Me.colTime.Name = "colTime"
        Me.colTime.ReadOnly = True
        '
        'colType
        '
        Me.colType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colType.DefaultCellStyle = DataGridViewCellStyle17
        Me.colType.FillWeight = 25.0!
        Me.colType.HeaderText = "Campaign Type"
        Me.colType.MinimumWidth = 90
        Me.colType.Name = "colType"
        Me.colType.ReadOnly = True
        '
        'colHeadHeight
        '
        Me.colHeadHeight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colHeadHeight.DefaultCellStyle = DataGridViewCellStyle18
        Me.colHeadHeight.FillWeight = 15.0!
        Me.colHeadHeight.HeaderText = "Head Height (cm)"
        Me.colHeadHeight.MinimumWidth = 68
        Me.colHeadHeight.Name = "colHeadHeight"
        Me.colHeadHeight.ReadOnly = True
        '
        'colKsat
        '
        Me.colKsat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colKsat.DefaultCellStyle = DataGridViewCellStyle2
        Me.colKsat.FillWeight = 20.0!
        Me.colKsat.HeaderText = "Kfs (cm/min)"
        Me.colKsat.MinimumWidth = 70
        Me.colKsat.Name = "colKsat"
        Me.colKsat.ReadOnly = True
        Me.colKsat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'FormGuelphViewCampaigns
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 707)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.cbxFilterForSaved)
        Me.Controls.Add(Me.cbxFilterForSteadyState)
        Me.Controls.Add(Me.BtnViewCampaigns)
        Me.Controls.Add(Me.BtnSaveDouble)
        Me.Controls.Add(Me.BtnSelectCampaign)
        Me.Controls.Add(Me.BtnDiscardCampaign)
        Me.Controls.Add(Me.BtnFilterCampaigns)
        Me.Controls.Add(Me.PnlCampaign1)
        Me.Controls.Add(Me.PnlCampaign2)
        Me.Controls.Add(Me.BtnDoubleHead)
        Me.Controls.Add(Me.LblBoreholeLabel)
        Me.Controls.Add(Me.cbBorehole)
        Me.Controls.Add(Me.LblLocationLabel)
        Me.Controls.Add(Me.cbLocation)
        Me.Controls.Add(Me.dgvCampaigns)
        Me.Controls.Add(Me.PnlDoubleResults)
        Me.Controls.Add(Me.gbxCampaignNotes)
        Me.MinimumSize = New System.Drawing.Size(1200, 745)
        Me.Name = "FormGuelphViewCampaigns"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Guelph Reading Campaigns"
        CType(Me.dgvCampaigns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCampaign2.ResumeLayout(False)
        Me.PnlReading2Details.ResumeLayout(False)
        Me.PnlReading2Results.ResumeLayout(False)
        CType(Me.dgvCampaign2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCampaign1.ResumeLayout(False)
        Me.PnlReading1Details.ResumeLayout(False)
        Me.PnlReading1Results.ResumeLayout(False)
        Me.PnlReading1Results.PerformLayout()
        CType(Me.dgvCampaign1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDoubleResults.ResumeLayout(False)
        Me.PnlResultsAverage.ResumeLayout(False)
        Me.PnlResultsDouble.ResumeLayout(False)
        Me.gbxCampaignNotes.ResumeLayout(False)
        Me.gbxCampaignNotes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
