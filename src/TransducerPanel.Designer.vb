<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransducerPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransducerPanel))
        Me.gbxDevice = New System.Windows.Forms.GroupBox()
        Me.pnlMouse = New System.Windows.Forms.Panel()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.lblDeviceName = New System.Windows.Forms.Label()
        Me.gbxPressureLogger = New System.Windows.Forms.GroupBox()
        Me.BtnPressureLogger = New System.Windows.Forms.Button()
        Me.lblPressure = New System.Windows.Forms.Label()
        Me.lblLoggingStatus2 = New System.Windows.Forms.Label()
        Me.lblPressureValue = New System.Windows.Forms.Label()
        Me.lblPressureUnit = New System.Windows.Forms.Label()
        Me.lblLoggingStatus = New System.Windows.Forms.Label()
        Me.LblPressureCMH2O = New System.Windows.Forms.Label()
        Me.picGreen = New System.Windows.Forms.PictureBox()
        Me.PicYellow = New System.Windows.Forms.PictureBox()
        Me.picDarkGreen = New System.Windows.Forms.PictureBox()
        Me.picRed = New System.Windows.Forms.PictureBox()
        Me.gbxGuelph = New System.Windows.Forms.GroupBox()
        Me.BtnGuelph = New System.Windows.Forms.Button()
        Me.BtnGuelphDouble = New System.Windows.Forms.Button()
        Me.BtnPR16 = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrInfo = New System.Windows.Forms.Timer(Me.components)
        Me.gbxDevice.SuspendLayout()
        Me.pnlMouse.SuspendLayout()
        Me.gbxPressureLogger.SuspendLayout()
        CType(Me.picGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDarkGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGuelph.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxDevice
        '
        Me.gbxDevice.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.gbxDevice.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.gbxDevice.Controls.Add(Me.pnlMouse)
        Me.gbxDevice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbxDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDevice.ForeColor = System.Drawing.Color.Gainsboro
        Me.gbxDevice.Location = New System.Drawing.Point(0, -9)
        Me.gbxDevice.Name = "gbxDevice"
        Me.gbxDevice.Size = New System.Drawing.Size(860, 105)
        Me.gbxDevice.TabIndex = 37
        Me.gbxDevice.TabStop = False
        '
        'pnlMouse
        '
        Me.pnlMouse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMouse.BackColor = System.Drawing.Color.Transparent
        Me.pnlMouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMouse.Controls.Add(Me.lblSerialNumber)
        Me.pnlMouse.Controls.Add(Me.lblDeviceName)
        Me.pnlMouse.Controls.Add(Me.gbxPressureLogger)
        Me.pnlMouse.Controls.Add(Me.gbxGuelph)
        Me.pnlMouse.Controls.Add(Me.BtnPR16)
        Me.pnlMouse.Controls.Add(Me.btnSettings)
        Me.pnlMouse.Location = New System.Drawing.Point(0, 0)
        Me.pnlMouse.Name = "pnlMouse"
        Me.pnlMouse.Size = New System.Drawing.Size(860, 100)
        Me.pnlMouse.TabIndex = 29
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblSerialNumber.Location = New System.Drawing.Point(450, 7)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(140, 20)
        Me.lblSerialNumber.TabIndex = 23
        Me.lblSerialNumber.Text = "Serial #"
        Me.lblSerialNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDeviceName
        '
        Me.lblDeviceName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.lblDeviceName.Location = New System.Drawing.Point(100, 8)
        Me.lblDeviceName.Name = "lblDeviceName"
        Me.lblDeviceName.Size = New System.Drawing.Size(308, 16)
        Me.lblDeviceName.TabIndex = 30
        Me.lblDeviceName.Text = "Monitor:"
        Me.lblDeviceName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbxPressureLogger
        '
        Me.gbxPressureLogger.Controls.Add(Me.BtnPressureLogger)
        Me.gbxPressureLogger.Controls.Add(Me.lblPressure)
        Me.gbxPressureLogger.Controls.Add(Me.lblLoggingStatus2)
        Me.gbxPressureLogger.Controls.Add(Me.lblPressureValue)
        Me.gbxPressureLogger.Controls.Add(Me.lblPressureUnit)
        Me.gbxPressureLogger.Controls.Add(Me.lblLoggingStatus)
        Me.gbxPressureLogger.Controls.Add(Me.LblPressureCMH2O)
        Me.gbxPressureLogger.Controls.Add(Me.picGreen)
        Me.gbxPressureLogger.Controls.Add(Me.PicYellow)
        Me.gbxPressureLogger.Controls.Add(Me.picDarkGreen)
        Me.gbxPressureLogger.Controls.Add(Me.picRed)
        Me.gbxPressureLogger.ForeColor = System.Drawing.Color.White
        Me.gbxPressureLogger.Location = New System.Drawing.Point(285, 21)
        Me.gbxPressureLogger.Margin = New System.Windows.Forms.Padding(0)
        Me.gbxPressureLogger.Name = "gbxPressureLogger"
        Me.gbxPressureLogger.Size = New System.Drawing.Size(486, 72)
        Me.gbxPressureLogger.TabIndex = 47
        Me.gbxPressureLogger.TabStop = False
        Me.gbxPressureLogger.Text = "Pressure Logger"
        '
        'BtnPressureLogger
        '
        Me.BtnPressureLogger.BackColor = System.Drawing.Color.DarkGray
        Me.BtnPressureLogger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPressureLogger.ForeColor = System.Drawing.Color.Black
        Me.BtnPressureLogger.Location = New System.Drawing.Point(6, 14)
        Me.BtnPressureLogger.Name = "BtnPressureLogger"
        Me.BtnPressureLogger.Size = New System.Drawing.Size(70, 56)
        Me.BtnPressureLogger.TabIndex = 36
        Me.BtnPressureLogger.Text = "Pressure Logger"
        Me.BtnPressureLogger.UseVisualStyleBackColor = False
        '
        'lblPressure
        '
        Me.lblPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressure.ForeColor = System.Drawing.Color.White
        Me.lblPressure.Location = New System.Drawing.Point(80, 22)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(100, 20)
        Me.lblPressure.TabIndex = 17
        Me.lblPressure.Text = "Pressure"
        Me.lblPressure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLoggingStatus2
        '
        Me.lblLoggingStatus2.ForeColor = System.Drawing.Color.White
        Me.lblLoggingStatus2.Location = New System.Drawing.Point(308, 44)
        Me.lblLoggingStatus2.Name = "lblLoggingStatus2"
        Me.lblLoggingStatus2.Size = New System.Drawing.Size(168, 16)
        Me.lblLoggingStatus2.TabIndex = 34
        Me.lblLoggingStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPressureValue
        '
        Me.lblPressureValue.BackColor = System.Drawing.Color.Black
        Me.lblPressureValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPressureValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureValue.ForeColor = System.Drawing.Color.White
        Me.lblPressureValue.Location = New System.Drawing.Point(80, 42)
        Me.lblPressureValue.Name = "lblPressureValue"
        Me.lblPressureValue.Size = New System.Drawing.Size(100, 20)
        Me.lblPressureValue.TabIndex = 18
        Me.lblPressureValue.Text = "25.67"
        Me.lblPressureValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPressureUnit
        '
        Me.lblPressureUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblPressureUnit.ForeColor = System.Drawing.Color.White
        Me.lblPressureUnit.Location = New System.Drawing.Point(185, 42)
        Me.lblPressureUnit.Name = "lblPressureUnit"
        Me.lblPressureUnit.Size = New System.Drawing.Size(60, 20)
        Me.lblPressureUnit.TabIndex = 32
        Me.lblPressureUnit.Text = "Centibar"
        Me.lblPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLoggingStatus
        '
        Me.lblLoggingStatus.ForeColor = System.Drawing.Color.White
        Me.lblLoggingStatus.Location = New System.Drawing.Point(308, 24)
        Me.lblLoggingStatus.Name = "lblLoggingStatus"
        Me.lblLoggingStatus.Size = New System.Drawing.Size(168, 16)
        Me.lblLoggingStatus.TabIndex = 31
        Me.lblLoggingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPressureCMH2O
        '
        Me.LblPressureCMH2O.BackColor = System.Drawing.Color.Transparent
        Me.LblPressureCMH2O.ForeColor = System.Drawing.Color.White
        Me.LblPressureCMH2O.Location = New System.Drawing.Point(186, 42)
        Me.LblPressureCMH2O.Name = "LblPressureCMH2O"
        Me.LblPressureCMH2O.Size = New System.Drawing.Size(77, 20)
        Me.LblPressureCMH2O.TabIndex = 44
        Me.LblPressureCMH2O.Text = "cmH2O"
        Me.LblPressureCMH2O.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPressureCMH2O.Visible = False
        '
        'picGreen
        '
        Me.picGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picGreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGreen.Image = My.Resources.Resources.MonitorLogStatusLG
        Me.picGreen.Location = New System.Drawing.Point(264, 21)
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
        Me.PicYellow.Location = New System.Drawing.Point(264, 21)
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
        Me.picDarkGreen.Location = New System.Drawing.Point(264, 21)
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
        Me.picRed.Location = New System.Drawing.Point(264, 21)
        Me.picRed.Name = "picRed"
        Me.picRed.Size = New System.Drawing.Size(40, 40)
        Me.picRed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRed.TabIndex = 30
        Me.picRed.TabStop = False
        Me.picRed.Visible = False
        '
        'gbxGuelph
        '
        Me.gbxGuelph.Controls.Add(Me.BtnGuelph)
        Me.gbxGuelph.Controls.Add(Me.BtnGuelphDouble)
        Me.gbxGuelph.ForeColor = System.Drawing.Color.White
        Me.gbxGuelph.Location = New System.Drawing.Point(5, 21)
        Me.gbxGuelph.Name = "gbxGuelph"
        Me.gbxGuelph.Size = New System.Drawing.Size(186, 72)
        Me.gbxGuelph.TabIndex = 46
        Me.gbxGuelph.TabStop = False
        Me.gbxGuelph.Text = "Guelph"
        Me.gbxGuelph.Visible = True
        '
        'BtnGuelph
        '
        Me.BtnGuelph.BackColor = System.Drawing.Color.DarkGray
        Me.BtnGuelph.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuelph.ForeColor = System.Drawing.Color.Black
        Me.BtnGuelph.Location = New System.Drawing.Point(3, 14)
        Me.BtnGuelph.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGuelph.Name = "BtnGuelph"
        Me.BtnGuelph.Size = New System.Drawing.Size(90, 56)
        Me.BtnGuelph.TabIndex = 38
        Me.BtnGuelph.Text = "Run Reading Campaign"
        Me.BtnGuelph.UseVisualStyleBackColor = False
        '
        'BtnGuelphDouble
        '
        Me.BtnGuelphDouble.BackColor = System.Drawing.Color.DarkGray
        Me.BtnGuelphDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGuelphDouble.ForeColor = System.Drawing.Color.Black
        Me.BtnGuelphDouble.Location = New System.Drawing.Point(92, 14)
        Me.BtnGuelphDouble.Name = "BtnGuelphDouble"
        Me.BtnGuelphDouble.Size = New System.Drawing.Size(90, 56)
        Me.BtnGuelphDouble.TabIndex = 45
        Me.BtnGuelphDouble.Text = "Double Head Calculation"
        Me.BtnGuelphDouble.UseVisualStyleBackColor = False
        '
        'BtnPR16
        '
        Me.BtnPR16.BackColor = System.Drawing.Color.DarkGray
        Me.BtnPR16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnPR16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPR16.ForeColor = System.Drawing.Color.Black
        Me.BtnPR16.Location = New System.Drawing.Point(194, 35)
        Me.BtnPR16.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPR16.Name = "BtnPR16"
        Me.BtnPR16.Size = New System.Drawing.Size(88, 56)
        Me.BtnPR16.TabIndex = 37
        Me.BtnPR16.Text = "PR16 Lab Permeameter"
        Me.BtnPR16.UseVisualStyleBackColor = False
        '
        'btnSettings
        '
        Me.btnSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSettings.ForeColor = System.Drawing.Color.Black
        Me.btnSettings.Location = New System.Drawing.Point(772, 35)
        Me.btnSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(83, 56)
        Me.btnSettings.TabIndex = 0
        Me.btnSettings.Text = "Monitor Settings"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'tmrFlash
        '
        Me.tmrFlash.Interval = 200
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'ToolTip2
        '
        Me.ToolTip2.AutomaticDelay = 200
        Me.ToolTip2.AutoPopDelay = 30000
        Me.ToolTip2.InitialDelay = 100
        Me.ToolTip2.IsBalloon = True
        Me.ToolTip2.ReshowDelay = 100
        '
        'tmrInfo
        '
        Me.tmrInfo.Interval = 1000
        '
        'TransducerPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.gbxDevice)
        Me.Name = "TransducerPanel"
        Me.Size = New System.Drawing.Size(860, 91)
        Me.gbxDevice.ResumeLayout(False)
        Me.pnlMouse.ResumeLayout(False)
        Me.gbxPressureLogger.ResumeLayout(False)
        CType(Me.picGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDarkGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGuelph.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxDevice As System.Windows.Forms.GroupBox
    Friend WithEvents lblPressure As System.Windows.Forms.Label
    Friend WithEvents lblPressureValue As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents pnlMouse As System.Windows.Forms.Panel
    Friend WithEvents lblDeviceName As System.Windows.Forms.Label
    Friend WithEvents picRed As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoggingStatus As System.Windows.Forms.Label
    Friend WithEvents picGreen As System.Windows.Forms.PictureBox
    Friend WithEvents lblPressureUnit As System.Windows.Forms.Label
    Friend WithEvents PicYellow As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoggingStatus2 As System.Windows.Forms.Label
    Friend WithEvents picDarkGreen As System.Windows.Forms.PictureBox
    Friend WithEvents tmrFlash As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Public WithEvents tmrInfo As System.Windows.Forms.Timer
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents BtnPressureLogger As System.Windows.Forms.Button
    Friend WithEvents BtnPR16 As System.Windows.Forms.Button
    Friend WithEvents BtnGuelph As System.Windows.Forms.Button
    Friend WithEvents LblPressureCMH2O As System.Windows.Forms.Label
    Friend WithEvents BtnGuelphDouble As System.Windows.Forms.Button
    Friend WithEvents gbxGuelph As System.Windows.Forms.GroupBox
    Friend WithEvents gbxPressureLogger As System.Windows.Forms.GroupBox

End Class
