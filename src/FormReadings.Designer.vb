<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReadings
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabGraph = New System.Windows.Forms.TabPage()
        Me.lblLoading = New System.Windows.Forms.Label()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.cbxPressure = New System.Windows.Forms.CheckBox()
        Me.cbxTemp = New System.Windows.Forms.CheckBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tabReadings = New System.Windows.Forms.TabPage()
        Me.dgvReadings = New System.Windows.Forms.DataGridView()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSerial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPressureUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTemp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTempUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCurrentLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressureUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KilopascalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentibarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MillibarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Kgfcm2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MmHgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InchesHgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MH2OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemperatureUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CelsiusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FahrenheitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KelvinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboDevice = New System.Windows.Forms.ComboBox()
        Me.lblDevice = New System.Windows.Forms.Label()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tabGraph.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReadings.SuspendLayout()
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabGraph)
        Me.TabControl1.Controls.Add(Me.tabReadings)
        Me.TabControl1.Location = New System.Drawing.Point(4, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(775, 532)
        Me.TabControl1.TabIndex = 0
        '
        'tabGraph
        '
        Me.tabGraph.Controls.Add(Me.lblLoading)
        Me.tabGraph.Controls.Add(Me.pnlLogo)
        Me.tabGraph.Controls.Add(Me.cbxPressure)
        Me.tabGraph.Controls.Add(Me.cbxTemp)
        Me.tabGraph.Controls.Add(Me.Chart1)
        Me.tabGraph.Location = New System.Drawing.Point(4, 22)
        Me.tabGraph.Name = "tabGraph"
        Me.tabGraph.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGraph.Size = New System.Drawing.Size(767, 506)
        Me.tabGraph.TabIndex = 1
        Me.tabGraph.Text = "Graph"
        Me.tabGraph.UseVisualStyleBackColor = True
        '
        'lblLoading
        '
        Me.lblLoading.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblLoading.Location = New System.Drawing.Point(320, 476)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(115, 30)
        Me.lblLoading.TabIndex = 7
        Me.lblLoading.Text = "Loading..."
        Me.lblLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLoading.Visible = False
        '
        'pnlLogo
        '
        Me.pnlLogo.BackgroundImage = My.Resources.Resources.MonitorLoggedReadings
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlLogo.Location = New System.Drawing.Point(2, 2)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(272, 58)
        Me.pnlLogo.TabIndex = 6
        '
        'cbxPressure
        '
        Me.cbxPressure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxPressure.AutoSize = True
        Me.cbxPressure.Checked = True
        Me.cbxPressure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxPressure.Location = New System.Drawing.Point(626, 29)
        Me.cbxPressure.Name = "cbxPressure"
        Me.cbxPressure.Size = New System.Drawing.Size(97, 17)
        Me.cbxPressure.TabIndex = 5
        Me.cbxPressure.Text = "Show Pressure"
        Me.cbxPressure.UseVisualStyleBackColor = True
        '
        'cbxTemp
        '
        Me.cbxTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxTemp.AutoSize = True
        Me.cbxTemp.Location = New System.Drawing.Point(626, 6)
        Me.cbxTemp.Name = "cbxTemp"
        Me.cbxTemp.Size = New System.Drawing.Size(116, 17)
        Me.cbxTemp.TabIndex = 4
        Me.cbxTemp.Text = "Show Temperature"
        Me.cbxTemp.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelStyle.Angle = -20
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.ScaleView.SizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.Title = "Pressure in PSI"
        ChartArea2.AxisY.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea2.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea2.AxisY2.MajorGrid.Enabled = False
        ChartArea2.AxisY2.Title = "Temperature in Degrees Celsius"
        ChartArea2.AxisY2.TitleForeColor = System.Drawing.Color.Red
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend2.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend2)
        Me.Chart1.Location = New System.Drawing.Point(6, 6)
        Me.Chart1.Name = "Chart1"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Blue
        Series2.Legend = "Legend1"
        Series2.MarkerColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Series2.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series2.Name = "Pressure"
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Series3.Legend = "Legend1"
        Series3.MarkerColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Series3.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series3.Name = "Temperature"
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(755, 494)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'tabReadings
        '
        Me.tabReadings.Controls.Add(Me.dgvReadings)
        Me.tabReadings.Location = New System.Drawing.Point(4, 22)
        Me.tabReadings.Name = "tabReadings"
        Me.tabReadings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReadings.Size = New System.Drawing.Size(767, 506)
        Me.tabReadings.TabIndex = 0
        Me.tabReadings.Text = "Readings"
        Me.tabReadings.UseVisualStyleBackColor = True
        '
        'dgvReadings
        '
        Me.dgvReadings.AllowUserToAddRows = False
        Me.dgvReadings.AllowUserToOrderColumns = True
        Me.dgvReadings.AllowUserToResizeRows = False
        Me.dgvReadings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvReadings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReadings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colSerial, Me.colDate, Me.colTime, Me.colPressure, Me.colPressureUnit, Me.colTemp, Me.colTempUnit})
        Me.dgvReadings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvReadings.Location = New System.Drawing.Point(3, 3)
        Me.dgvReadings.MultiSelect = False
        Me.dgvReadings.Name = "dgvReadings"
        Me.dgvReadings.RowHeadersVisible = False
        Me.dgvReadings.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvReadings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvReadings.ShowCellToolTips = False
        Me.dgvReadings.Size = New System.Drawing.Size(761, 505)
        Me.dgvReadings.TabIndex = 0
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colName.FillWeight = 200.0!
        Me.colName.HeaderText = "Monitor Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colSerial
        '
        Me.colSerial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSerial.HeaderText = "Serial Number"
        Me.colSerial.Name = "colSerial"
        Me.colSerial.ReadOnly = True
        Me.colSerial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colDate
        '
        Me.colDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.colDate.HeaderText = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        Me.colDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTime
        '
        Me.colTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTime.DefaultCellStyle = DataGridViewCellStyle2
        Me.colTime.HeaderText = "Time"
        Me.colTime.Name = "colTime"
        Me.colTime.ReadOnly = True
        Me.colTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colPressure
        '
        Me.colPressure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colPressure.DefaultCellStyle = DataGridViewCellStyle4
        Me.colPressure.HeaderText = "Pressure"
        Me.colPressure.Name = "colPressure"
        Me.colPressure.ReadOnly = True
        Me.colPressure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colPressureUnit
        '
        Me.colPressureUnit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colPressureUnit.HeaderText = "Units"
        Me.colPressureUnit.Name = "colPressureUnit"
        Me.colPressureUnit.ReadOnly = True
        Me.colPressureUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPressureUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTemp
        '
        Me.colTemp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTemp.DefaultCellStyle = DataGridViewCellStyle5
        Me.colTemp.HeaderText = "Temperature"
        Me.colTemp.Name = "colTemp"
        Me.colTemp.ReadOnly = True
        Me.colTemp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTempUnit
        '
        Me.colTempUnit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colTempUnit.HeaderText = "Units"
        Me.colTempUnit.Name = "colTempUnit"
        Me.colTempUnit.ReadOnly = True
        Me.colTempUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTempUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.PressureUnitsToolStripMenuItem, Me.TemperatureUnitsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenLogFileToolStripMenuItem, Me.ClearCurrentLogToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenLogFileToolStripMenuItem
        '
        Me.OpenLogFileToolStripMenuItem.Name = "OpenLogFileToolStripMenuItem"
        Me.OpenLogFileToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.OpenLogFileToolStripMenuItem.Text = "Open Log File"
        '
        'ClearCurrentLogToolStripMenuItem
        '
        Me.ClearCurrentLogToolStripMenuItem.Name = "ClearCurrentLogToolStripMenuItem"
        Me.ClearCurrentLogToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ClearCurrentLogToolStripMenuItem.Text = "Clear Current Log"
        Me.ClearCurrentLogToolStripMenuItem.Visible = False
        '
        'PressureUnitsToolStripMenuItem
        '
        Me.PressureUnitsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PSIToolStripMenuItem, Me.KilopascalsToolStripMenuItem, Me.BarToolStripMenuItem, Me.CentibarToolStripMenuItem, Me.MillibarToolStripMenuItem, Me.Kgfcm2ToolStripMenuItem, Me.MmHgToolStripMenuItem, Me.InchesHgToolStripMenuItem, Me.MH2OToolStripMenuItem})
        Me.PressureUnitsToolStripMenuItem.Name = "PressureUnitsToolStripMenuItem"
        Me.PressureUnitsToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.PressureUnitsToolStripMenuItem.Text = "Pressure Units"
        '
        'PSIToolStripMenuItem
        '
        Me.PSIToolStripMenuItem.Name = "PSIToolStripMenuItem"
        Me.PSIToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.PSIToolStripMenuItem.Text = "psi"
        '
        'KilopascalsToolStripMenuItem
        '
        Me.KilopascalsToolStripMenuItem.Name = "KilopascalsToolStripMenuItem"
        Me.KilopascalsToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.KilopascalsToolStripMenuItem.Text = "kPa"
        '
        'BarToolStripMenuItem
        '
        Me.BarToolStripMenuItem.Name = "BarToolStripMenuItem"
        Me.BarToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.BarToolStripMenuItem.Text = "bar"
        '
        'CentibarToolStripMenuItem
        '
        Me.CentibarToolStripMenuItem.Name = "CentibarToolStripMenuItem"
        Me.CentibarToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.CentibarToolStripMenuItem.Text = "centibar"
        '
        'MillibarToolStripMenuItem
        '
        Me.MillibarToolStripMenuItem.Name = "MillibarToolStripMenuItem"
        Me.MillibarToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.MillibarToolStripMenuItem.Text = "millibar"
        '
        'Kgfcm2ToolStripMenuItem
        '
        Me.Kgfcm2ToolStripMenuItem.Name = "Kgfcm2ToolStripMenuItem"
        Me.Kgfcm2ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.Kgfcm2ToolStripMenuItem.Text = "kgf/cm²"
        '
        'MmHgToolStripMenuItem
        '
        Me.MmHgToolStripMenuItem.Name = "MmHgToolStripMenuItem"
        Me.MmHgToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.MmHgToolStripMenuItem.Text = "mmHg (torr)"
        '
        'InchesHgToolStripMenuItem
        '
        Me.InchesHgToolStripMenuItem.Name = "InchesHgToolStripMenuItem"
        Me.InchesHgToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.InchesHgToolStripMenuItem.Text = "inHg"
        '
        'MH2OToolStripMenuItem
        '
        Me.MH2OToolStripMenuItem.Name = "MH2OToolStripMenuItem"
        Me.MH2OToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.MH2OToolStripMenuItem.Text = "mH2O"
        '
        'TemperatureUnitsToolStripMenuItem
        '
        Me.TemperatureUnitsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CelsiusToolStripMenuItem, Me.FahrenheitToolStripMenuItem, Me.KelvinToolStripMenuItem})
        Me.TemperatureUnitsToolStripMenuItem.Name = "TemperatureUnitsToolStripMenuItem"
        Me.TemperatureUnitsToolStripMenuItem.Size = New System.Drawing.Size(117, 20)
        Me.TemperatureUnitsToolStripMenuItem.Text = "Temperature Units"
        '
        'CelsiusToolStripMenuItem
        '
        Me.CelsiusToolStripMenuItem.Name = "CelsiusToolStripMenuItem"
        Me.CelsiusToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CelsiusToolStripMenuItem.Text = "Celsius"
        '
        'FahrenheitToolStripMenuItem
        '
        Me.FahrenheitToolStripMenuItem.Name = "FahrenheitToolStripMenuItem"
        Me.FahrenheitToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.FahrenheitToolStripMenuItem.Text = "Fahrenheit"
        '
        'KelvinToolStripMenuItem
        '
        Me.KelvinToolStripMenuItem.Name = "KelvinToolStripMenuItem"
        Me.KelvinToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.KelvinToolStripMenuItem.Text = "Kelvin"
        '
        'cboDevice
        '
        Me.cboDevice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDevice.FormattingEnabled = True
        Me.cboDevice.Location = New System.Drawing.Point(590, 5)
        Me.cboDevice.Name = "cboDevice"
        Me.cboDevice.Size = New System.Drawing.Size(184, 21)
        Me.cboDevice.TabIndex = 4
        '
        'lblDevice
        '
        Me.lblDevice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevice.BackColor = System.Drawing.Color.Transparent
        Me.lblDevice.Location = New System.Drawing.Point(429, 5)
        Me.lblDevice.Name = "lblDevice"
        Me.lblDevice.Size = New System.Drawing.Size(156, 21)
        Me.lblDevice.TabIndex = 5
        Me.lblDevice.Text = "Monitors using this log file:"
        Me.lblDevice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormReadings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.lblDevice)
        Me.Controls.Add(Me.cboDevice)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(700, 500)
        Me.Name = "FormReadings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Logged Readings"
        Me.TabControl1.ResumeLayout(False)
        Me.tabGraph.ResumeLayout(False)
        Me.tabGraph.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReadings.ResumeLayout(False)
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabReadings As System.Windows.Forms.TabPage
    Friend WithEvents tabGraph As System.Windows.Forms.TabPage
    Friend WithEvents dgvReadings As System.Windows.Forms.DataGridView
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PressureUnitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemperatureUnitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KilopascalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CelsiusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FahrenheitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KelvinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbxPressure As System.Windows.Forms.CheckBox
    Friend WithEvents cbxTemp As System.Windows.Forms.CheckBox
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCurrentLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents CentibarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MillibarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kgfcm2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MmHgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InchesHgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MH2OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSerial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPressure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPressureUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTemp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTempUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblLoading As System.Windows.Forms.Label
    Friend WithEvents cboDevice As System.Windows.Forms.ComboBox
    Friend WithEvents lblDevice As System.Windows.Forms.Label
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer

End Class
