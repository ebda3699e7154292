<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChameleonPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.gbxDevice = New System.Windows.Forms.GroupBox()
        Me.lblPressure = New System.Windows.Forms.Label()
        Me.lblPressureValue = New System.Windows.Forms.Label()
        Me.lblFlowRateUnit = New System.Windows.Forms.Label()
        Me.lblFlowRate = New System.Windows.Forms.Label()
        Me.lblFlowRateValue = New System.Windows.Forms.Label()
        Me.pnlMouse = New System.Windows.Forms.Panel()
        Me.lblLoggingStatus2 = New System.Windows.Forms.Label()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.lblPressureUnit = New System.Windows.Forms.Label()
        Me.lblLoggingStatus = New System.Windows.Forms.Label()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.lblDeviceName = New System.Windows.Forms.Label()
        Me.TimerFlash = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbxDevice.SuspendLayout()
        Me.pnlMouse.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxDevice
        '
        Me.gbxDevice.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbxDevice.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.gbxDevice.Controls.Add(Me.lblPressure)
        Me.gbxDevice.Controls.Add(Me.lblPressureValue)
        Me.gbxDevice.Controls.Add(Me.lblFlowRateUnit)
        Me.gbxDevice.Controls.Add(Me.lblFlowRate)
        Me.gbxDevice.Controls.Add(Me.lblFlowRateValue)
        Me.gbxDevice.Controls.Add(Me.pnlMouse)
        Me.gbxDevice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbxDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDevice.ForeColor = System.Drawing.Color.Gainsboro
        Me.gbxDevice.Location = New System.Drawing.Point(0, -9)
        Me.gbxDevice.Name = "gbxDevice"
        Me.gbxDevice.Size = New System.Drawing.Size(630, 95)
        Me.gbxDevice.TabIndex = 37
        Me.gbxDevice.TabStop = False
        '
        'lblPressure
        '
        Me.lblPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressure.ForeColor = System.Drawing.Color.White
        Me.lblPressure.Location = New System.Drawing.Point(5, 32)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(120, 20)
        Me.lblPressure.TabIndex = 17
        Me.lblPressure.Text = "Pressure:"
        Me.lblPressure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPressureValue
        '
        Me.lblPressureValue.BackColor = System.Drawing.Color.Black
        Me.lblPressureValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPressureValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureValue.ForeColor = System.Drawing.Color.White
        Me.lblPressureValue.Location = New System.Drawing.Point(125, 32)
        Me.lblPressureValue.Name = "lblPressureValue"
        Me.lblPressureValue.Size = New System.Drawing.Size(100, 20)
        Me.lblPressureValue.TabIndex = 18
        Me.lblPressureValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlowRateUnit
        '
        Me.lblFlowRateUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblFlowRateUnit.ForeColor = System.Drawing.Color.White
        Me.lblFlowRateUnit.Location = New System.Drawing.Point(230, 58)
        Me.lblFlowRateUnit.Name = "lblFlowRateUnit"
        Me.lblFlowRateUnit.Size = New System.Drawing.Size(77, 20)
        Me.lblFlowRateUnit.TabIndex = 27
        Me.lblFlowRateUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFlowRate
        '
        Me.lblFlowRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowRate.ForeColor = System.Drawing.Color.White
        Me.lblFlowRate.Location = New System.Drawing.Point(5, 58)
        Me.lblFlowRate.Name = "lblFlowRate"
        Me.lblFlowRate.Size = New System.Drawing.Size(120, 20)
        Me.lblFlowRate.TabIndex = 25
        Me.lblFlowRate.Text = "Flow Rate:"
        Me.lblFlowRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFlowRate.Visible = False
        '
        'lblFlowRateValue
        '
        Me.lblFlowRateValue.BackColor = System.Drawing.Color.Black
        Me.lblFlowRateValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFlowRateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowRateValue.ForeColor = System.Drawing.Color.White
        Me.lblFlowRateValue.Location = New System.Drawing.Point(125, 58)
        Me.lblFlowRateValue.Name = "lblFlowRateValue"
        Me.lblFlowRateValue.Size = New System.Drawing.Size(100, 20)
        Me.lblFlowRateValue.TabIndex = 26
        Me.lblFlowRateValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFlowRateValue.Visible = False
        '
        'pnlMouse
        '
        Me.pnlMouse.BackColor = System.Drawing.Color.Transparent
        Me.pnlMouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMouse.Controls.Add(Me.lblLoggingStatus2)
        Me.pnlMouse.Controls.Add(Me.btnRun)
        Me.pnlMouse.Controls.Add(Me.lblPressureUnit)
        Me.pnlMouse.Controls.Add(Me.lblLoggingStatus)
        Me.pnlMouse.Controls.Add(Me.lblSerialNumber)
        Me.pnlMouse.Controls.Add(Me.lblDeviceName)
        Me.pnlMouse.Location = New System.Drawing.Point(0, 0)
        Me.pnlMouse.Name = "pnlMouse"
        Me.pnlMouse.Size = New System.Drawing.Size(630, 90)
        Me.pnlMouse.TabIndex = 29
        '
        'lblLoggingStatus2
        '
        Me.lblLoggingStatus2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLoggingStatus2.ForeColor = System.Drawing.Color.White
        Me.lblLoggingStatus2.Location = New System.Drawing.Point(309, 52)
        Me.lblLoggingStatus2.Name = "lblLoggingStatus2"
        Me.lblLoggingStatus2.Size = New System.Drawing.Size(168, 16)
        Me.lblLoggingStatus2.TabIndex = 34
        Me.lblLoggingStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRun
        '
        Me.btnRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRun.ForeColor = System.Drawing.Color.Black
        Me.btnRun.Location = New System.Drawing.Point(522, 32)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(101, 38)
        Me.btnRun.TabIndex = 28
        Me.btnRun.Text = "Measurement"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'lblPressureUnit
        '
        Me.lblPressureUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblPressureUnit.ForeColor = System.Drawing.Color.White
        Me.lblPressureUnit.Location = New System.Drawing.Point(230, 32)
        Me.lblPressureUnit.Name = "lblPressureUnit"
        Me.lblPressureUnit.Size = New System.Drawing.Size(77, 20)
        Me.lblPressureUnit.TabIndex = 32
        Me.lblPressureUnit.Text = "cm H2O"
        Me.lblPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLoggingStatus
        '
        Me.lblLoggingStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLoggingStatus.ForeColor = System.Drawing.Color.White
        Me.lblLoggingStatus.Location = New System.Drawing.Point(309, 32)
        Me.lblLoggingStatus.Name = "lblLoggingStatus"
        Me.lblLoggingStatus.Size = New System.Drawing.Size(168, 16)
        Me.lblLoggingStatus.TabIndex = 31
        Me.lblLoggingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblSerialNumber.Location = New System.Drawing.Point(302, 7)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(220, 20)
        Me.lblSerialNumber.TabIndex = 23
        Me.lblSerialNumber.Text = "Serial #"
        Me.lblSerialNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDeviceName
        '
        Me.lblDeviceName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblDeviceName.Location = New System.Drawing.Point(10, 8)
        Me.lblDeviceName.Name = "lblDeviceName"
        Me.lblDeviceName.Size = New System.Drawing.Size(291, 16)
        Me.lblDeviceName.TabIndex = 30
        Me.lblDeviceName.Text = "Monitor:"
        Me.lblDeviceName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimerFlash
        '
        Me.TimerFlash.Interval = 200
        '
        'ChameleonPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.gbxDevice)
        Me.Name = "ChameleonPanel"
        Me.Size = New System.Drawing.Size(630, 81)
        Me.gbxDevice.ResumeLayout(False)
        Me.pnlMouse.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxDevice As System.Windows.Forms.GroupBox
    Friend WithEvents lblPressure As System.Windows.Forms.Label
    Friend WithEvents lblPressureValue As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents lblFlowRate As System.Windows.Forms.Label
    Friend WithEvents lblFlowRateValue As System.Windows.Forms.Label
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents pnlMouse As System.Windows.Forms.Panel
    Friend WithEvents lblDeviceName As System.Windows.Forms.Label
    Friend WithEvents lblLoggingStatus As System.Windows.Forms.Label
    Friend WithEvents lblPressureUnit As System.Windows.Forms.Label
    Friend WithEvents lblLoggingStatus2 As System.Windows.Forms.Label
    Friend WithEvents TimerFlash As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblFlowRateUnit As System.Windows.Forms.Label
End Class
