<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalibration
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalibration))
        Me.btnReset = New System.Windows.Forms.Button()
        Me.BtnSetTemp = New System.Windows.Forms.Button()
        Me.btnMax = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dgvMonitors = New System.Windows.Forms.DataGridView()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSerial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colReading = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCalPressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAtMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAtHalfMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAtZero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAtNegHalfMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAtNegMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAHalf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAZero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colANegHalf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colANegMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAnA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAnB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAnC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTemperature = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCalibratedTemp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModelNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTempTo = New System.Windows.Forms.Label()
        Me.tbTemperature = New System.Windows.Forms.TextBox()
        Me.lblTempCelsius = New System.Windows.Forms.Label()
        Me.btnHalfMax = New System.Windows.Forms.Button()
        Me.btnZero = New System.Windows.Forms.Button()
        Me.btnNegHalfMax = New System.Windows.Forms.Button()
        Me.btnNegMax = New System.Windows.Forms.Button()
        Me.btnSetSerialNumbers = New System.Windows.Forms.Button()
        Me.btnCalibrate = New System.Windows.Forms.Button()
        Me.lblSerialNumStart = New System.Windows.Forms.Label()
        Me.tbSerialNumber = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cboModel = New System.Windows.Forms.ComboBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.btnModel = New System.Windows.Forms.Button()
        Me.tbMaxOverride = New System.Windows.Forms.TextBox()
        Me.lblMaxOverride = New System.Windows.Forms.Label()
        Me.btnMaxOverride = New System.Windows.Forms.Button()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnBurnInTest = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbPressureBytes = New System.Windows.Forms.TextBox()
        Me.btnShowPressureBytes = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbPressureBits = New System.Windows.Forms.TextBox()
        Me.tbMax = New System.Windows.Forms.TextBox()
        Me.tbNegMax = New System.Windows.Forms.TextBox()
        Me.tbNegHalfMax = New System.Windows.Forms.TextBox()
        Me.tbZero = New System.Windows.Forms.TextBox()
        Me.tbHalfMax = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.dgvMonitors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnReset.Location = New System.Drawing.Point(773, 740)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(125, 50)
        Me.btnReset.TabIndex = 122
        Me.btnReset.Text = "Reset All Calibrations"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'BtnSetTemp
        '
        Me.BtnSetTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSetTemp.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnSetTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetTemp.Location = New System.Drawing.Point(918, 715)
        Me.BtnSetTemp.Name = "BtnSetTemp"
        Me.BtnSetTemp.Size = New System.Drawing.Size(110, 50)
        Me.BtnSetTemp.TabIndex = 101
        Me.BtnSetTemp.Text = "Calibrate Temperature"
        Me.BtnSetTemp.UseVisualStyleBackColor = False
        Me.BtnSetTemp.Visible = False
        '
        'btnMax
        '
        Me.btnMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMax.BackColor = System.Drawing.Color.LightBlue
        Me.btnMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMax.Location = New System.Drawing.Point(456, 635)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.Size = New System.Drawing.Size(105, 60)
        Me.btnMax.TabIndex = 81
        Me.btnMax.Text = "Max Pressure"
        Me.btnMax.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(1035, 740)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 50)
        Me.btnSave.TabIndex = 124
        Me.btnSave.Text = "Save Calibrations and Exit"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(904, 740)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(125, 50)
        Me.btnCancel.TabIndex = 123
        Me.btnCancel.Text = "Exit Without Saving"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dgvMonitors
        '
        Me.dgvMonitors.AllowUserToAddRows = False
        Me.dgvMonitors.AllowUserToOrderColumns = True
        Me.dgvMonitors.AllowUserToResizeRows = False
        Me.dgvMonitors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMonitors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMonitors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colSerial, Me.colModel, Me.colReading, Me.colCalPressure, Me.colAtMax, Me.colAtHalfMax, Me.colAtZero, Me.colAtNegHalfMax, Me.colAtNegMax, Me.colAMax, Me.colAHalf, Me.colAZero, Me.colANegHalf, Me.colANegMax, Me.colA, Me.colB, Me.colC, Me.ColAnA, Me.colAnB, Me.colAnC, Me.colTemperature, Me.colCalibratedTemp, Me.colModelNum})
        Me.dgvMonitors.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvMonitors.Location = New System.Drawing.Point(12, 8)
        Me.dgvMonitors.MultiSelect = False
        Me.dgvMonitors.Name = "dgvMonitors"
        Me.dgvMonitors.RowHeadersVisible = False
        Me.dgvMonitors.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvMonitors.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvMonitors.ShowCellToolTips = False
        Me.dgvMonitors.Size = New System.Drawing.Size(1140, 602)
        Me.dgvMonitors.TabIndex = 97
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colName.DefaultCellStyle = DataGridViewCellStyle1
        Me.colName.FillWeight = 200.0!
        Me.colName.HeaderText = "Monitor Name"
        Me.colName.Name = "colName"
        Me.colName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colSerial
        '
        Me.colSerial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colSerial.DefaultCellStyle = DataGridViewCellStyle19
        Me.colSerial.HeaderText = "Serial Number"
        Me.colSerial.Name = "colSerial"
        Me.colSerial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colModel
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colModel.DefaultCellStyle = DataGridViewCellStyle20
        Me.colModel.HeaderText = "Model"
        Me.colModel.Name = "colModel"
        Me.colModel.ReadOnly = True
        '
        'colReading
        '
        Me.colReading.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colReading.DefaultCellStyle = DataGridViewCellStyle2
        Me.colReading.HeaderText = "Pressure Reading"
        Me.colReading.Name = "colReading"
        Me.colReading.ReadOnly = True
        Me.colReading.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCalPressure
        '
        Me.colCalPressure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.colCalPressure.DefaultCellStyle = DataGridViewCellStyle3
        Me.colCalPressure.HeaderText = "Calibrated Pressure"
        Me.colCalPressure.Name = "colCalPressure"
        Me.colCalPressure.ReadOnly = True
        '
        'colAtMax
        '
        Me.colAtMax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAtMax.DefaultCellStyle = DataGridViewCellStyle4
        Me.colAtMax.HeaderText = "Reported Max"
        Me.colAtMax.Name = "colAtMax"
        Me.colAtMax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colAtHalfMax
        '
        Me.colAtHalfMax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAtHalfMax.DefaultCellStyle = DataGridViewCellStyle5
        Me.colAtHalfMax.HeaderText = "Reported 1/2 Max"
        Me.colAtHalfMax.Name = "colAtHalfMax"
        Me.colAtHalfMax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colAtZero
        '
        Me.colAtZero.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAtZero.DefaultCellStyle = DataGridViewCellStyle6
        Me.colAtZero.HeaderText = "Reported 0"
        Me.colAtZero.Name = "colAtZero"
        Me.colAtZero.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAtZero.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colAtNegHalfMax
        '
        Me.colAtNegHalfMax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAtNegHalfMax.DefaultCellStyle = DataGridViewCellStyle7
        Me.colAtNegHalfMax.HeaderText = "Reported -1/2 Max"
        Me.colAtNegHalfMax.Name = "colAtNegHalfMax"
        Me.colAtNegHalfMax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colAtNegMax
        '
        Me.colAtNegMax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAtNegMax.DefaultCellStyle = DataGridViewCellStyle8
        Me.colAtNegMax.HeaderText = "Reported -Max"
        Me.colAtNegMax.Name = "colAtNegMax"
        Me.colAtNegMax.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAtNegMax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colAMax
        '
        Me.colAMax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAMax.DefaultCellStyle = DataGridViewCellStyle9
        Me.colAMax.HeaderText = "Actual Max"
        Me.colAMax.Name = "colAMax"
        '
        'colAHalf
        '
        Me.colAHalf.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAHalf.DefaultCellStyle = DataGridViewCellStyle10
        Me.colAHalf.HeaderText = "Actual 1/2Max"
        Me.colAHalf.Name = "colAHalf"
        '
        'colAZero
        '
        Me.colAZero.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colAZero.DefaultCellStyle = DataGridViewCellStyle11
        Me.colAZero.HeaderText = "Actual 0"
        Me.colAZero.Name = "colAZero"
        Me.colAZero.Visible = False
        '
        'colANegHalf
        '
        Me.colANegHalf.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colANegHalf.DefaultCellStyle = DataGridViewCellStyle12
        Me.colANegHalf.HeaderText = "Actual -1/2Max"
        Me.colANegHalf.Name = "colANegHalf"
        '
        'colANegMax
        '
        Me.colANegMax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colANegMax.DefaultCellStyle = DataGridViewCellStyle13
        Me.colANegMax.HeaderText = "Actual -Max"
        Me.colANegMax.Name = "colANegMax"
        '
        'colA
        '
        Me.colA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colA.DefaultCellStyle = DataGridViewCellStyle14
        Me.colA.HeaderText = "Digital a"
        Me.colA.Name = "colA"
        '
        'colB
        '
        Me.colB.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colB.DefaultCellStyle = DataGridViewCellStyle15
        Me.colB.HeaderText = "Digital b"
        Me.colB.Name = "colB"
        '
        'colC
        '
        Me.colC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colC.DefaultCellStyle = DataGridViewCellStyle16
        Me.colC.HeaderText = "Digital c"
        Me.colC.Name = "colC"
        '
        'ColAnA
        '
        Me.ColAnA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColAnA.HeaderText = "Analog a"
        Me.ColAnA.Name = "ColAnA"
        Me.ColAnA.Visible = False
        '
        'colAnB
        '
        Me.colAnB.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colAnB.HeaderText = "Analog b"
        Me.colAnB.Name = "colAnB"
        Me.colAnB.Visible = False
        '
        'colAnC
        '
        Me.colAnC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colAnC.HeaderText = "Analog c"
        Me.colAnC.Name = "colAnC"
        Me.colAnC.Visible = False
        '
        'colTemperature
        '
        Me.colTemperature.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colTemperature.DefaultCellStyle = DataGridViewCellStyle17
        Me.colTemperature.HeaderText = "Temp Reading"
        Me.colTemperature.Name = "colTemperature"
        Me.colTemperature.ReadOnly = True
        Me.colTemperature.Visible = False
        '
        'colCalibratedTemp
        '
        Me.colCalibratedTemp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.LightSteelBlue
        Me.colCalibratedTemp.DefaultCellStyle = DataGridViewCellStyle18
        Me.colCalibratedTemp.HeaderText = "Calibrated Temp"
        Me.colCalibratedTemp.Name = "colCalibratedTemp"
        Me.colCalibratedTemp.ReadOnly = True
        Me.colCalibratedTemp.Visible = False
        '
        'colModelNum
        '
        Me.colModelNum.HeaderText = "Model Number"
        Me.colModelNum.Name = "colModelNum"
        Me.colModelNum.ReadOnly = True
        Me.colModelNum.Visible = False
        '
        'lblTempTo
        '
        Me.lblTempTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTempTo.Location = New System.Drawing.Point(1036, 734)
        Me.lblTempTo.Name = "lblTempTo"
        Me.lblTempTo.Size = New System.Drawing.Size(20, 17)
        Me.lblTempTo.TabIndex = 98
        Me.lblTempTo.Text = "to"
        Me.lblTempTo.Visible = False
        '
        'tbTemperature
        '
        Me.tbTemperature.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTemperature.Location = New System.Drawing.Point(1056, 731)
        Me.tbTemperature.MaxLength = 5
        Me.tbTemperature.Name = "tbTemperature"
        Me.tbTemperature.Size = New System.Drawing.Size(40, 20)
        Me.tbTemperature.TabIndex = 102
        Me.tbTemperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbTemperature.Visible = False
        '
        'lblTempCelsius
        '
        Me.lblTempCelsius.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTempCelsius.Location = New System.Drawing.Point(1101, 734)
        Me.lblTempCelsius.Name = "lblTempCelsius"
        Me.lblTempCelsius.Size = New System.Drawing.Size(40, 17)
        Me.lblTempCelsius.TabIndex = 100
        Me.lblTempCelsius.Text = "Celsius"
        Me.lblTempCelsius.Visible = False
        '
        'btnHalfMax
        '
        Me.btnHalfMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHalfMax.BackColor = System.Drawing.Color.LightBlue
        Me.btnHalfMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHalfMax.Location = New System.Drawing.Point(345, 635)
        Me.btnHalfMax.Name = "btnHalfMax"
        Me.btnHalfMax.Size = New System.Drawing.Size(105, 60)
        Me.btnHalfMax.TabIndex = 82
        Me.btnHalfMax.Text = "Half Max Pressure"
        Me.btnHalfMax.UseVisualStyleBackColor = False
        '
        'btnZero
        '
        Me.btnZero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnZero.BackColor = System.Drawing.Color.LightBlue
        Me.btnZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZero.Location = New System.Drawing.Point(234, 635)
        Me.btnZero.Name = "btnZero"
        Me.btnZero.Size = New System.Drawing.Size(105, 60)
        Me.btnZero.TabIndex = 83
        Me.btnZero.Text = "Zero Pressure"
        Me.btnZero.UseVisualStyleBackColor = False
        '
        'btnNegHalfMax
        '
        Me.btnNegHalfMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNegHalfMax.BackColor = System.Drawing.Color.LightBlue
        Me.btnNegHalfMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNegHalfMax.Location = New System.Drawing.Point(123, 635)
        Me.btnNegHalfMax.Name = "btnNegHalfMax"
        Me.btnNegHalfMax.Size = New System.Drawing.Size(105, 60)
        Me.btnNegHalfMax.TabIndex = 84
        Me.btnNegHalfMax.Text = "Neg Half Max Pressure"
        Me.btnNegHalfMax.UseVisualStyleBackColor = False
        '
        'btnNegMax
        '
        Me.btnNegMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNegMax.BackColor = System.Drawing.Color.LightBlue
        Me.btnNegMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNegMax.Location = New System.Drawing.Point(12, 635)
        Me.btnNegMax.Name = "btnNegMax"
        Me.btnNegMax.Size = New System.Drawing.Size(105, 60)
        Me.btnNegMax.TabIndex = 85
        Me.btnNegMax.Text = "NegMax Pressure"
        Me.btnNegMax.UseVisualStyleBackColor = False
        '
        'btnSetSerialNumbers
        '
        Me.btnSetSerialNumbers.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSetSerialNumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetSerialNumbers.Location = New System.Drawing.Point(12, 755)
        Me.btnSetSerialNumbers.Name = "btnSetSerialNumbers"
        Me.btnSetSerialNumbers.Size = New System.Drawing.Size(191, 35)
        Me.btnSetSerialNumbers.TabIndex = 104
        Me.btnSetSerialNumbers.Text = "Set Serial #s"
        Me.btnSetSerialNumbers.UseVisualStyleBackColor = True
        '
        'btnCalibrate
        '
        Me.btnCalibrate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalibrate.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnCalibrate.Enabled = False
        Me.btnCalibrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalibrate.Location = New System.Drawing.Point(567, 635)
        Me.btnCalibrate.Name = "btnCalibrate"
        Me.btnCalibrate.Size = New System.Drawing.Size(105, 60)
        Me.btnCalibrate.TabIndex = 86
        Me.btnCalibrate.Text = "Calibrate Pressure"
        Me.btnCalibrate.UseVisualStyleBackColor = False
        '
        'lblSerialNumStart
        '
        Me.lblSerialNumStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSerialNumStart.Location = New System.Drawing.Point(4, 730)
        Me.lblSerialNumStart.Name = "lblSerialNumStart"
        Me.lblSerialNumStart.Size = New System.Drawing.Size(73, 20)
        Me.lblSerialNumStart.TabIndex = 107
        Me.lblSerialNumStart.Text = "Starting Ser #"
        Me.lblSerialNumStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbSerialNumber
        '
        Me.tbSerialNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbSerialNumber.Location = New System.Drawing.Point(81, 730)
        Me.tbSerialNumber.Name = "tbSerialNumber"
        Me.tbSerialNumber.Size = New System.Drawing.Size(122, 20)
        Me.tbSerialNumber.TabIndex = 103
        Me.tbSerialNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'cboModel
        '
        Me.cboModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboModel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboModel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboModel.FormattingEnabled = True
        Me.cboModel.Items.AddRange(New Object() {"5306PV01", "5306PV05", "5306PV15", "5306D001", "5306D005", "5306D015", "5306D030", "5306D100", "5306D250"})
        Me.cboModel.Location = New System.Drawing.Point(331, 730)
        Me.cboModel.Name = "cboModel"
        Me.cboModel.Size = New System.Drawing.Size(120, 21)
        Me.cboModel.TabIndex = 105
        '
        'lblModel
        '
        Me.lblModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblModel.Location = New System.Drawing.Point(254, 730)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(73, 20)
        Me.lblModel.TabIndex = 109
        Me.lblModel.Text = "Select Model:"
        Me.lblModel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnModel
        '
        Me.btnModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModel.Location = New System.Drawing.Point(257, 755)
        Me.btnModel.Name = "btnModel"
        Me.btnModel.Size = New System.Drawing.Size(194, 35)
        Me.btnModel.TabIndex = 106
        Me.btnModel.Text = "Set Model"
        Me.btnModel.UseVisualStyleBackColor = True
        '
        'tbMaxOverride
        '
        Me.tbMaxOverride.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbMaxOverride.Location = New System.Drawing.Point(745, 731)
        Me.tbMaxOverride.MaxLength = 3
        Me.tbMaxOverride.Name = "tbMaxOverride"
        Me.tbMaxOverride.Size = New System.Drawing.Size(55, 20)
        Me.tbMaxOverride.TabIndex = 87
        Me.tbMaxOverride.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbMaxOverride.Visible = False
        '
        'lblMaxOverride
        '
        Me.lblMaxOverride.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMaxOverride.Location = New System.Drawing.Point(668, 731)
        Me.lblMaxOverride.Name = "lblMaxOverride"
        Me.lblMaxOverride.Size = New System.Drawing.Size(75, 20)
        Me.lblMaxOverride.TabIndex = 112
        Me.lblMaxOverride.Text = "Max Pressure"
        Me.lblMaxOverride.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMaxOverride.Visible = False
        '
        'btnMaxOverride
        '
        Me.btnMaxOverride.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMaxOverride.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaxOverride.Location = New System.Drawing.Point(806, 715)
        Me.btnMaxOverride.Name = "btnMaxOverride"
        Me.btnMaxOverride.Size = New System.Drawing.Size(92, 50)
        Me.btnMaxOverride.TabIndex = 88
        Me.btnMaxOverride.Text = "Override Max"
        Me.btnMaxOverride.UseVisualStyleBackColor = True
        Me.btnMaxOverride.Visible = False
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(648, 740)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(119, 50)
        Me.btnPrint.TabIndex = 121
        Me.btnPrint.Text = "Print Spec Sheets"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnBurnInTest
        '
        Me.btnBurnInTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBurnInTest.Location = New System.Drawing.Point(489, 740)
        Me.btnBurnInTest.Name = "btnBurnInTest"
        Me.btnBurnInTest.Size = New System.Drawing.Size(125, 50)
        Me.btnBurnInTest.TabIndex = 107
        Me.btnBurnInTest.Text = "Start Burn In Test"
        Me.btnBurnInTest.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(843, 645)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 20)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Raw Pressure Bytes:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPressureBytes
        '
        Me.tbPressureBytes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPressureBytes.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbPressureBytes.Location = New System.Drawing.Point(964, 645)
        Me.tbPressureBytes.MaxLength = 3
        Me.tbPressureBytes.Name = "tbPressureBytes"
        Me.tbPressureBytes.ReadOnly = True
        Me.tbPressureBytes.Size = New System.Drawing.Size(142, 20)
        Me.tbPressureBytes.TabIndex = 22
        Me.tbPressureBytes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnShowPressureBytes
        '
        Me.btnShowPressureBytes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowPressureBytes.Location = New System.Drawing.Point(714, 653)
        Me.btnShowPressureBytes.Name = "btnShowPressureBytes"
        Me.btnShowPressureBytes.Size = New System.Drawing.Size(125, 35)
        Me.btnShowPressureBytes.TabIndex = 21
        Me.btnShowPressureBytes.Text = "Show Pressure Bytes"
        Me.btnShowPressureBytes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(843, 679)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 20)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Raw Pressure Bits:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPressureBits
        '
        Me.tbPressureBits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPressureBits.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbPressureBits.Location = New System.Drawing.Point(964, 679)
        Me.tbPressureBits.MaxLength = 3
        Me.tbPressureBits.Name = "tbPressureBits"
        Me.tbPressureBits.ReadOnly = True
        Me.tbPressureBits.Size = New System.Drawing.Size(186, 20)
        Me.tbPressureBits.TabIndex = 23
        Me.tbPressureBits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbMax
        '
        Me.tbMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbMax.Location = New System.Drawing.Point(456, 701)
        Me.tbMax.Name = "tbMax"
        Me.tbMax.Size = New System.Drawing.Size(105, 20)
        Me.tbMax.TabIndex = 91
        Me.tbMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNegMax
        '
        Me.tbNegMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbNegMax.Location = New System.Drawing.Point(12, 701)
        Me.tbNegMax.Name = "tbNegMax"
        Me.tbNegMax.Size = New System.Drawing.Size(105, 20)
        Me.tbNegMax.TabIndex = 95
        Me.tbNegMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNegHalfMax
        '
        Me.tbNegHalfMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbNegHalfMax.Location = New System.Drawing.Point(123, 701)
        Me.tbNegHalfMax.Name = "tbNegHalfMax"
        Me.tbNegHalfMax.Size = New System.Drawing.Size(105, 20)
        Me.tbNegHalfMax.TabIndex = 94
        Me.tbNegHalfMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZero
        '
        Me.tbZero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbZero.BackColor = System.Drawing.SystemColors.Control
        Me.tbZero.Enabled = False
        Me.tbZero.Location = New System.Drawing.Point(234, 701)
        Me.tbZero.Name = "tbZero"
        Me.tbZero.ReadOnly = True
        Me.tbZero.Size = New System.Drawing.Size(105, 20)
        Me.tbZero.TabIndex = 93
        Me.tbZero.Text = "0.00"
        Me.tbZero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbHalfMax
        '
        Me.tbHalfMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbHalfMax.Location = New System.Drawing.Point(345, 701)
        Me.tbHalfMax.Name = "tbHalfMax"
        Me.tbHalfMax.Size = New System.Drawing.Size(105, 20)
        Me.tbHalfMax.TabIndex = 92
        Me.tbHalfMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(12, 614)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 20)
        Me.Label3.TabIndex = 125
        Me.Label3.Text = "Negative Max"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(123, 614)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 20)
        Me.Label4.TabIndex = 126
        Me.Label4.Text = "Negative Half Max"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.Location = New System.Drawing.Point(234, 614)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 20)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "Zero Pressure"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(345, 614)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 20)
        Me.Label6.TabIndex = 128
        Me.Label6.Text = "Half Max Pressure"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.Location = New System.Drawing.Point(456, 614)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 20)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Max Pressure"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormCalibration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1164, 791)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbHalfMax)
        Me.Controls.Add(Me.tbZero)
        Me.Controls.Add(Me.tbNegHalfMax)
        Me.Controls.Add(Me.tbNegMax)
        Me.Controls.Add(Me.tbMax)
        Me.Controls.Add(Me.tbPressureBits)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnShowPressureBytes)
        Me.Controls.Add(Me.tbPressureBytes)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBurnInTest)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnModel)
        Me.Controls.Add(Me.cboModel)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.tbSerialNumber)
        Me.Controls.Add(Me.lblSerialNumStart)
        Me.Controls.Add(Me.btnCalibrate)
        Me.Controls.Add(Me.btnSetSerialNumbers)
        Me.Controls.Add(Me.btnNegMax)
        Me.Controls.Add(Me.btnNegHalfMax)
        Me.Controls.Add(Me.btnZero)
        Me.Controls.Add(Me.btnHalfMax)
        Me.Controls.Add(Me.dgvMonitors)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnMax)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnMaxOverride)
        Me.Controls.Add(Me.tbMaxOverride)
        Me.Controls.Add(Me.lblMaxOverride)
        Me.Controls.Add(Me.lblTempCelsius)
        Me.Controls.Add(Me.tbTemperature)
        Me.Controls.Add(Me.lblTempTo)
        Me.Controls.Add(Me.BtnSetTemp)
        Me.MinimumSize = New System.Drawing.Size(1160, 400)
        Me.Name = "FormCalibration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormCalibration"
        CType(Me.dgvMonitors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents BtnSetTemp As System.Windows.Forms.Button
    Friend WithEvents btnMax As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dgvMonitors As System.Windows.Forms.DataGridView
    Friend WithEvents lblTempTo As System.Windows.Forms.Label
    Friend WithEvents tbTemperature As System.Windows.Forms.TextBox
    Friend WithEvents lblTempCelsius As System.Windows.Forms.Label
    Friend WithEvents btnHalfMax As System.Windows.Forms.Button
    Friend WithEvents btnZero As System.Windows.Forms.Button
    Friend WithEvents btnNegHalfMax As System.Windows.Forms.Button
    Friend WithEvents btnNegMax As System.Windows.Forms.Button
    Friend WithEvents btnSetSerialNumbers As System.Windows.Forms.Button
    Friend WithEvents btnCalibrate As System.Windows.Forms.Button
    Friend WithEvents lblSerialNumStart As System.Windows.Forms.Label
    Friend WithEvents tbSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cboModel As System.Windows.Forms.ComboBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents btnModel As System.Windows.Forms.Button
    Friend WithEvents tbMaxOverride As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxOverride As System.Windows.Forms.Label
    Friend WithEvents btnMaxOverride As System.Windows.Forms.Button
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnBurnInTest As System.Windows.Forms.Button
    Friend WithEvents tbPressureBytes As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnShowPressureBytes As System.Windows.Forms.Button
    Friend WithEvents tbPressureBits As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbHalfMax As System.Windows.Forms.TextBox
    Friend WithEvents tbZero As System.Windows.Forms.TextBox
    Friend WithEvents tbNegHalfMax As System.Windows.Forms.TextBox
    Friend WithEvents tbNegMax As System.Windows.Forms.TextBox
    Friend WithEvents tbMax As System.Windows.Forms.TextBox
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSerial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colModel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colReading As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCalPressure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAtMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAtHalfMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAtZero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAtNegHalfMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAtNegMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAHalf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAZero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colANegHalf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colANegMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAnA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAnB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAnC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTemperature As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCalibratedTemp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colModelNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
