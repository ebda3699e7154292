<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPressureLogger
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
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPressureLogger))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabReadings = New System.Windows.Forms.TabPage
        Me.dgvReadings = New System.Windows.Forms.DataGridView
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSerial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPressure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPressureUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabGraph = New System.Windows.Forms.TabPage
        Me.lblLoading = New System.Windows.Forms.Label
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.pnlLogo = New System.Windows.Forms.Panel
        Me.gbxPressureLogger = New System.Windows.Forms.GroupBox
        Me.btnLogSetup = New System.Windows.Forms.Button
        Me.lblPressure = New System.Windows.Forms.Label
        Me.lblLoggingStatus2 = New System.Windows.Forms.Label
        Me.lblPressureValue = New System.Windows.Forms.Label
        Me.lblLoggingStatus = New System.Windows.Forms.Label
        Me.lblPressureUnit = New System.Windows.Forms.Label
        Me.picGreen = New System.Windows.Forms.PictureBox
        Me.PicYellow = New System.Windows.Forms.PictureBox
        Me.picDarkGreen = New System.Windows.Forms.PictureBox
        Me.picRed = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblLogFileName = New System.Windows.Forms.Label
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLog = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tabReadings.SuspendLayout()
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGraph.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPressureLogger.SuspendLayout()
        CType(Me.picGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDarkGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabReadings)
        Me.TabControl1.Controls.Add(Me.tabGraph)
        Me.TabControl1.Location = New System.Drawing.Point(4, 104)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(775, 455)
        Me.TabControl1.TabIndex = 0
        '
        'tabReadings
        '
        Me.tabReadings.Controls.Add(Me.dgvReadings)
        Me.tabReadings.Location = New System.Drawing.Point(4, 22)
        Me.tabReadings.Name = "tabReadings"
        Me.tabReadings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReadings.Size = New System.Drawing.Size(767, 429)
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
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.dgvReadings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReadings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colSerial, Me.colDate, Me.colTime, Me.colPressure, Me.colPressureUnit})
        Me.dgvReadings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvReadings.Location = New System.Drawing.Point(3, 3)
        Me.dgvReadings.MultiSelect = False
        Me.dgvReadings.Name = "dgvReadings"
        Me.dgvReadings.RowHeadersVisible = False
        Me.dgvReadings.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvReadings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvReadings.ShowCellToolTips = False
        Me.dgvReadings.Size = New System.Drawing.Size(761, 428)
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colPressure.DefaultCellStyle = DataGridViewCellStyle3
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
        'tabGraph
        '
        Me.tabGraph.Controls.Add(Me.lblLoading)
        Me.tabGraph.Controls.Add(Me.Chart1)
        Me.tabGraph.Controls.Add(Me.pnlLogo)
        Me.tabGraph.Location = New System.Drawing.Point(4, 22)
        Me.tabGraph.Name = "tabGraph"
        Me.tabGraph.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGraph.Size = New System.Drawing.Size(767, 429)
        Me.tabGraph.TabIndex = 1
        Me.tabGraph.Text = "Graph"
        Me.tabGraph.UseVisualStyleBackColor = True
        '
        'lblLoading
        '
        Me.lblLoading.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblLoading.Location = New System.Drawing.Point(320, 399)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(115, 30)
        Me.lblLoading.TabIndex = 7
        Me.lblLoading.Text = "Loading..."
        Me.lblLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLoading.Visible = False
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelStyle.Angle = -20
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.ScaleView.MinSizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.ScaleView.SizeType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.Title = "Pressure in PSI"
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.True
        ChartArea1.AxisY2.MajorGrid.Enabled = False
        ChartArea1.AxisY2.TitleForeColor = System.Drawing.Color.Red
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(6, 6)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Blue
        Series1.Legend = "Legend1"
        Series1.MarkerColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series1.Name = "Pressure"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(755, 417)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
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
        'gbxPressureLogger
        '
        Me.gbxPressureLogger.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxPressureLogger.Controls.Add(Me.btnLogSetup)
        Me.gbxPressureLogger.Controls.Add(Me.lblPressure)
        Me.gbxPressureLogger.Controls.Add(Me.lblLoggingStatus2)
        Me.gbxPressureLogger.Controls.Add(Me.lblPressureValue)
        Me.gbxPressureLogger.Controls.Add(Me.lblLoggingStatus)
        Me.gbxPressureLogger.Controls.Add(Me.lblPressureUnit)
        Me.gbxPressureLogger.Controls.Add(Me.picGreen)
        Me.gbxPressureLogger.Controls.Add(Me.PicYellow)
        Me.gbxPressureLogger.Controls.Add(Me.picDarkGreen)
        Me.gbxPressureLogger.Controls.Add(Me.picRed)
        Me.gbxPressureLogger.ForeColor = System.Drawing.Color.White
        Me.gbxPressureLogger.Location = New System.Drawing.Point(8, 29)
        Me.gbxPressureLogger.Margin = New System.Windows.Forms.Padding(0)
        Me.gbxPressureLogger.Name = "gbxPressureLogger"
        Me.gbxPressureLogger.Size = New System.Drawing.Size(766, 72)
        Me.gbxPressureLogger.TabIndex = 48
        Me.gbxPressureLogger.TabStop = False
        Me.gbxPressureLogger.Text = "Pressure Logger"
        '
        'btnLogSetup
        '
        Me.btnLogSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLogSetup.ForeColor = System.Drawing.Color.Black
        Me.btnLogSetup.Location = New System.Drawing.Point(670, 22)
        Me.btnLogSetup.Name = "btnLogSetup"
        Me.btnLogSetup.Size = New System.Drawing.Size(90, 40)
        Me.btnLogSetup.TabIndex = 52
        Me.btnLogSetup.Text = "Logging Setup"
        Me.btnLogSetup.UseVisualStyleBackColor = True
        '
        'lblPressure
        '
        Me.lblPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressure.ForeColor = System.Drawing.Color.Black
        Me.lblPressure.Location = New System.Drawing.Point(40, 22)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(100, 20)
        Me.lblPressure.TabIndex = 17
        Me.lblPressure.Text = "Pressure"
        Me.lblPressure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLoggingStatus2
        '
        Me.lblLoggingStatus2.ForeColor = System.Drawing.Color.Black
        Me.lblLoggingStatus2.Location = New System.Drawing.Point(320, 45)
        Me.lblLoggingStatus2.Name = "lblLoggingStatus2"
        Me.lblLoggingStatus2.Size = New System.Drawing.Size(334, 16)
        Me.lblLoggingStatus2.TabIndex = 34
        Me.lblLoggingStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPressureValue
        '
        Me.lblPressureValue.BackColor = System.Drawing.Color.Black
        Me.lblPressureValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPressureValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureValue.ForeColor = System.Drawing.Color.White
        Me.lblPressureValue.Location = New System.Drawing.Point(40, 42)
        Me.lblPressureValue.Name = "lblPressureValue"
        Me.lblPressureValue.Size = New System.Drawing.Size(100, 20)
        Me.lblPressureValue.TabIndex = 18
        Me.lblPressureValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLoggingStatus
        '
        Me.lblLoggingStatus.ForeColor = System.Drawing.Color.Black
        Me.lblLoggingStatus.Location = New System.Drawing.Point(320, 25)
        Me.lblLoggingStatus.Name = "lblLoggingStatus"
        Me.lblLoggingStatus.Size = New System.Drawing.Size(334, 16)
        Me.lblLoggingStatus.TabIndex = 31
        Me.lblLoggingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPressureUnit
        '
        Me.lblPressureUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblPressureUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPressureUnit.Location = New System.Drawing.Point(145, 42)
        Me.lblPressureUnit.Name = "lblPressureUnit"
        Me.lblPressureUnit.Size = New System.Drawing.Size(60, 20)
        Me.lblPressureUnit.TabIndex = 32
        Me.lblPressureUnit.Text = "Centibar"
        Me.lblPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picGreen
        '
        Me.picGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picGreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGreen.Image = My.Resources.Resources.MonitorLogStatusLG
        Me.picGreen.Location = New System.Drawing.Point(276, 23)
        Me.picGreen.Name = "picGreen"
        Me.picGreen.Size = New System.Drawing.Size(40, 40)
        Me.picGreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGreen.TabIndex = 31
        Me.picGreen.TabStop = False
        Me.picGreen.Visible = False
        '
        'PicYellow
        '
        Me.PicYellow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicYellow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicYellow.Image = CType(resources.GetObject("PicYellow.Image"), System.Drawing.Image)
        Me.PicYellow.Location = New System.Drawing.Point(276, 23)
        Me.PicYellow.Name = "PicYellow"
        Me.PicYellow.Size = New System.Drawing.Size(40, 40)
        Me.PicYellow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicYellow.TabIndex = 33
        Me.PicYellow.TabStop = False
        Me.PicYellow.Visible = False
        '
        'picDarkGreen
        '
        Me.picDarkGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picDarkGreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDarkGreen.Image = CType(resources.GetObject("picDarkGreen.Image"), System.Drawing.Image)
        Me.picDarkGreen.Location = New System.Drawing.Point(276, 23)
        Me.picDarkGreen.Name = "picDarkGreen"
        Me.picDarkGreen.Size = New System.Drawing.Size(40, 40)
        Me.picDarkGreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDarkGreen.TabIndex = 35
        Me.picDarkGreen.TabStop = False
        Me.picDarkGreen.Visible = False
        '
        'picRed
        '
        Me.picRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picRed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picRed.Image = CType(resources.GetObject("picRed.Image"), System.Drawing.Image)
        Me.picRed.Location = New System.Drawing.Point(276, 23)
        Me.picRed.Name = "picRed"
        Me.picRed.Size = New System.Drawing.Size(40, 40)
        Me.picRed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRed.TabIndex = 30
        Me.picRed.TabStop = False
        Me.picRed.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 12000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'lblLogFileName
        '
        Me.lblLogFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLogFileName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLogFileName.ForeColor = System.Drawing.Color.Navy
        Me.lblLogFileName.Location = New System.Drawing.Point(4, 5)
        Me.lblLogFileName.Name = "lblLogFileName"
        Me.lblLogFileName.Size = New System.Drawing.Size(771, 21)
        Me.lblLogFileName.TabIndex = 49
        Me.lblLogFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrFlash
        '
        Me.tmrFlash.Interval = 200
        '
        'TimerLog
        '
        Me.TimerLog.Interval = 1000
        '
        'tmrMonitor
        '
        Me.tmrMonitor.Interval = 500
        '
        'FormPressureLogger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.lblLogFileName)
        Me.Controls.Add(Me.gbxPressureLogger)
        Me.Controls.Add(Me.TabControl1)
        Me.MinimumSize = New System.Drawing.Size(700, 500)
        Me.Name = "FormPressureLogger"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pressure Logger"
        Me.TabControl1.ResumeLayout(False)
        Me.tabReadings.ResumeLayout(False)
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGraph.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPressureLogger.ResumeLayout(False)
        CType(Me.picGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDarkGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabReadings As System.Windows.Forms.TabPage
    Friend WithEvents tabGraph As System.Windows.Forms.TabPage
    Friend WithEvents dgvReadings As System.Windows.Forms.DataGridView
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents lblLoading As System.Windows.Forms.Label
    Private WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSerial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPressure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPressureUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbxPressureLogger As System.Windows.Forms.GroupBox
    Friend WithEvents lblPressure As System.Windows.Forms.Label
    Friend WithEvents lblLoggingStatus2 As System.Windows.Forms.Label
    Friend WithEvents lblPressureValue As System.Windows.Forms.Label
    Friend WithEvents lblLoggingStatus As System.Windows.Forms.Label
    Friend WithEvents picGreen As System.Windows.Forms.PictureBox
    Friend WithEvents PicYellow As System.Windows.Forms.PictureBox
    Friend WithEvents picDarkGreen As System.Windows.Forms.PictureBox
    Friend WithEvents picRed As System.Windows.Forms.PictureBox
    Friend WithEvents lblPressureUnit As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblLogFileName As System.Windows.Forms.Label
    Friend WithEvents btnLogSetup As System.Windows.Forms.Button
    Friend WithEvents tmrFlash As System.Windows.Forms.Timer
    Friend WithEvents TimerLog As System.Windows.Forms.Timer
    Friend WithEvents tmrMonitor As System.Windows.Forms.Timer
End Class
