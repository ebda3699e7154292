<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPR16Readings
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
        Me.lblLogFileName = New System.Windows.Forms.Label()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.SplitHorizontal = New System.Windows.Forms.SplitContainer()
        Me.pbxPR16 = New System.Windows.Forms.PictureBox()
        Me.lblFHstopLbl2 = New System.Windows.Forms.Label()
        Me.lblFHstopLbl1 = New System.Windows.Forms.Label()
        Me.tbFHstop = New System.Windows.Forms.TextBox()
        Me.lblLastReadTimeVal = New System.Windows.Forms.Label()
        Me.lblLastReadTime = New System.Windows.Forms.Label()
        Me.lblTotalTimeVal = New System.Windows.Forms.Label()
        Me.lblTotalTime = New System.Windows.Forms.Label()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbConstantHead = New System.Windows.Forms.RadioButton()
        Me.rbFallingHead = New System.Windows.Forms.RadioButton()
        Me.rbHours = New System.Windows.Forms.RadioButton()
        Me.rbMinutes = New System.Windows.Forms.RadioButton()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.tbComment = New System.Windows.Forms.TextBox()
        Me.lblIntervalText = New System.Windows.Forms.Label()
        Me.btnSaveReadings = New System.Windows.Forms.Button()
        Me.lblNextReadingValue = New System.Windows.Forms.Label()
        Me.lblNextReading = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.pnlFlowRate = New System.Windows.Forms.Panel()
        Me.lblTempAdjFR = New System.Windows.Forms.Label()
        Me.lblTempAdjFRlbl = New System.Windows.Forms.Label()
        Me.lblKsatAsOfDate = New System.Windows.Forms.Label()
        Me.lblFlowRate = New System.Windows.Forms.Label()
        Me.lblKsatLbl = New System.Windows.Forms.Label()
        Me.lblKsatVal = New System.Windows.Forms.Label()
        Me.lblFlowRateLbl = New System.Windows.Forms.Label()
        Me.cbUnitsLength = New System.Windows.Forms.ComboBox()
        Me.cbUnitsTime = New System.Windows.Forms.ComboBox()
        Me.lblKsatPer = New System.Windows.Forms.Label()
        Me.lblRunFor = New System.Windows.Forms.Label()
        Me.tbRunTime = New System.Windows.Forms.TextBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.SplitVertical = New System.Windows.Forms.SplitContainer()
        Me.lblLoading = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.dgvReadings = New System.Windows.Forms.DataGridView()
        Me.colNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colElapsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTempUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFlowRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tmrMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.tbLogFileName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.lblKsatAsOfTime = New System.Windows.Forms.Label()
        Me.PnlSettings = New System.Windows.Forms.Panel()
        Me.lblAirDiameterVal = New System.Windows.Forms.Label()
        Me.lblLengthVal = New System.Windows.Forms.Label()
        Me.lblSampleDiameterVal = New System.Windows.Forms.Label()
        Me.lblDiameterVal = New System.Windows.Forms.Label()
        Me.lblTemperatureVal = New System.Windows.Forms.Label()
        Me.lblAirDiameter = New System.Windows.Forms.Label()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.lblSampleDiameter = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblDiameter = New System.Windows.Forms.Label()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblHeightVal = New System.Windows.Forms.Label()
        Me.lblCorrectionFactor = New System.Windows.Forms.Label()
        Me.lblCorrectionFactorVal = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SplitHorizontal.Panel1.SuspendLayout()
        Me.SplitHorizontal.Panel2.SuspendLayout()
        Me.SplitHorizontal.SuspendLayout()
        CType(Me.pbxPR16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlFlowRate.SuspendLayout()
        Me.SplitVertical.Panel1.SuspendLayout()
        Me.SplitVertical.Panel2.SuspendLayout()
        Me.SplitVertical.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1184, 24)
        Me.MenuStrip1.TabIndex = 3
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
        'lblLogFileName
        '
        Me.lblLogFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLogFileName.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblLogFileName.Location = New System.Drawing.Point(558, 1)
        Me.lblLogFileName.Name = "lblLogFileName"
        Me.lblLogFileName.Size = New System.Drawing.Size(292, 22)
        Me.lblLogFileName.TabIndex = 5
        Me.lblLogFileName.Text = "Log File Name:  C:\SEC\Monitor\PR16_Log_Files\"
        Me.lblLogFileName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmrStartup
        '
        '
        'SplitHorizontal
        '
        Me.SplitHorizontal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitHorizontal.IsSplitterFixed = True
        Me.SplitHorizontal.Location = New System.Drawing.Point(0, 24)
        Me.SplitHorizontal.Name = "SplitHorizontal"
        '
        'SplitHorizontal.Panel1
        '
        Me.SplitHorizontal.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitHorizontal.Panel1.Controls.Add(Me.btnSettings)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.pbxPR16)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblFHstopLbl2)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblFHstopLbl1)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.tbFHstop)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblLastReadTimeVal)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblLastReadTime)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblTotalTimeVal)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblTotalTime)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.pnlUp)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.pnlDown)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.Panel1)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.rbHours)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.rbMinutes)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblComment)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.tbComment)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblIntervalText)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.btnSaveReadings)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblNextReadingValue)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblNextReading)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.btnClear)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblWeight)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.pnlFlowRate)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.lblRunFor)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.tbRunTime)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.btnStart)
        Me.SplitHorizontal.Panel1.Controls.Add(Me.PnlSettings)
        Me.SplitHorizontal.Panel1MinSize = 400
        '
        'SplitHorizontal.Panel2
        '
        Me.SplitHorizontal.Panel2.Controls.Add(Me.SplitVertical)
        Me.SplitHorizontal.Size = New System.Drawing.Size(1184, 658)
        Me.SplitHorizontal.SplitterDistance = 400
        Me.SplitHorizontal.TabIndex = 6
        '
        'pbxPR16
        '
        Me.pbxPR16.BackgroundImage = My.Resources.Resources.PR16Logo2W
        Me.pbxPR16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbxPR16.Location = New System.Drawing.Point(3, 7)
        Me.pbxPR16.Name = "pbxPR16"
        Me.pbxPR16.Size = New System.Drawing.Size(101, 124)
        Me.pbxPR16.TabIndex = 856
        Me.pbxPR16.TabStop = False
        '
        'lblFHstopLbl2
        '
        Me.lblFHstopLbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFHstopLbl2.Location = New System.Drawing.Point(326, 89)
        Me.lblFHstopLbl2.Name = "lblFHstopLbl2"
        Me.lblFHstopLbl2.Size = New System.Drawing.Size(40, 17)
        Me.lblFHstopLbl2.TabIndex = 851
        Me.lblFHstopLbl2.Text = "cm"
        Me.lblFHstopLbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFHstopLbl2.Visible = False
        '
        'lblFHstopLbl1
        '
        Me.lblFHstopLbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFHstopLbl1.Location = New System.Drawing.Point(139, 76)
        Me.lblFHstopLbl1.Name = "lblFHstopLbl1"
        Me.lblFHstopLbl1.Size = New System.Drawing.Size(137, 32)
        Me.lblFHstopLbl1.TabIndex = 850
        Me.lblFHstopLbl1.Text = "Stop test when head height drops below"
        Me.lblFHstopLbl1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFHstopLbl1.Visible = False
        '
        'tbFHstop
        '
        Me.tbFHstop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFHstop.Location = New System.Drawing.Point(282, 83)
        Me.tbFHstop.MaxLength = 3
        Me.tbFHstop.Name = "tbFHstop"
        Me.tbFHstop.Size = New System.Drawing.Size(42, 26)
        Me.tbFHstop.TabIndex = 849
        Me.tbFHstop.Text = "0.5"
        Me.tbFHstop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbFHstop.Visible = False
        '
        'lblLastReadTimeVal
        '
        Me.lblLastReadTimeVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastReadTimeVal.Location = New System.Drawing.Point(317, 117)
        Me.lblLastReadTimeVal.Name = "lblLastReadTimeVal"
        Me.lblLastReadTimeVal.Size = New System.Drawing.Size(60, 17)
        Me.lblLastReadTimeVal.TabIndex = 848
        Me.lblLastReadTimeVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLastReadTimeVal.Visible = False
        '
        'lblLastReadTime
        '
        Me.lblLastReadTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastReadTime.Location = New System.Drawing.Point(124, 117)
        Me.lblLastReadTime.Name = "lblLastReadTime"
        Me.lblLastReadTime.Size = New System.Drawing.Size(193, 17)
        Me.lblLastReadTime.TabIndex = 847
        Me.lblLastReadTime.Text = "Time since last reading:"
        Me.lblLastReadTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLastReadTime.Visible = False
        '
        'lblTotalTimeVal
        '
        Me.lblTotalTimeVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTimeVal.Location = New System.Drawing.Point(317, 137)
        Me.lblTotalTimeVal.Name = "lblTotalTimeVal"
        Me.lblTotalTimeVal.Size = New System.Drawing.Size(60, 17)
        Me.lblTotalTimeVal.TabIndex = 845
        Me.lblTotalTimeVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalTime
        '
        Me.lblTotalTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTime.Location = New System.Drawing.Point(124, 137)
        Me.lblTotalTime.Name = "lblTotalTime"
        Me.lblTotalTime.Size = New System.Drawing.Size(193, 17)
        Me.lblTotalTime.TabIndex = 844
        Me.lblTotalTime.Text = "Total elapsed time:"
        Me.lblTotalTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlUp
        '
        Me.pnlUp.BackgroundImage = My.Resources.Resources.arrow_3D_green_up
        Me.pnlUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlUp.Location = New System.Drawing.Point(372, 85)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Size = New System.Drawing.Size(26, 26)
        Me.pnlUp.TabIndex = 8
        Me.pnlUp.Visible = False
        '
        'pnlDown
        '
        Me.pnlDown.BackgroundImage = My.Resources.Resources.arrow_3D_green_down
        Me.pnlDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlDown.Location = New System.Drawing.Point(124, 85)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Size = New System.Drawing.Size(26, 26)
        Me.pnlDown.TabIndex = 4
        Me.pnlDown.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.rbConstantHead)
        Me.Panel1.Controls.Add(Me.rbFallingHead)
        Me.Panel1.Location = New System.Drawing.Point(120, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 58)
        Me.Panel1.TabIndex = 1
        '
        'rbConstantHead
        '
        Me.rbConstantHead.AutoSize = True
        Me.rbConstantHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConstantHead.Location = New System.Drawing.Point(73, 5)
        Me.rbConstantHead.Name = "rbConstantHead"
        Me.rbConstantHead.Size = New System.Drawing.Size(135, 24)
        Me.rbConstantHead.TabIndex = 2
        Me.rbConstantHead.Text = "Constant Head"
        Me.rbConstantHead.UseVisualStyleBackColor = True
        '
        'rbFallingHead
        '
        Me.rbFallingHead.AutoSize = True
        Me.rbFallingHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFallingHead.Location = New System.Drawing.Point(73, 28)
        Me.rbFallingHead.Name = "rbFallingHead"
        Me.rbFallingHead.Size = New System.Drawing.Size(116, 24)
        Me.rbFallingHead.TabIndex = 3
        Me.rbFallingHead.Text = "Falling Head"
        Me.rbFallingHead.UseVisualStyleBackColor = True
        '
        'rbHours
        '
        Me.rbHours.AutoSize = True
        Me.rbHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHours.Location = New System.Drawing.Point(291, 94)
        Me.rbHours.Name = "rbHours"
        Me.rbHours.Size = New System.Drawing.Size(59, 20)
        Me.rbHours.TabIndex = 7
        Me.rbHours.Text = "hours"
        Me.rbHours.UseVisualStyleBackColor = True
        '
        'rbMinutes
        '
        Me.rbMinutes.AutoSize = True
        Me.rbMinutes.Checked = True
        Me.rbMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMinutes.Location = New System.Drawing.Point(291, 76)
        Me.rbMinutes.Name = "rbMinutes"
        Me.rbMinutes.Size = New System.Drawing.Size(72, 20)
        Me.rbMinutes.TabIndex = 6
        Me.rbMinutes.TabStop = True
        Me.rbMinutes.Text = "minutes"
        Me.rbMinutes.UseVisualStyleBackColor = True
        '
        'lblComment
        '
        Me.lblComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComment.Location = New System.Drawing.Point(121, 164)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(79, 17)
        Me.lblComment.TabIndex = 839
        Me.lblComment.Text = "Comment:"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbComment
        '
        Me.tbComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbComment.Location = New System.Drawing.Point(124, 184)
        Me.tbComment.MaxLength = 0
        Me.tbComment.Multiline = True
        Me.tbComment.Name = "tbComment"
        Me.tbComment.Size = New System.Drawing.Size(274, 75)
        Me.tbComment.TabIndex = 9
        '
        'lblIntervalText
        '
        Me.lblIntervalText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntervalText.Location = New System.Drawing.Point(121, 114)
        Me.lblIntervalText.Name = "lblIntervalText"
        Me.lblIntervalText.Size = New System.Drawing.Size(277, 17)
        Me.lblIntervalText.TabIndex = 837
        Me.lblIntervalText.Text = "Readings will be taken every 1 minute"
        Me.lblIntervalText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSaveReadings
        '
        Me.btnSaveReadings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveReadings.Enabled = False
        Me.btnSaveReadings.Location = New System.Drawing.Point(334, 617)
        Me.btnSaveReadings.Name = "btnSaveReadings"
        Me.btnSaveReadings.Size = New System.Drawing.Size(64, 37)
        Me.btnSaveReadings.TabIndex = 20
        Me.btnSaveReadings.Text = "Save Readings"
        Me.btnSaveReadings.UseVisualStyleBackColor = True
        '
        'lblNextReadingValue
        '
        Me.lblNextReadingValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNextReadingValue.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblNextReadingValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNextReadingValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextReadingValue.Location = New System.Drawing.Point(233, 631)
        Me.lblNextReadingValue.Margin = New System.Windows.Forms.Padding(0)
        Me.lblNextReadingValue.Name = "lblNextReadingValue"
        Me.lblNextReadingValue.Size = New System.Drawing.Size(80, 22)
        Me.lblNextReadingValue.TabIndex = 19
        Me.lblNextReadingValue.Text = "10"
        Me.lblNextReadingValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNextReadingValue.Visible = False
        '
        'lblNextReading
        '
        Me.lblNextReading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNextReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextReading.Location = New System.Drawing.Point(225, 614)
        Me.lblNextReading.Name = "lblNextReading"
        Me.lblNextReading.Size = New System.Drawing.Size(100, 17)
        Me.lblNextReading.TabIndex = 828
        Me.lblNextReading.Text = "Next Reading:"
        Me.lblNextReading.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNextReading.Visible = False
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(334, 578)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(64, 37)
        Me.btnClear.TabIndex = 20
        Me.btnClear.Text = "Clear Readings"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'lblWeight
        '
        Me.lblWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblWeight.BackColor = System.Drawing.Color.GhostWhite
        Me.lblWeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeight.ForeColor = System.Drawing.Color.LightGray
        Me.lblWeight.Location = New System.Drawing.Point(9, 609)
        Me.lblWeight.Margin = New System.Windows.Forms.Padding(0)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(120, 40)
        Me.lblWeight.TabIndex = 17
        Me.lblWeight.Text = "-----"
        Me.lblWeight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pnlFlowRate
        '
        Me.pnlFlowRate.BackColor = System.Drawing.Color.Silver
        Me.pnlFlowRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlFlowRate.Controls.Add(Me.lblKsatAsOfTime)
        Me.pnlFlowRate.Controls.Add(Me.lblTempAdjFR)
        Me.pnlFlowRate.Controls.Add(Me.lblTempAdjFRlbl)
        Me.pnlFlowRate.Controls.Add(Me.lblKsatAsOfDate)
        Me.pnlFlowRate.Controls.Add(Me.lblFlowRate)
        Me.pnlFlowRate.Controls.Add(Me.lblKsatLbl)
        Me.pnlFlowRate.Controls.Add(Me.lblKsatVal)
        Me.pnlFlowRate.Controls.Add(Me.lblFlowRateLbl)
        Me.pnlFlowRate.Controls.Add(Me.cbUnitsLength)
        Me.pnlFlowRate.Controls.Add(Me.cbUnitsTime)
        Me.pnlFlowRate.Controls.Add(Me.lblKsatPer)
        Me.pnlFlowRate.Location = New System.Drawing.Point(3, 265)
        Me.pnlFlowRate.Name = "pnlFlowRate"
        Me.pnlFlowRate.Size = New System.Drawing.Size(395, 84)
        Me.pnlFlowRate.TabIndex = 811
        '
        'lblTempAdjFR
        '
        Me.lblTempAdjFR.BackColor = System.Drawing.Color.DarkGray
        Me.lblTempAdjFR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempAdjFR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAdjFR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTempAdjFR.Location = New System.Drawing.Point(105, 30)
        Me.lblTempAdjFR.Name = "lblTempAdjFR"
        Me.lblTempAdjFR.Size = New System.Drawing.Size(100, 21)
        Me.lblTempAdjFR.TabIndex = 88
        Me.lblTempAdjFR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTempAdjFRlbl
        '
        Me.lblTempAdjFRlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAdjFRlbl.Location = New System.Drawing.Point(0, 24)
        Me.lblTempAdjFRlbl.Name = "lblTempAdjFRlbl"
        Me.lblTempAdjFRlbl.Size = New System.Drawing.Size(99, 32)
        Me.lblTempAdjFRlbl.TabIndex = 87
        Me.lblTempAdjFRlbl.Text = "Temperature Adjusted FR:"
        Me.lblTempAdjFRlbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKsatAsOfDate
        '
        Me.lblKsatAsOfDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKsatAsOfDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKsatAsOfDate.Location = New System.Drawing.Point(223, 3)
        Me.lblKsatAsOfDate.Name = "lblKsatAsOfDate"
        Me.lblKsatAsOfDate.Size = New System.Drawing.Size(165, 21)
        Me.lblKsatAsOfDate.TabIndex = 86
        Me.lblKsatAsOfDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFlowRate
        '
        Me.lblFlowRate.BackColor = System.Drawing.Color.DarkGray
        Me.lblFlowRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFlowRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFlowRate.Location = New System.Drawing.Point(105, 5)
        Me.lblFlowRate.Name = "lblFlowRate"
        Me.lblFlowRate.Size = New System.Drawing.Size(100, 21)
        Me.lblFlowRate.TabIndex = 80
        Me.lblFlowRate.Text = "987654.32"
        Me.lblFlowRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKsatLbl
        '
        Me.lblKsatLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKsatLbl.Location = New System.Drawing.Point(0, 54)
        Me.lblKsatLbl.Name = "lblKsatLbl"
        Me.lblKsatLbl.Size = New System.Drawing.Size(99, 21)
        Me.lblKsatLbl.TabIndex = 48
        Me.lblKsatLbl.Text = "Ksat:"
        Me.lblKsatLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKsatVal
        '
        Me.lblKsatVal.BackColor = System.Drawing.Color.DarkGray
        Me.lblKsatVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKsatVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKsatVal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblKsatVal.Location = New System.Drawing.Point(105, 56)
        Me.lblKsatVal.Name = "lblKsatVal"
        Me.lblKsatVal.Size = New System.Drawing.Size(100, 21)
        Me.lblKsatVal.TabIndex = 82
        Me.lblKsatVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlowRateLbl
        '
        Me.lblFlowRateLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowRateLbl.Location = New System.Drawing.Point(0, 3)
        Me.lblFlowRateLbl.Name = "lblFlowRateLbl"
        Me.lblFlowRateLbl.Size = New System.Drawing.Size(99, 21)
        Me.lblFlowRateLbl.TabIndex = 50
        Me.lblFlowRateLbl.Text = "Flow Rate:"
        Me.lblFlowRateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbUnitsLength
        '
        Me.cbUnitsLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnitsLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUnitsLength.FormattingEnabled = True
        Me.cbUnitsLength.Items.AddRange(New Object() {"Inches", "mm", "cm", "Meters"})
        Me.cbUnitsLength.Location = New System.Drawing.Point(211, 50)
        Me.cbUnitsLength.Name = "cbUnitsLength"
        Me.cbUnitsLength.Size = New System.Drawing.Size(77, 28)
        Me.cbUnitsLength.TabIndex = 10
        '
        'cbUnitsTime
        '
        Me.cbUnitsTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnitsTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUnitsTime.FormattingEnabled = True
        Me.cbUnitsTime.Items.AddRange(New Object() {"sec", "min", "hour", "day"})
        Me.cbUnitsTime.Location = New System.Drawing.Point(301, 50)
        Me.cbUnitsTime.Name = "cbUnitsTime"
        Me.cbUnitsTime.Size = New System.Drawing.Size(68, 28)
        Me.cbUnitsTime.TabIndex = 11
        '
        'lblKsatPer
        '
        Me.lblKsatPer.AutoSize = True
        Me.lblKsatPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKsatPer.Location = New System.Drawing.Point(288, 54)
        Me.lblKsatPer.Name = "lblKsatPer"
        Me.lblKsatPer.Size = New System.Drawing.Size(13, 20)
        Me.lblKsatPer.TabIndex = 85
        Me.lblKsatPer.Text = "/"
        Me.lblKsatPer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRunFor
        '
        Me.lblRunFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunFor.Location = New System.Drawing.Point(163, 89)
        Me.lblRunFor.Name = "lblRunFor"
        Me.lblRunFor.Size = New System.Drawing.Size(75, 17)
        Me.lblRunFor.TabIndex = 809
        Me.lblRunFor.Text = "Run test for"
        Me.lblRunFor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbRunTime
        '
        Me.tbRunTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRunTime.Location = New System.Drawing.Point(242, 83)
        Me.tbRunTime.MaxLength = 3
        Me.tbRunTime.Name = "tbRunTime"
        Me.tbRunTime.Size = New System.Drawing.Size(42, 26)
        Me.tbRunTime.TabIndex = 5
        Me.tbRunTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(135, 619)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(90, 37)
        Me.btnStart.TabIndex = 18
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'SplitVertical
        '
        Me.SplitVertical.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitVertical.Location = New System.Drawing.Point(0, 0)
        Me.SplitVertical.Name = "SplitVertical"
        Me.SplitVertical.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitVertical.Panel1
        '
        Me.SplitVertical.Panel1.Controls.Add(Me.lblLoading)
        Me.SplitVertical.Panel1.Controls.Add(Me.Chart1)
        '
        'SplitVertical.Panel2
        '
        Me.SplitVertical.Panel2.Controls.Add(Me.dgvReadings)
        Me.SplitVertical.Size = New System.Drawing.Size(780, 658)
        Me.SplitVertical.SplitterDistance = 298
        Me.SplitVertical.TabIndex = 0
        '
        'lblLoading
        '
        Me.lblLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.ForeColor = System.Drawing.Color.Blue
        Me.lblLoading.Location = New System.Drawing.Point(209, 11)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(115, 30)
        Me.lblLoading.TabIndex = 825
        Me.lblLoading.Text = "Loading..."
        Me.lblLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLoading.Visible = False
        '
        'Chart1
        '
        ChartArea1.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelStyle.Angle = -20
        ChartArea1.AxisX.MajorGrid.Interval = 0.0R
        ChartArea1.AxisX.MajorGrid.IntervalOffset = 0.0R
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
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.Chart1.Size = New System.Drawing.Size(780, 298)
        Me.Chart1.TabIndex = 818
        Me.Chart1.TabStop = False
        Me.Chart1.Text = "Chart1"
        '
        'dgvReadings
        '
        Me.dgvReadings.AllowUserToAddRows = False
        Me.dgvReadings.AllowUserToOrderColumns = True
        Me.dgvReadings.AllowUserToResizeRows = False
        Me.dgvReadings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReadings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNumber, Me.colDate, Me.colTime, Me.colElapsed, Me.colPressure, Me.colTempUnit, Me.colFlowRate, Me.colB, Me.colKa})
        Me.dgvReadings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReadings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvReadings.Location = New System.Drawing.Point(0, 0)
        Me.dgvReadings.MultiSelect = False
        Me.dgvReadings.Name = "dgvReadings"
        Me.dgvReadings.RowHeadersVisible = False
        Me.dgvReadings.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvReadings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvReadings.ShowCellToolTips = False
        Me.dgvReadings.Size = New System.Drawing.Size(780, 356)
        Me.dgvReadings.TabIndex = 817
        Me.dgvReadings.TabStop = False
        '
        'colNumber
        '
        Me.colNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colNumber.DefaultCellStyle = DataGridViewCellStyle1
        Me.colNumber.FillWeight = 50.0!
        Me.colNumber.HeaderText = "Reading #"
        Me.colNumber.Name = "colNumber"
        Me.colNumber.ReadOnly = True
        Me.colNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colDate
        '
        Me.colDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.colDate.FillWeight = 50.0!
        Me.colDate.HeaderText = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        Me.colDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTime
        '
        Me.colTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTime.DefaultCellStyle = DataGridViewCellStyle3
        Me.colTime.FillWeight = 50.0!
        Me.colTime.HeaderText = "Time"
        Me.colTime.Name = "colTime"
        Me.colTime.ReadOnly = True
        Me.colTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colElapsed
        '
        Me.colElapsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colElapsed.DefaultCellStyle = DataGridViewCellStyle4
        Me.colElapsed.FillWeight = 50.0!
        Me.colElapsed.HeaderText = "Elapsed Time (min)"
        Me.colElapsed.Name = "colElapsed"
        Me.colElapsed.Visible = False
        '
        'colPressure
        '
        Me.colPressure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colPressure.DefaultCellStyle = DataGridViewCellStyle5
        Me.colPressure.FillWeight = 50.0!
        Me.colPressure.HeaderText = "Pressure (cmH2O)"
        Me.colPressure.Name = "colPressure"
        Me.colPressure.ReadOnly = True
        Me.colPressure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTempUnit
        '
        Me.colTempUnit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTempUnit.DefaultCellStyle = DataGridViewCellStyle6
        Me.colTempUnit.FillWeight = 50.0!
        Me.colTempUnit.HeaderText = "Total Water Consumed (ml)"
        Me.colTempUnit.Name = "colTempUnit"
        Me.colTempUnit.ReadOnly = True
        Me.colTempUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTempUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colFlowRate
        '
        Me.colFlowRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colFlowRate.DefaultCellStyle = DataGridViewCellStyle7
        Me.colFlowRate.FillWeight = 50.0!
        Me.colFlowRate.HeaderText = "Average Flow Rate (ml/min)"
        Me.colFlowRate.Name = "colFlowRate"
        Me.colFlowRate.ReadOnly = True
        Me.colFlowRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colB
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colB.DefaultCellStyle = DataGridViewCellStyle8
        Me.colB.HeaderText = "Ksat (cm/min)"
        Me.colB.Name = "colB"
        Me.colB.Visible = False
        '
        'colKa
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colKa.DefaultCellStyle = DataGridViewCellStyle9
        Me.colKa.HeaderText = "% Change"
        Me.colKa.Name = "colKa"
        Me.colKa.Visible = False
        '
        'tmrMonitor
        '
        Me.tmrMonitor.Interval = 500
        '
        'tbLogFileName
        '
        Me.tbLogFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbLogFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLogFileName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tbLogFileName.Location = New System.Drawing.Point(856, 0)
        Me.tbLogFileName.MaxLength = 30
        Me.tbLogFileName.Name = "tbLogFileName"
        Me.tbLogFileName.Size = New System.Drawing.Size(185, 22)
        Me.tbLogFileName.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.Location = New System.Drawing.Point(1047, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 22)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "_[Date/Time Stamp].CSV"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSettings
        '
        Me.btnSettings.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnSettings.Location = New System.Drawing.Point(332, 408)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(64, 40)
        Me.btnSettings.TabIndex = 864
        Me.btnSettings.Text = "Change Settings"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'lblKsatAsOfTime
        '
        Me.lblKsatAsOfTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKsatAsOfTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKsatAsOfTime.Location = New System.Drawing.Point(222, 26)
        Me.lblKsatAsOfTime.Name = "lblKsatAsOfTime"
        Me.lblKsatAsOfTime.Size = New System.Drawing.Size(166, 21)
        Me.lblKsatAsOfTime.TabIndex = 89
        Me.lblKsatAsOfTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlSettings
        '
        Me.PnlSettings.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PnlSettings.Controls.Add(Me.lblAirDiameterVal)
        Me.PnlSettings.Controls.Add(Me.lblLengthVal)
        Me.PnlSettings.Controls.Add(Me.lblSampleDiameterVal)
        Me.PnlSettings.Controls.Add(Me.lblDiameterVal)
        Me.PnlSettings.Controls.Add(Me.lblTemperatureVal)
        Me.PnlSettings.Controls.Add(Me.lblAirDiameter)
        Me.PnlSettings.Controls.Add(Me.lblTemperature)
        Me.PnlSettings.Controls.Add(Me.lblSampleDiameter)
        Me.PnlSettings.Controls.Add(Me.lblLength)
        Me.PnlSettings.Controls.Add(Me.lblDiameter)
        Me.PnlSettings.Controls.Add(Me.lblHeight)
        Me.PnlSettings.Controls.Add(Me.lblHeightVal)
        Me.PnlSettings.Controls.Add(Me.lblCorrectionFactor)
        Me.PnlSettings.Controls.Add(Me.lblCorrectionFactorVal)
        Me.PnlSettings.Location = New System.Drawing.Point(8, 407)
        Me.PnlSettings.Name = "PnlSettings"
        Me.PnlSettings.Size = New System.Drawing.Size(312, 150)
        Me.PnlSettings.TabIndex = 865
        '
        'lblAirDiameterVal
        '
        Me.lblAirDiameterVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAirDiameterVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAirDiameterVal.Location = New System.Drawing.Point(235, 125)
        Me.lblAirDiameterVal.Name = "lblAirDiameterVal"
        Me.lblAirDiameterVal.Size = New System.Drawing.Size(77, 20)
        Me.lblAirDiameterVal.TabIndex = 877
        Me.lblAirDiameterVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLengthVal
        '
        Me.lblLengthVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLengthVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLengthVal.Location = New System.Drawing.Point(235, 75)
        Me.lblLengthVal.Name = "lblLengthVal"
        Me.lblLengthVal.Size = New System.Drawing.Size(77, 20)
        Me.lblLengthVal.TabIndex = 874
        Me.lblLengthVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSampleDiameterVal
        '
        Me.lblSampleDiameterVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSampleDiameterVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleDiameterVal.Location = New System.Drawing.Point(235, 50)
        Me.lblSampleDiameterVal.Name = "lblSampleDiameterVal"
        Me.lblSampleDiameterVal.Size = New System.Drawing.Size(77, 20)
        Me.lblSampleDiameterVal.TabIndex = 873
        Me.lblSampleDiameterVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDiameterVal
        '
        Me.lblDiameterVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDiameterVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiameterVal.Location = New System.Drawing.Point(235, 25)
        Me.lblDiameterVal.Name = "lblDiameterVal"
        Me.lblDiameterVal.Size = New System.Drawing.Size(77, 20)
        Me.lblDiameterVal.TabIndex = 872
        Me.lblDiameterVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTemperatureVal
        '
        Me.lblTemperatureVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTemperatureVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperatureVal.Location = New System.Drawing.Point(235, 0)
        Me.lblTemperatureVal.Name = "lblTemperatureVal"
        Me.lblTemperatureVal.Size = New System.Drawing.Size(77, 20)
        Me.lblTemperatureVal.TabIndex = 871
        Me.lblTemperatureVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAirDiameter
        '
        Me.lblAirDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAirDiameter.Location = New System.Drawing.Point(0, 125)
        Me.lblAirDiameter.Name = "lblAirDiameter"
        Me.lblAirDiameter.Size = New System.Drawing.Size(233, 20)
        Me.lblAirDiameter.TabIndex = 870
        Me.lblAirDiameter.Text = "Air Tube Diameter (Dt) in cm"
        Me.lblAirDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAirDiameter.Visible = False
        '
        'lblTemperature
        '
        Me.lblTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperature.Location = New System.Drawing.Point(0, 0)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(233, 20)
        Me.lblTemperature.TabIndex = 869
        Me.lblTemperature.Text = "Reservoir Water Temperature in °C"
        Me.lblTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSampleDiameter
        '
        Me.lblSampleDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleDiameter.Location = New System.Drawing.Point(0, 50)
        Me.lblSampleDiameter.Name = "lblSampleDiameter"
        Me.lblSampleDiameter.Size = New System.Drawing.Size(233, 20)
        Me.lblSampleDiameter.TabIndex = 866
        Me.lblSampleDiameter.Text = "Sample Diameter (Ds) in cm"
        Me.lblSampleDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLength
        '
        Me.lblLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLength.Location = New System.Drawing.Point(0, 75)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(233, 20)
        Me.lblLength.TabIndex = 865
        Me.lblLength.Text = "Sample Length (L) in cm"
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiameter
        '
        Me.lblDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiameter.Location = New System.Drawing.Point(0, 25)
        Me.lblDiameter.Name = "lblDiameter"
        Me.lblDiameter.Size = New System.Drawing.Size(233, 20)
        Me.lblDiameter.TabIndex = 864
        Me.lblDiameter.Text = "Reservoir Diameter (Dr) in cm"
        Me.lblDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHeight
        '
        Me.lblHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeight.Location = New System.Drawing.Point(0, 100)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(233, 20)
        Me.lblHeight.TabIndex = 867
        Me.lblHeight.Text = "Constant Head Height (H) in cm"
        Me.lblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeight.Visible = False
        '
        'lblHeightVal
        '
        Me.lblHeightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHeightVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeightVal.Location = New System.Drawing.Point(235, 100)
        Me.lblHeightVal.Name = "lblHeightVal"
        Me.lblHeightVal.Size = New System.Drawing.Size(77, 20)
        Me.lblHeightVal.TabIndex = 876
        Me.lblHeightVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCorrectionFactor
        '
        Me.lblCorrectionFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrectionFactor.Location = New System.Drawing.Point(0, 100)
        Me.lblCorrectionFactor.Name = "lblCorrectionFactor"
        Me.lblCorrectionFactor.Size = New System.Drawing.Size(233, 20)
        Me.lblCorrectionFactor.TabIndex = 868
        Me.lblCorrectionFactor.Text = "Correction Factor (cf) in cm"
        Me.lblCorrectionFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorrectionFactor.Visible = False
        '
        'lblCorrectionFactorVal
        '
        Me.lblCorrectionFactorVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCorrectionFactorVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrectionFactorVal.Location = New System.Drawing.Point(235, 100)
        Me.lblCorrectionFactorVal.Name = "lblCorrectionFactorVal"
        Me.lblCorrectionFactorVal.Size = New System.Drawing.Size(77, 20)
        Me.lblCorrectionFactorVal.TabIndex = 875
        Me.lblCorrectionFactorVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormPR16Readings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 682)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbLogFileName)
        Me.Controls.Add(Me.SplitHorizontal)
        Me.Controls.Add(Me.lblLogFileName)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FormPR16Readings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lab Saturated Hydraulic Conductivity System"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitHorizontal.Panel1.ResumeLayout(False)
        Me.SplitHorizontal.Panel1.PerformLayout()
        Me.SplitHorizontal.Panel2.ResumeLayout(False)
        Me.SplitHorizontal.ResumeLayout(False)
        CType(Me.pbxPR16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlFlowRate.ResumeLayout(False)
        Me.pnlFlowRate.PerformLayout()
        Me.SplitVertical.Panel1.ResumeLayout(False)
        Me.SplitVertical.Panel2.ResumeLayout(False)
        Me.SplitVertical.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvReadings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSettings.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCurrentLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLogFileName As System.Windows.Forms.Label
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    Friend WithEvents SplitHorizontal As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitVertical As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvReadings As System.Windows.Forms.DataGridView
    Private WithEvents lblRunFor As System.Windows.Forms.Label
    Public WithEvents tbRunTime As System.Windows.Forms.TextBox
    Private WithEvents pnlFlowRate As System.Windows.Forms.Panel
    Public WithEvents lblFlowRate As System.Windows.Forms.Label
    Private WithEvents lblKsatLbl As System.Windows.Forms.Label
    Public WithEvents lblKsatVal As System.Windows.Forms.Label
    Private WithEvents lblFlowRateLbl As System.Windows.Forms.Label
    Public WithEvents cbUnitsLength As System.Windows.Forms.ComboBox
    Public WithEvents cbUnitsTime As System.Windows.Forms.ComboBox
    Private WithEvents lblKsatPer As System.Windows.Forms.Label
    Friend WithEvents rbFallingHead As System.Windows.Forms.RadioButton
    Friend WithEvents rbConstantHead As System.Windows.Forms.RadioButton
    Friend WithEvents lblLoading As System.Windows.Forms.Label
    Private WithEvents lblWeight As System.Windows.Forms.Label
    Private WithEvents btnSaveReadings As System.Windows.Forms.Button
    Private WithEvents lblNextReadingValue As System.Windows.Forms.Label
    Private WithEvents btnStart As System.Windows.Forms.Button
    Private WithEvents lblNextReading As System.Windows.Forms.Label
    Private WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents tmrMonitor As System.Windows.Forms.Timer
    Public WithEvents tbLogFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents lblIntervalText As System.Windows.Forms.Label
    Private WithEvents lblComment As System.Windows.Forms.Label
    Public WithEvents tbComment As System.Windows.Forms.TextBox
    Friend WithEvents rbHours As System.Windows.Forms.RadioButton
    Friend WithEvents rbMinutes As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Private WithEvents lblTotalTimeVal As System.Windows.Forms.Label
    Private WithEvents lblTotalTime As System.Windows.Forms.Label
    Private WithEvents lblKsatAsOfDate As System.Windows.Forms.Label
    Private WithEvents lblLastReadTimeVal As System.Windows.Forms.Label
    Private WithEvents lblLastReadTime As System.Windows.Forms.Label
    Private WithEvents lblFHstopLbl2 As System.Windows.Forms.Label
    Private WithEvents lblFHstopLbl1 As System.Windows.Forms.Label
    Public WithEvents tbFHstop As System.Windows.Forms.TextBox
    Friend WithEvents colNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colElapsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPressure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTempUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFlowRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKa As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents lblTempAdjFR As System.Windows.Forms.Label
    Private WithEvents lblTempAdjFRlbl As System.Windows.Forms.Label
    Private WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pbxPR16 As System.Windows.Forms.PictureBox
    Private WithEvents btnSettings As System.Windows.Forms.Button
    Private WithEvents lblKsatAsOfTime As System.Windows.Forms.Label
    Friend WithEvents PnlSettings As System.Windows.Forms.Panel
    Private WithEvents lblAirDiameterVal As System.Windows.Forms.Label
    Private WithEvents lblLengthVal As System.Windows.Forms.Label
    Private WithEvents lblSampleDiameterVal As System.Windows.Forms.Label
    Private WithEvents lblDiameterVal As System.Windows.Forms.Label
    Private WithEvents lblTemperatureVal As System.Windows.Forms.Label
    Private WithEvents lblAirDiameter As System.Windows.Forms.Label
    Private WithEvents lblTemperature As System.Windows.Forms.Label
    Private WithEvents lblSampleDiameter As System.Windows.Forms.Label
    Private WithEvents lblLength As System.Windows.Forms.Label
    Private WithEvents lblDiameter As System.Windows.Forms.Label
    Private WithEvents lblHeight As System.Windows.Forms.Label
    Private WithEvents lblHeightVal As System.Windows.Forms.Label
    Private WithEvents lblCorrectionFactor As System.Windows.Forms.Label
    Private WithEvents lblCorrectionFactorVal As System.Windows.Forms.Label
End Class
