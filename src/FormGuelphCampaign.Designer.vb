<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGuelphCampaign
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
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCurrentLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoubleHeadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.dgvReadings = New System.Windows.Forms.DataGridView()
        Me.colTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTimeInterval = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWaterLevel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIntervalConsumed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colConsumptionRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFlowRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colR2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tmrMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.gbxHeadHeight = New System.Windows.Forms.GroupBox()
        Me.rb5cm = New System.Windows.Forms.RadioButton()
        Me.rb10cm = New System.Windows.Forms.RadioButton()
        Me.gbxRCA = New System.Windows.Forms.GroupBox()
        Me.tbRCA = New System.Windows.Forms.TextBox()
        Me.LblResAreaUnit = New System.Windows.Forms.Label()
        Me.LblRCADefaults = New System.Windows.Forms.Label()
        Me.gbxReadingNotes = New System.Windows.Forms.GroupBox()
        Me.tbCampaignNotes = New System.Windows.Forms.TextBox()
        Me.BtnEditBorehole = New System.Windows.Forms.Button()
        Me.BtnEditLocation = New System.Windows.Forms.Button()
        Me.LblPressureUnit = New System.Windows.Forms.Label()
        Me.BtnAddBorehole = New System.Windows.Forms.Button()
        Me.BtnAddLocation = New System.Windows.Forms.Button()
        Me.cbxAlertSteadyState = New System.Windows.Forms.CheckBox()
        Me.LblSoil = New System.Windows.Forms.Label()
        Me.LblSoilType = New System.Windows.Forms.Label()
        Me.lblBoreholeRadiusUnit = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.LblBoreholeRadius = New System.Windows.Forms.Label()
        Me.lblLocationLabel = New System.Windows.Forms.Label()
        Me.cbLocation = New System.Windows.Forms.ComboBox()
        Me.lblBoreholeLabel = New System.Windows.Forms.Label()
        Me.cbBorehole = New System.Windows.Forms.ComboBox()
        Me.cbxAlertEveryReading = New System.Windows.Forms.CheckBox()
        Me.gbxSteadyFlowRate = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblSSfor = New System.Windows.Forms.Label()
        Me.lblPlusMinus = New System.Windows.Forms.Label()
        Me.tbSSNumIntervals = New System.Windows.Forms.TextBox()
        Me.LblSSDescription = New System.Windows.Forms.Label()
        Me.tbSSr2Percent = New System.Windows.Forms.TextBox()
        Me.lblIntervals = New System.Windows.Forms.Label()
        Me.lblPercentSign = New System.Windows.Forms.Label()
        Me.pnlFlowRate = New System.Windows.Forms.Panel()
        Me.LblRateOfFall = New System.Windows.Forms.Label()
        Me.LblRateOfFallLbl = New System.Windows.Forms.Label()
        Me.lblFlowRate = New System.Windows.Forms.Label()
        Me.lblKfsLbl = New System.Windows.Forms.Label()
        Me.lblKfs = New System.Windows.Forms.Label()
        Me.lblFlowRateLbl = New System.Windows.Forms.Label()
        Me.cbUnitsLength = New System.Windows.Forms.ComboBox()
        Me.cbUnitsTime = New System.Windows.Forms.ComboBox()
        Me.lblKsatPer = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.BtnSaveCampaign = New System.Windows.Forms.Button()
        Me.LblPressure = New System.Windows.Forms.Label()
        Me.PnlChart = New System.Windows.Forms.Panel()
        Me.LblZoom = New System.Windows.Forms.Label()
        Me.LblRight = New System.Windows.Forms.Label()
        Me.LblBottom = New System.Windows.Forms.Label()
        Me.LblTop = New System.Windows.Forms.Label()
        Me.LblLeft = New System.Windows.Forms.Label()
        Me.LblSinceLastValue = New System.Windows.Forms.Label()
        Me.LblSinceLast = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblNextReadingValue = New System.Windows.Forms.Label()
        Me.lblNextReading = New System.Windows.Forms.Label()
        Me.BtnDiscardCampaign = New System.Windows.Forms.Button()
        Me.pbxGuelph = New System.Windows.Forms.PictureBox()
        Me.tmrClose = New System.Windows.Forms.Timer(Me.components)
        Me.PnlSaving = New System.Windows.Forms.Panel()
        Me.LblSaving = New System.Windows.Forms.Label()
        Me.PnlDiscarding = New System.Windows.Forms.Panel()
        Me.LblDiscarding = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxHeadHeight.SuspendLayout()
        Me.gbxRCA.SuspendLayout()
        Me.gbxReadingNotes.SuspendLayout()
        Me.gbxSteadyFlowRate.SuspendLayout()
        Me.pnlFlowRate.SuspendLayout()
        Me.PnlChart.SuspendLayout()
        CType(Me.pbxGuelph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSaving.SuspendLayout()
        Me.PnlDiscarding.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DoubleHeadToolStripMenuItem, Me.LocationsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1184, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenLogFileToolStripMenuItem, Me.ClearCurrentLogToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        Me.FileToolStripMenuItem.Visible = False
        '
        'OpenLogFileToolStripMenuItem
        '
        Me.OpenLogFileToolStripMenuItem.Name = "OpenLogFileToolStripMenuItem"
        Me.OpenLogFileToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.OpenLogFileToolStripMenuItem.Text = "Open Readings File"
        Me.OpenLogFileToolStripMenuItem.Visible = False
        '
        'ClearCurrentLogToolStripMenuItem
        '
        Me.ClearCurrentLogToolStripMenuItem.Name = "ClearCurrentLogToolStripMenuItem"
        Me.ClearCurrentLogToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ClearCurrentLogToolStripMenuItem.Text = "Clear Current Log"
        Me.ClearCurrentLogToolStripMenuItem.Visible = False
        '
        'DoubleHeadToolStripMenuItem
        '
        Me.DoubleHeadToolStripMenuItem.Name = "DoubleHeadToolStripMenuItem"
        Me.DoubleHeadToolStripMenuItem.Size = New System.Drawing.Size(151, 20)
        Me.DoubleHeadToolStripMenuItem.Text = "Double Head Calculation"
        Me.DoubleHeadToolStripMenuItem.Visible = False
        '
        'LocationsToolStripMenuItem
        '
        Me.LocationsToolStripMenuItem.Name = "LocationsToolStripMenuItem"
        Me.LocationsToolStripMenuItem.Size = New System.Drawing.Size(110, 20)
        Me.LocationsToolStripMenuItem.Text = "Locations && Sites"
        '
        'tmrStartup
        '
        '
        'dgvReadings
        '
        Me.dgvReadings.AllowUserToAddRows = False
        Me.dgvReadings.AllowUserToDeleteRows = False
        Me.dgvReadings.AllowUserToResizeColumns = False
        Me.dgvReadings.AllowUserToResizeRows = False
        Me.dgvReadings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvReadings.BackgroundColor = System.Drawing.Color.Azure
        Me.dgvReadings.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReadings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvReadings.ColumnHeadersHeight = 36
        Me.dgvReadings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvReadings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTime, Me.colTimeInterval, Me.colWaterLevel, Me.colIntervalConsumed, Me.colConsumptionRate, Me.colFlowRate, Me.colR2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReadings.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvReadings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvReadings.Location = New System.Drawing.Point(517, 303)
        Me.dgvReadings.MultiSelect = False
        Me.dgvReadings.Name = "dgvReadings"
        Me.dgvReadings.ReadOnly = True
        Me.dgvReadings.RowHeadersVisible = False
        Me.dgvReadings.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgvReadings.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvReadings.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvReadings.ShowCellToolTips = False
        Me.dgvReadings.Size = New System.Drawing.Size(662, 400)
        Me.dgvReadings.TabIndex = 817
        Me.dgvReadings.TabStop = False
        '
        'colTime
        '
        Me.colTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTime.DefaultCellStyle = DataGridViewCellStyle3
        Me.colTime.FillWeight = 50.0!
        Me.colTime.HeaderText = "Reading Time"
        Me.colTime.Name = "colTime"
        Me.colTime.ReadOnly = True
        Me.colTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTimeInterval
        '
        Me.colTimeInterval.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTimeInterval.DefaultCellStyle = DataGridViewCellStyle4
        Me.colTimeInterval.FillWeight = 40.0!
        Me.colTimeInterval.HeaderText = "Elapsed Time (seconds)"
        Me.colTimeInterval.Name = "colTimeInterval"
        Me.colTimeInterval.ReadOnly = True
        Me.colTimeInterval.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colWaterLevel
        '
        Me.colWaterLevel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colWaterLevel.DefaultCellStyle = DataGridViewCellStyle5
        Me.colWaterLevel.FillWeight = 40.0!
        Me.colWaterLevel.HeaderText = "Reservoir Level (cm)"
        Me.colWaterLevel.Name = "colWaterLevel"
        Me.colWaterLevel.ReadOnly = True
        Me.colWaterLevel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colIntervalConsumed
        '
        Me.colIntervalConsumed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colIntervalConsumed.DefaultCellStyle = DataGridViewCellStyle6
        Me.colIntervalConsumed.FillWeight = 45.0!
        Me.colIntervalConsumed.HeaderText = "Interval Level of Fall (cm)"
        Me.colIntervalConsumed.Name = "colIntervalConsumed"
        Me.colIntervalConsumed.ReadOnly = True
        '
        'colConsumptionRate
        '
        Me.colConsumptionRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colConsumptionRate.DefaultCellStyle = DataGridViewCellStyle7
        Me.colConsumptionRate.FillWeight = 40.0!
        Me.colConsumptionRate.HeaderText = "Rate of Fall (cm/min)"
        Me.colConsumptionRate.Name = "colConsumptionRate"
        Me.colConsumptionRate.ReadOnly = True
        Me.colConsumptionRate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colConsumptionRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colFlowRate
        '
        Me.colFlowRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colFlowRate.DefaultCellStyle = DataGridViewCellStyle8
        Me.colFlowRate.FillWeight = 35.0!
        Me.colFlowRate.HeaderText = "Flow Rate (ml/min)"
        Me.colFlowRate.Name = "colFlowRate"
        Me.colFlowRate.ReadOnly = True
        '
        'colR2
        '
        Me.colR2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colR2.DefaultCellStyle = DataGridViewCellStyle9
        Me.colR2.FillWeight = 20.0!
        Me.colR2.HeaderText = "R Squared"
        Me.colR2.Name = "colR2"
        Me.colR2.ReadOnly = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelStyle.Angle = -20
        ChartArea1.AxisX.MajorGrid.Interval = 0R
        ChartArea1.AxisX.MajorGrid.IntervalOffset = 0R
        ChartArea1.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.ScaleView.SizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.Title = "Pressure in cmH2O"
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisY2.MajorGrid.Enabled = False
        ChartArea1.AxisY2.TitleForeColor = System.Drawing.Color.Red
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 94.41489!
        ChartArea1.InnerPlotPosition.Width = 90.31997!
        ChartArea1.InnerPlotPosition.X = 9.68003!
        ChartArea1.InnerPlotPosition.Y = 2.79255!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 94.0!
        ChartArea1.Position.Width = 94.0!
        ChartArea1.Position.X = 3.0!
        ChartArea1.Position.Y = 3.0!
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Blue
        Series1.IsVisibleInLegend = False
        Series1.MarkerColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series1.Name = "Pressure"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int64
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(662, 275)
        Me.Chart1.TabIndex = 818
        Me.Chart1.TabStop = False
        Me.Chart1.Text = "Chart1"
        '
        'tmrMonitor
        '
        Me.tmrMonitor.Interval = 500
        '
        'gbxHeadHeight
        '
        Me.gbxHeadHeight.Controls.Add(Me.rb5cm)
        Me.gbxHeadHeight.Controls.Add(Me.rb10cm)
        Me.gbxHeadHeight.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbxHeadHeight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbxHeadHeight.Location = New System.Drawing.Point(11, 290)
        Me.gbxHeadHeight.Name = "gbxHeadHeight"
        Me.gbxHeadHeight.Size = New System.Drawing.Size(260, 42)
        Me.gbxHeadHeight.TabIndex = 926
        Me.gbxHeadHeight.TabStop = False
        Me.gbxHeadHeight.Text = "Head Height"
        '
        'rb5cm
        '
        Me.rb5cm.AutoSize = True
        Me.rb5cm.Checked = True
        Me.rb5cm.ForeColor = System.Drawing.Color.Black
        Me.rb5cm.Location = New System.Drawing.Point(101, 16)
        Me.rb5cm.Name = "rb5cm"
        Me.rb5cm.Size = New System.Drawing.Size(48, 17)
        Me.rb5cm.TabIndex = 7
        Me.rb5cm.TabStop = True
        Me.rb5cm.Text = "5 cm"
        Me.rb5cm.UseVisualStyleBackColor = True
        '
        'rb10cm
        '
        Me.rb10cm.AutoSize = True
        Me.rb10cm.ForeColor = System.Drawing.Color.Black
        Me.rb10cm.Location = New System.Drawing.Point(180, 16)
        Me.rb10cm.Name = "rb10cm"
        Me.rb10cm.Size = New System.Drawing.Size(54, 17)
        Me.rb10cm.TabIndex = 8
        Me.rb10cm.Text = "10 cm"
        Me.rb10cm.UseVisualStyleBackColor = True
        '
        'gbxRCA
        '
        Me.gbxRCA.Controls.Add(Me.tbRCA)
        Me.gbxRCA.Controls.Add(Me.LblResAreaUnit)
        Me.gbxRCA.Controls.Add(Me.LblRCADefaults)
        Me.gbxRCA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbxRCA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbxRCA.Location = New System.Drawing.Point(11, 345)
        Me.gbxRCA.Name = "gbxRCA"
        Me.gbxRCA.Size = New System.Drawing.Size(260, 65)
        Me.gbxRCA.TabIndex = 925
        Me.gbxRCA.TabStop = False
        Me.gbxRCA.Text = "Reservoir Crossectional Area"
        '
        'tbRCA
        '
        Me.tbRCA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRCA.ForeColor = System.Drawing.Color.Black
        Me.tbRCA.Location = New System.Drawing.Point(88, 18)
        Me.tbRCA.MaxLength = 5
        Me.tbRCA.Name = "tbRCA"
        Me.tbRCA.Size = New System.Drawing.Size(54, 26)
        Me.tbRCA.TabIndex = 875
        Me.tbRCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblResAreaUnit
        '
        Me.LblResAreaUnit.ForeColor = System.Drawing.Color.Black
        Me.LblResAreaUnit.Location = New System.Drawing.Point(147, 23)
        Me.LblResAreaUnit.Name = "LblResAreaUnit"
        Me.LblResAreaUnit.Size = New System.Drawing.Size(28, 18)
        Me.LblResAreaUnit.TabIndex = 877
        Me.LblResAreaUnit.Text = "cm²"
        Me.LblResAreaUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRCADefaults
        '
        Me.LblRCADefaults.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRCADefaults.ForeColor = System.Drawing.Color.Black
        Me.LblRCADefaults.Location = New System.Drawing.Point(20, 45)
        Me.LblRCADefaults.Name = "LblRCADefaults"
        Me.LblRCADefaults.Size = New System.Drawing.Size(232, 18)
        Me.LblRCADefaults.TabIndex = 878
        Me.LblRCADefaults.Text = "35.22 for Combined, 2.16 for Inner Reservoir"
        Me.LblRCADefaults.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbxReadingNotes
        '
        Me.gbxReadingNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxReadingNotes.Controls.Add(Me.tbCampaignNotes)
        Me.gbxReadingNotes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbxReadingNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbxReadingNotes.Location = New System.Drawing.Point(11, 423)
        Me.gbxReadingNotes.Name = "gbxReadingNotes"
        Me.gbxReadingNotes.Size = New System.Drawing.Size(260, 92)
        Me.gbxReadingNotes.TabIndex = 924
        Me.gbxReadingNotes.TabStop = False
        Me.gbxReadingNotes.Text = "Reading Notes"
        '
        'tbCampaignNotes
        '
        Me.tbCampaignNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbCampaignNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCampaignNotes.ForeColor = System.Drawing.Color.Black
        Me.tbCampaignNotes.Location = New System.Drawing.Point(6, 17)
        Me.tbCampaignNotes.MaxLength = 30000
        Me.tbCampaignNotes.Multiline = True
        Me.tbCampaignNotes.Name = "tbCampaignNotes"
        Me.tbCampaignNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbCampaignNotes.Size = New System.Drawing.Size(248, 69)
        Me.tbCampaignNotes.TabIndex = 863
        '
        'BtnEditBorehole
        '
        Me.BtnEditBorehole.Enabled = False
        Me.BtnEditBorehole.Location = New System.Drawing.Point(187, 136)
        Me.BtnEditBorehole.Name = "BtnEditBorehole"
        Me.BtnEditBorehole.Size = New System.Drawing.Size(84, 25)
        Me.BtnEditBorehole.TabIndex = 923
        Me.BtnEditBorehole.Text = "Edit Borehole"
        Me.BtnEditBorehole.UseVisualStyleBackColor = True
        '
        'BtnEditLocation
        '
        Me.BtnEditLocation.Enabled = False
        Me.BtnEditLocation.Location = New System.Drawing.Point(187, 55)
        Me.BtnEditLocation.Name = "BtnEditLocation"
        Me.BtnEditLocation.Size = New System.Drawing.Size(84, 25)
        Me.BtnEditLocation.TabIndex = 922
        Me.BtnEditLocation.Text = "Edit Location"
        Me.BtnEditLocation.UseVisualStyleBackColor = True
        '
        'LblPressureUnit
        '
        Me.LblPressureUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPressureUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPressureUnit.ForeColor = System.Drawing.Color.Black
        Me.LblPressureUnit.Location = New System.Drawing.Point(8, 645)
        Me.LblPressureUnit.Name = "LblPressureUnit"
        Me.LblPressureUnit.Size = New System.Drawing.Size(120, 18)
        Me.LblPressureUnit.TabIndex = 919
        Me.LblPressureUnit.Text = "(cmH2O)"
        Me.LblPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnAddBorehole
        '
        Me.BtnAddBorehole.Enabled = False
        Me.BtnAddBorehole.Location = New System.Drawing.Point(99, 136)
        Me.BtnAddBorehole.Name = "BtnAddBorehole"
        Me.BtnAddBorehole.Size = New System.Drawing.Size(84, 25)
        Me.BtnAddBorehole.TabIndex = 904
        Me.BtnAddBorehole.Text = "Add Borehole"
        Me.BtnAddBorehole.UseVisualStyleBackColor = True
        '
        'BtnAddLocation
        '
        Me.BtnAddLocation.Location = New System.Drawing.Point(99, 55)
        Me.BtnAddLocation.Name = "BtnAddLocation"
        Me.BtnAddLocation.Size = New System.Drawing.Size(84, 25)
        Me.BtnAddLocation.TabIndex = 902
        Me.BtnAddLocation.Text = "Add Location"
        Me.BtnAddLocation.UseVisualStyleBackColor = True
        '
        'cbxAlertSteadyState
        '
        Me.cbxAlertSteadyState.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxAlertSteadyState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxAlertSteadyState.Location = New System.Drawing.Point(4, 570)
        Me.cbxAlertSteadyState.Name = "cbxAlertSteadyState"
        Me.cbxAlertSteadyState.Size = New System.Drawing.Size(210, 25)
        Me.cbxAlertSteadyState.TabIndex = 906
        Me.cbxAlertSteadyState.Text = "Audible alert at steady State"
        Me.cbxAlertSteadyState.UseVisualStyleBackColor = True
        '
        'LblSoil
        '
        Me.LblSoil.BackColor = System.Drawing.SystemColors.Control
        Me.LblSoil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSoil.ForeColor = System.Drawing.Color.Black
        Me.LblSoil.Location = New System.Drawing.Point(77, 203)
        Me.LblSoil.Name = "LblSoil"
        Me.LblSoil.Size = New System.Drawing.Size(194, 73)
        Me.LblSoil.TabIndex = 917
        Me.LblSoil.Text = "Most structured soils from clays through loams; also includes unstructured medium " & _
            "and fine sands. The category most frequently applicable for agricultural soils."
        '
        'LblSoilType
        '
        Me.LblSoilType.ForeColor = System.Drawing.Color.Black
        Me.LblSoilType.Location = New System.Drawing.Point(11, 203)
        Me.LblSoilType.Name = "LblSoilType"
        Me.LblSoilType.Size = New System.Drawing.Size(60, 73)
        Me.LblSoilType.TabIndex = 916
        Me.LblSoilType.Text = "Soil Texture Category 3"
        Me.LblSoilType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBoreholeRadiusUnit
        '
        Me.lblBoreholeRadiusUnit.ForeColor = System.Drawing.Color.Black
        Me.lblBoreholeRadiusUnit.Location = New System.Drawing.Point(102, 174)
        Me.lblBoreholeRadiusUnit.Name = "lblBoreholeRadiusUnit"
        Me.lblBoreholeRadiusUnit.Size = New System.Drawing.Size(28, 18)
        Me.lblBoreholeRadiusUnit.TabIndex = 915
        Me.lblBoreholeRadiusUnit.Text = "cm"
        Me.lblBoreholeRadiusUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblA
        '
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA.ForeColor = System.Drawing.Color.Black
        Me.lblA.Location = New System.Drawing.Point(77, 174)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(25, 18)
        Me.lblA.TabIndex = 914
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBoreholeRadius
        '
        Me.LblBoreholeRadius.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeRadius.Location = New System.Drawing.Point(8, 166)
        Me.LblBoreholeRadius.Name = "LblBoreholeRadius"
        Me.LblBoreholeRadius.Size = New System.Drawing.Size(63, 35)
        Me.LblBoreholeRadius.TabIndex = 913
        Me.LblBoreholeRadius.Text = "Borehole Radius (a):"
        Me.LblBoreholeRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLocationLabel
        '
        Me.lblLocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocationLabel.Location = New System.Drawing.Point(5, 30)
        Me.lblLocationLabel.Name = "lblLocationLabel"
        Me.lblLocationLabel.Size = New System.Drawing.Size(66, 17)
        Me.lblLocationLabel.TabIndex = 911
        Me.lblLocationLabel.Text = "Location:"
        Me.lblLocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbLocation
        '
        Me.cbLocation.BackColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbLocation.FormattingEnabled = True
        Me.cbLocation.Location = New System.Drawing.Point(72, 24)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(199, 28)
        Me.cbLocation.TabIndex = 901
        '
        'lblBoreholeLabel
        '
        Me.lblBoreholeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoreholeLabel.Location = New System.Drawing.Point(0, 111)
        Me.lblBoreholeLabel.Name = "lblBoreholeLabel"
        Me.lblBoreholeLabel.Size = New System.Drawing.Size(71, 17)
        Me.lblBoreholeLabel.TabIndex = 912
        Me.lblBoreholeLabel.Text = "Borehole:"
        Me.lblBoreholeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbBorehole
        '
        Me.cbBorehole.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBorehole.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBorehole.FormattingEnabled = True
        Me.cbBorehole.Location = New System.Drawing.Point(72, 105)
        Me.cbBorehole.Name = "cbBorehole"
        Me.cbBorehole.Size = New System.Drawing.Size(199, 28)
        Me.cbBorehole.TabIndex = 903
        '
        'cbxAlertEveryReading
        '
        Me.cbxAlertEveryReading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxAlertEveryReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxAlertEveryReading.Location = New System.Drawing.Point(4, 545)
        Me.cbxAlertEveryReading.Name = "cbxAlertEveryReading"
        Me.cbxAlertEveryReading.Size = New System.Drawing.Size(210, 25)
        Me.cbxAlertEveryReading.TabIndex = 905
        Me.cbxAlertEveryReading.Text = "Audible alert with each reading"
        Me.cbxAlertEveryReading.UseVisualStyleBackColor = True
        '
        'gbxSteadyFlowRate
        '
        Me.gbxSteadyFlowRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxSteadyFlowRate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbxSteadyFlowRate.Controls.Add(Me.Label1)
        Me.gbxSteadyFlowRate.Controls.Add(Me.LblSSfor)
        Me.gbxSteadyFlowRate.Controls.Add(Me.lblPlusMinus)
        Me.gbxSteadyFlowRate.Controls.Add(Me.tbSSNumIntervals)
        Me.gbxSteadyFlowRate.Controls.Add(Me.LblSSDescription)
        Me.gbxSteadyFlowRate.Controls.Add(Me.tbSSr2Percent)
        Me.gbxSteadyFlowRate.Controls.Add(Me.lblIntervals)
        Me.gbxSteadyFlowRate.Controls.Add(Me.lblPercentSign)
        Me.gbxSteadyFlowRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbxSteadyFlowRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxSteadyFlowRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbxSteadyFlowRate.Location = New System.Drawing.Point(277, 375)
        Me.gbxSteadyFlowRate.Name = "gbxSteadyFlowRate"
        Me.gbxSteadyFlowRate.Size = New System.Drawing.Size(234, 140)
        Me.gbxSteadyFlowRate.TabIndex = 907
        Me.gbxSteadyFlowRate.TabStop = False
        Me.gbxSteadyFlowRate.Text = "Steady State Condition"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(105, 115)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 18)
        Me.Label1.TabIndex = 922
        Me.Label1.Text = "(Minimum 8 readings)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSSfor
        '
        Me.LblSSfor.ForeColor = System.Drawing.Color.Black
        Me.LblSSfor.Location = New System.Drawing.Point(25, 93)
        Me.LblSSfor.Name = "LblSSfor"
        Me.LblSSfor.Size = New System.Drawing.Size(22, 18)
        Me.LblSSfor.TabIndex = 920
        Me.LblSSfor.Text = "for"
        Me.LblSSfor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlusMinus
        '
        Me.lblPlusMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlusMinus.ForeColor = System.Drawing.Color.Black
        Me.lblPlusMinus.Location = New System.Drawing.Point(20, 61)
        Me.lblPlusMinus.Name = "lblPlusMinus"
        Me.lblPlusMinus.Size = New System.Drawing.Size(31, 18)
        Me.lblPlusMinus.TabIndex = 918
        Me.lblPlusMinus.Text = "R² >"
        Me.lblPlusMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbSSNumIntervals
        '
        Me.tbSSNumIntervals.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSSNumIntervals.ForeColor = System.Drawing.Color.Black
        Me.tbSSNumIntervals.Location = New System.Drawing.Point(55, 91)
        Me.tbSSNumIntervals.MaxLength = 2
        Me.tbSSNumIntervals.Name = "tbSSNumIntervals"
        Me.tbSSNumIntervals.Size = New System.Drawing.Size(44, 26)
        Me.tbSSNumIntervals.TabIndex = 13
        Me.tbSSNumIntervals.Text = "10"
        Me.tbSSNumIntervals.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblSSDescription
        '
        Me.LblSSDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSSDescription.ForeColor = System.Drawing.Color.Black
        Me.LblSSDescription.Location = New System.Drawing.Point(7, 16)
        Me.LblSSDescription.Name = "LblSSDescription"
        Me.LblSSDescription.Size = New System.Drawing.Size(213, 40)
        Me.LblSSDescription.TabIndex = 900
        Me.LblSSDescription.Text = "The reservoir level rate of fall shows a linear trend of:"
        Me.LblSSDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbSSr2Percent
        '
        Me.tbSSr2Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSSr2Percent.ForeColor = System.Drawing.Color.Black
        Me.tbSSr2Percent.Location = New System.Drawing.Point(55, 59)
        Me.tbSSr2Percent.MaxLength = 2
        Me.tbSSr2Percent.Name = "tbSSr2Percent"
        Me.tbSSr2Percent.Size = New System.Drawing.Size(44, 26)
        Me.tbSSr2Percent.TabIndex = 12
        Me.tbSSr2Percent.Text = "95"
        Me.tbSSr2Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIntervals
        '
        Me.lblIntervals.ForeColor = System.Drawing.Color.Black
        Me.lblIntervals.Location = New System.Drawing.Point(104, 93)
        Me.lblIntervals.Name = "lblIntervals"
        Me.lblIntervals.Size = New System.Drawing.Size(114, 18)
        Me.lblIntervals.TabIndex = 921
        Me.lblIntervals.Text = "consecutive readings"
        Me.lblIntervals.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPercentSign
        '
        Me.lblPercentSign.ForeColor = System.Drawing.Color.Black
        Me.lblPercentSign.Location = New System.Drawing.Point(100, 62)
        Me.lblPercentSign.Name = "lblPercentSign"
        Me.lblPercentSign.Size = New System.Drawing.Size(18, 18)
        Me.lblPercentSign.TabIndex = 919
        Me.lblPercentSign.Text = "%"
        Me.lblPercentSign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFlowRate
        '
        Me.pnlFlowRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlFlowRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnlFlowRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlFlowRate.Controls.Add(Me.LblRateOfFall)
        Me.pnlFlowRate.Controls.Add(Me.LblRateOfFallLbl)
        Me.pnlFlowRate.Controls.Add(Me.lblFlowRate)
        Me.pnlFlowRate.Controls.Add(Me.lblKfsLbl)
        Me.pnlFlowRate.Controls.Add(Me.lblKfs)
        Me.pnlFlowRate.Controls.Add(Me.lblFlowRateLbl)
        Me.pnlFlowRate.Controls.Add(Me.cbUnitsLength)
        Me.pnlFlowRate.Controls.Add(Me.cbUnitsTime)
        Me.pnlFlowRate.Controls.Add(Me.lblKsatPer)
        Me.pnlFlowRate.Location = New System.Drawing.Point(215, 523)
        Me.pnlFlowRate.Name = "pnlFlowRate"
        Me.pnlFlowRate.Size = New System.Drawing.Size(295, 124)
        Me.pnlFlowRate.TabIndex = 908
        Me.pnlFlowRate.TabStop = True
        '
        'LblRateOfFall
        '
        Me.LblRateOfFall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblRateOfFall.BackColor = System.Drawing.Color.Transparent
        Me.LblRateOfFall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRateOfFall.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRateOfFall.ForeColor = System.Drawing.Color.Black
        Me.LblRateOfFall.Location = New System.Drawing.Point(165, 34)
        Me.LblRateOfFall.Name = "LblRateOfFall"
        Me.LblRateOfFall.Size = New System.Drawing.Size(120, 21)
        Me.LblRateOfFall.TabIndex = 907
        Me.LblRateOfFall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRateOfFallLbl
        '
        Me.LblRateOfFallLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblRateOfFallLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRateOfFallLbl.Location = New System.Drawing.Point(0, 34)
        Me.LblRateOfFallLbl.Name = "LblRateOfFallLbl"
        Me.LblRateOfFallLbl.Size = New System.Drawing.Size(165, 21)
        Me.LblRateOfFallLbl.TabIndex = 902
        Me.LblRateOfFallLbl.Text = "Steady Rate of Fall:"
        Me.LblRateOfFallLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFlowRate
        '
        Me.lblFlowRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFlowRate.BackColor = System.Drawing.Color.Transparent
        Me.lblFlowRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFlowRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowRate.ForeColor = System.Drawing.Color.Black
        Me.lblFlowRate.Location = New System.Drawing.Point(165, 9)
        Me.lblFlowRate.Name = "lblFlowRate"
        Me.lblFlowRate.Size = New System.Drawing.Size(120, 21)
        Me.lblFlowRate.TabIndex = 906
        Me.lblFlowRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKfsLbl
        '
        Me.lblKfsLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblKfsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKfsLbl.Location = New System.Drawing.Point(0, 60)
        Me.lblKfsLbl.Name = "lblKfsLbl"
        Me.lblKfsLbl.Size = New System.Drawing.Size(165, 21)
        Me.lblKfsLbl.TabIndex = 905
        Me.lblKfsLbl.Text = "Kfs:"
        Me.lblKfsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKfs
        '
        Me.lblKfs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblKfs.BackColor = System.Drawing.Color.Transparent
        Me.lblKfs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKfs.ForeColor = System.Drawing.Color.Black
        Me.lblKfs.Location = New System.Drawing.Point(165, 60)
        Me.lblKfs.Name = "lblKfs"
        Me.lblKfs.Size = New System.Drawing.Size(120, 21)
        Me.lblKfs.TabIndex = 908
        Me.lblKfs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlowRateLbl
        '
        Me.lblFlowRateLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFlowRateLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowRateLbl.Location = New System.Drawing.Point(-5, 9)
        Me.lblFlowRateLbl.Name = "lblFlowRateLbl"
        Me.lblFlowRateLbl.Size = New System.Drawing.Size(170, 21)
        Me.lblFlowRateLbl.TabIndex = 901
        Me.lblFlowRateLbl.Text = "Steady Flow Rate:"
        Me.lblFlowRateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbUnitsLength
        '
        Me.cbUnitsLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbUnitsLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnitsLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUnitsLength.FormattingEnabled = True
        Me.cbUnitsLength.Items.AddRange(New Object() {"Inches", "mm", "cm", "Meters"})
        Me.cbUnitsLength.Location = New System.Drawing.Point(95, 84)
        Me.cbUnitsLength.Name = "cbUnitsLength"
        Me.cbUnitsLength.Size = New System.Drawing.Size(91, 28)
        Me.cbUnitsLength.TabIndex = 14
        '
        'cbUnitsTime
        '
        Me.cbUnitsTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbUnitsTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnitsTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUnitsTime.FormattingEnabled = True
        Me.cbUnitsTime.Items.AddRange(New Object() {"sec", "min", "hour", "day"})
        Me.cbUnitsTime.Location = New System.Drawing.Point(203, 84)
        Me.cbUnitsTime.Name = "cbUnitsTime"
        Me.cbUnitsTime.Size = New System.Drawing.Size(80, 28)
        Me.cbUnitsTime.TabIndex = 15
        '
        'lblKsatPer
        '
        Me.lblKsatPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblKsatPer.AutoSize = True
        Me.lblKsatPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKsatPer.Location = New System.Drawing.Point(188, 88)
        Me.lblKsatPer.Name = "lblKsatPer"
        Me.lblKsatPer.Size = New System.Drawing.Size(13, 20)
        Me.lblKsatPer.TabIndex = 909
        Me.lblKsatPer.Text = "/"
        Me.lblKsatPer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(140, 660)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(90, 40)
        Me.btnStart.TabIndex = 909
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'BtnSaveCampaign
        '
        Me.BtnSaveCampaign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSaveCampaign.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSaveCampaign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveCampaign.Location = New System.Drawing.Point(260, 650)
        Me.BtnSaveCampaign.Name = "BtnSaveCampaign"
        Me.BtnSaveCampaign.Size = New System.Drawing.Size(120, 50)
        Me.BtnSaveCampaign.TabIndex = 910
        Me.BtnSaveCampaign.Text = "Save Campaign and Exit"
        Me.BtnSaveCampaign.UseVisualStyleBackColor = False
        Me.BtnSaveCampaign.Visible = False
        '
        'LblPressure
        '
        Me.LblPressure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPressure.BackColor = System.Drawing.Color.GhostWhite
        Me.LblPressure.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPressure.ForeColor = System.Drawing.Color.DarkGray
        Me.LblPressure.Location = New System.Drawing.Point(8, 657)
        Me.LblPressure.Margin = New System.Windows.Forms.Padding(0)
        Me.LblPressure.Name = "LblPressure"
        Me.LblPressure.Size = New System.Drawing.Size(120, 40)
        Me.LblPressure.TabIndex = 918
        Me.LblPressure.Text = "----- cmH2O"
        Me.LblPressure.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PnlChart
        '
        Me.PnlChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlChart.BackColor = System.Drawing.Color.White
        Me.PnlChart.Controls.Add(Me.LblZoom)
        Me.PnlChart.Controls.Add(Me.LblRight)
        Me.PnlChart.Controls.Add(Me.LblBottom)
        Me.PnlChart.Controls.Add(Me.LblTop)
        Me.PnlChart.Controls.Add(Me.LblLeft)
        Me.PnlChart.Controls.Add(Me.Chart1)
        Me.PnlChart.Location = New System.Drawing.Point(517, 24)
        Me.PnlChart.Name = "PnlChart"
        Me.PnlChart.Size = New System.Drawing.Size(662, 275)
        Me.PnlChart.TabIndex = 927
        '
        'LblZoom
        '
        Me.LblZoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZoom.ForeColor = System.Drawing.Color.Black
        Me.LblZoom.Location = New System.Drawing.Point(220, -5)
        Me.LblZoom.Name = "LblZoom"
        Me.LblZoom.Size = New System.Drawing.Size(232, 18)
        Me.LblZoom.TabIndex = 934
        Me.LblZoom.Text = "Drag mouse over graph to zoom"
        Me.LblZoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRight
        '
        Me.LblRight.BackColor = System.Drawing.Color.Black
        Me.LblRight.Location = New System.Drawing.Point(6, 4)
        Me.LblRight.Name = "LblRight"
        Me.LblRight.Size = New System.Drawing.Size(2, 100)
        Me.LblRight.TabIndex = 933
        Me.LblRight.Text = "Label3"
        Me.LblRight.Visible = False
        '
        'LblBottom
        '
        Me.LblBottom.BackColor = System.Drawing.Color.Black
        Me.LblBottom.Location = New System.Drawing.Point(3, 6)
        Me.LblBottom.Name = "LblBottom"
        Me.LblBottom.Size = New System.Drawing.Size(100, 2)
        Me.LblBottom.TabIndex = 932
        Me.LblBottom.Text = "Label2"
        Me.LblBottom.Visible = False
        '
        'LblTop
        '
        Me.LblTop.BackColor = System.Drawing.Color.Black
        Me.LblTop.Location = New System.Drawing.Point(3, 4)
        Me.LblTop.Name = "LblTop"
        Me.LblTop.Size = New System.Drawing.Size(100, 2)
        Me.LblTop.TabIndex = 931
        Me.LblTop.Text = "Label1"
        Me.LblTop.Visible = False
        '
        'LblLeft
        '
        Me.LblLeft.BackColor = System.Drawing.Color.Black
        Me.LblLeft.Location = New System.Drawing.Point(4, 4)
        Me.LblLeft.Name = "LblLeft"
        Me.LblLeft.Size = New System.Drawing.Size(2, 100)
        Me.LblLeft.TabIndex = 930
        Me.LblLeft.Text = "Label1"
        Me.LblLeft.Visible = False
        '
        'LblSinceLastValue
        '
        Me.LblSinceLastValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblSinceLastValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSinceLastValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSinceLastValue.Location = New System.Drawing.Point(390, 681)
        Me.LblSinceLastValue.Margin = New System.Windows.Forms.Padding(0)
        Me.LblSinceLastValue.Name = "LblSinceLastValue"
        Me.LblSinceLastValue.Size = New System.Drawing.Size(100, 19)
        Me.LblSinceLastValue.TabIndex = 929
        Me.LblSinceLastValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSinceLastValue.Visible = False
        '
        'LblSinceLast
        '
        Me.LblSinceLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblSinceLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSinceLast.Location = New System.Drawing.Point(390, 645)
        Me.LblSinceLast.Name = "LblSinceLast"
        Me.LblSinceLast.Size = New System.Drawing.Size(100, 34)
        Me.LblSinceLast.TabIndex = 928
        Me.LblSinceLast.Text = "Time Since Last Reading"
        Me.LblSinceLast.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSinceLast.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 627)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 17)
        Me.Label2.TabIndex = 930
        Me.Label2.Text = "Sensor Reading"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNextReadingValue
        '
        Me.lblNextReadingValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNextReadingValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNextReadingValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextReadingValue.Location = New System.Drawing.Point(260, 680)
        Me.lblNextReadingValue.Margin = New System.Windows.Forms.Padding(0)
        Me.lblNextReadingValue.Name = "lblNextReadingValue"
        Me.lblNextReadingValue.Size = New System.Drawing.Size(100, 19)
        Me.lblNextReadingValue.TabIndex = 932
        Me.lblNextReadingValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNextReadingValue.Visible = False
        '
        'lblNextReading
        '
        Me.lblNextReading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNextReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextReading.Location = New System.Drawing.Point(260, 645)
        Me.lblNextReading.Name = "lblNextReading"
        Me.lblNextReading.Size = New System.Drawing.Size(100, 34)
        Me.lblNextReading.TabIndex = 931
        Me.lblNextReading.Text = "Next Reading Will be at"
        Me.lblNextReading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNextReading.Visible = False
        '
        'BtnDiscardCampaign
        '
        Me.BtnDiscardCampaign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnDiscardCampaign.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDiscardCampaign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDiscardCampaign.Location = New System.Drawing.Point(390, 650)
        Me.BtnDiscardCampaign.Name = "BtnDiscardCampaign"
        Me.BtnDiscardCampaign.Size = New System.Drawing.Size(120, 50)
        Me.BtnDiscardCampaign.TabIndex = 933
        Me.BtnDiscardCampaign.Text = "Discard Campaign and Exit"
        Me.BtnDiscardCampaign.UseVisualStyleBackColor = False
        Me.BtnDiscardCampaign.Visible = False
        '
        'pbxGuelph
        '
        Me.pbxGuelph.BackgroundImage = My.Resources.Resources.Guelph
        Me.pbxGuelph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbxGuelph.Location = New System.Drawing.Point(277, 24)
        Me.pbxGuelph.Name = "pbxGuelph"
        Me.pbxGuelph.Size = New System.Drawing.Size(234, 343)
        Me.pbxGuelph.TabIndex = 900
        Me.pbxGuelph.TabStop = False
        '
        'tmrClose
        '
        Me.tmrClose.Interval = 1000
        '
        'PnlSaving
        '
        Me.PnlSaving.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.PnlSaving.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlSaving.Controls.Add(Me.LblSaving)
        Me.PnlSaving.Location = New System.Drawing.Point(242, 702)
        Me.PnlSaving.Name = "PnlSaving"
        Me.PnlSaving.Size = New System.Drawing.Size(300, 150)
        Me.PnlSaving.TabIndex = 934
        Me.PnlSaving.Visible = False
        '
        'LblSaving
        '
        Me.LblSaving.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSaving.Font = New System.Drawing.Font("Century", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaving.Location = New System.Drawing.Point(0, 0)
        Me.LblSaving.Name = "LblSaving"
        Me.LblSaving.Size = New System.Drawing.Size(296, 146)
        Me.LblSaving.TabIndex = 0
        Me.LblSaving.Text = "Saving Campaign"
        Me.LblSaving.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDiscarding
        '
        Me.PnlDiscarding.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlDiscarding.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlDiscarding.Controls.Add(Me.LblDiscarding)
        Me.PnlDiscarding.Location = New System.Drawing.Point(233, 699)
        Me.PnlDiscarding.Name = "PnlDiscarding"
        Me.PnlDiscarding.Size = New System.Drawing.Size(300, 150)
        Me.PnlDiscarding.TabIndex = 935
        Me.PnlDiscarding.Visible = False
        '
        'LblDiscarding
        '
        Me.LblDiscarding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDiscarding.Font = New System.Drawing.Font("Century", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiscarding.Location = New System.Drawing.Point(0, 0)
        Me.LblDiscarding.Name = "LblDiscarding"
        Me.LblDiscarding.Size = New System.Drawing.Size(296, 146)
        Me.LblDiscarding.TabIndex = 1
        Me.LblDiscarding.Text = "Discarding Campaign"
        Me.LblDiscarding.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormGuelphCampaign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 707)
        Me.Controls.Add(Me.PnlDiscarding)
        Me.Controls.Add(Me.PnlSaving)
        Me.Controls.Add(Me.lblNextReadingValue)
        Me.Controls.Add(Me.lblNextReading)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblSinceLastValue)
        Me.Controls.Add(Me.LblSinceLast)
        Me.Controls.Add(Me.dgvReadings)
        Me.Controls.Add(Me.PnlChart)
        Me.Controls.Add(Me.gbxHeadHeight)
        Me.Controls.Add(Me.gbxRCA)
        Me.Controls.Add(Me.gbxReadingNotes)
        Me.Controls.Add(Me.BtnEditBorehole)
        Me.Controls.Add(Me.BtnEditLocation)
        Me.Controls.Add(Me.LblPressureUnit)
        Me.Controls.Add(Me.BtnAddBorehole)
        Me.Controls.Add(Me.BtnAddLocation)
        Me.Controls.Add(Me.cbxAlertSteadyState)
        Me.Controls.Add(Me.LblSoil)
        Me.Controls.Add(Me.LblSoilType)
        Me.Controls.Add(Me.lblBoreholeRadiusUnit)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.LblBoreholeRadius)
        Me.Controls.Add(Me.lblLocationLabel)
        Me.Controls.Add(Me.cbLocation)
        Me.Controls.Add(Me.lblBoreholeLabel)
        Me.Controls.Add(Me.cbBorehole)
        Me.Controls.Add(Me.cbxAlertEveryReading)
        Me.Controls.Add(Me.gbxSteadyFlowRate)
        Me.Controls.Add(Me.pnlFlowRate)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.LblPressure)
        Me.Controls.Add(Me.pbxGuelph)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.BtnDiscardCampaign)
        Me.Controls.Add(Me.BtnSaveCampaign)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(1180, 745)
        Me.Name = "FormGuelphCampaign"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Guelph Reading Campaign"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxHeadHeight.ResumeLayout(False)
        Me.gbxHeadHeight.PerformLayout()
        Me.gbxRCA.ResumeLayout(False)
        Me.gbxRCA.PerformLayout()
        Me.gbxReadingNotes.ResumeLayout(False)
        Me.gbxReadingNotes.PerformLayout()
        Me.gbxSteadyFlowRate.ResumeLayout(False)
        Me.gbxSteadyFlowRate.PerformLayout()
        Me.pnlFlowRate.ResumeLayout(False)
        Me.pnlFlowRate.PerformLayout()
        Me.PnlChart.ResumeLayout(False)
        CType(Me.pbxGuelph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSaving.ResumeLayout(False)
        Me.PnlDiscarding.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCurrentLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    Friend WithEvents dgvReadings As System.Windows.Forms.DataGridView
    Friend WithEvents tmrMonitor As System.Windows.Forms.Timer
    Private WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DoubleHeadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbxHeadHeight As System.Windows.Forms.GroupBox
    Friend WithEvents rb5cm As System.Windows.Forms.RadioButton
    Friend WithEvents rb10cm As System.Windows.Forms.RadioButton
    Friend WithEvents gbxRCA As System.Windows.Forms.GroupBox
    Public WithEvents tbRCA As System.Windows.Forms.TextBox
    Private WithEvents LblResAreaUnit As System.Windows.Forms.Label
    Private WithEvents LblRCADefaults As System.Windows.Forms.Label
    Friend WithEvents gbxReadingNotes As System.Windows.Forms.GroupBox
    Public WithEvents tbCampaignNotes As System.Windows.Forms.TextBox
    Private WithEvents BtnEditBorehole As System.Windows.Forms.Button
    Private WithEvents BtnEditLocation As System.Windows.Forms.Button
    Private WithEvents LblPressureUnit As System.Windows.Forms.Label
    Private WithEvents BtnAddBorehole As System.Windows.Forms.Button
    Private WithEvents BtnAddLocation As System.Windows.Forms.Button
    Private WithEvents cbxAlertSteadyState As System.Windows.Forms.CheckBox
    Private WithEvents LblSoil As System.Windows.Forms.Label
    Private WithEvents LblSoilType As System.Windows.Forms.Label
    Private WithEvents lblBoreholeRadiusUnit As System.Windows.Forms.Label
    Private WithEvents lblA As System.Windows.Forms.Label
    Private WithEvents LblBoreholeRadius As System.Windows.Forms.Label
    Private WithEvents lblLocationLabel As System.Windows.Forms.Label
    Public WithEvents cbLocation As System.Windows.Forms.ComboBox
    Private WithEvents lblBoreholeLabel As System.Windows.Forms.Label
    Public WithEvents cbBorehole As System.Windows.Forms.ComboBox
    Private WithEvents cbxAlertEveryReading As System.Windows.Forms.CheckBox
    Private WithEvents gbxSteadyFlowRate As System.Windows.Forms.GroupBox
    Private WithEvents LblSSfor As System.Windows.Forms.Label
    Private WithEvents lblPlusMinus As System.Windows.Forms.Label
    Public WithEvents tbSSNumIntervals As System.Windows.Forms.TextBox
    Private WithEvents LblSSDescription As System.Windows.Forms.Label
    Public WithEvents tbSSr2Percent As System.Windows.Forms.TextBox
    Private WithEvents lblIntervals As System.Windows.Forms.Label
    Private WithEvents lblPercentSign As System.Windows.Forms.Label
    Private WithEvents pnlFlowRate As System.Windows.Forms.Panel
    Public WithEvents LblRateOfFall As System.Windows.Forms.Label
    Private WithEvents LblRateOfFallLbl As System.Windows.Forms.Label
    Public WithEvents lblFlowRate As System.Windows.Forms.Label
    Private WithEvents lblKfsLbl As System.Windows.Forms.Label
    Public WithEvents lblKfs As System.Windows.Forms.Label
    Private WithEvents lblFlowRateLbl As System.Windows.Forms.Label
    Public WithEvents cbUnitsLength As System.Windows.Forms.ComboBox
    Public WithEvents cbUnitsTime As System.Windows.Forms.ComboBox
    Private WithEvents lblKsatPer As System.Windows.Forms.Label
    Private WithEvents btnStart As System.Windows.Forms.Button
    Private WithEvents BtnSaveCampaign As System.Windows.Forms.Button
    Private WithEvents LblPressure As System.Windows.Forms.Label
    Friend WithEvents pbxGuelph As System.Windows.Forms.PictureBox
    Friend WithEvents PnlChart As System.Windows.Forms.Panel
    Friend WithEvents LblLeft As System.Windows.Forms.Label
    Friend WithEvents LblRight As System.Windows.Forms.Label
    Friend WithEvents LblBottom As System.Windows.Forms.Label
    Friend WithEvents LblTop As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents LblZoom As System.Windows.Forms.Label
    Private WithEvents LblSinceLastValue As System.Windows.Forms.Label
    Private WithEvents LblSinceLast As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents lblNextReadingValue As System.Windows.Forms.Label
    Private WithEvents lblNextReading As System.Windows.Forms.Label
    Private WithEvents BtnDiscardCampaign As System.Windows.Forms.Button
    Friend WithEvents tmrClose As System.Windows.Forms.Timer
    Friend WithEvents PnlSaving As System.Windows.Forms.Panel
    Friend WithEvents LblSaving As System.Windows.Forms.Label
    Friend WithEvents PnlDiscarding As System.Windows.Forms.Panel
    Friend WithEvents LblDiscarding As System.Windows.Forms.Label
    Friend WithEvents colTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTimeInterval As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWaterLevel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIntervalConsumed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colConsumptionRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFlowRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colR2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
