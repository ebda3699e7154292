<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSettings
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
        Me.lblAirDiameter = New System.Windows.Forms.Label()
        Me.tbAirDiameter = New System.Windows.Forms.TextBox()
        Me.tbTemperature = New System.Windows.Forms.TextBox()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.tbHeight = New System.Windows.Forms.TextBox()
        Me.tbLength = New System.Windows.Forms.TextBox()
        Me.tbSampleDiameter = New System.Windows.Forms.TextBox()
        Me.tbDiameter = New System.Windows.Forms.TextBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblSampleDiameter = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblDiameter = New System.Windows.Forms.Label()
        Me.pnlFallingHead = New System.Windows.Forms.Panel()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PnlCover = New System.Windows.Forms.Panel()
        Me.pnlConstantHead = New System.Windows.Forms.Panel()
        Me.tbCorrectionFactor = New System.Windows.Forms.TextBox()
        Me.lblCorrectionFactor = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblAirDiameter
        '
        Me.lblAirDiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAirDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAirDiameter.Location = New System.Drawing.Point(387, 258)
        Me.lblAirDiameter.Name = "lblAirDiameter"
        Me.lblAirDiameter.Size = New System.Drawing.Size(130, 35)
        Me.lblAirDiameter.TabIndex = 868
        Me.lblAirDiameter.Text = "Air Tube Diameter (Dt) in cm"
        Me.lblAirDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbAirDiameter
        '
        Me.tbAirDiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbAirDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAirDiameter.ForeColor = System.Drawing.Color.Black
        Me.tbAirDiameter.Location = New System.Drawing.Point(325, 264)
        Me.tbAirDiameter.MaxLength = 5
        Me.tbAirDiameter.Name = "tbAirDiameter"
        Me.tbAirDiameter.Size = New System.Drawing.Size(57, 26)
        Me.tbAirDiameter.TabIndex = 867
        Me.tbAirDiameter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTemperature
        '
        Me.tbTemperature.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTemperature.ForeColor = System.Drawing.Color.Black
        Me.tbTemperature.Location = New System.Drawing.Point(324, 25)
        Me.tbTemperature.MaxLength = 5
        Me.tbTemperature.Name = "tbTemperature"
        Me.tbTemperature.Size = New System.Drawing.Size(57, 26)
        Me.tbTemperature.TabIndex = 865
        Me.tbTemperature.Text = "20"
        Me.tbTemperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTemperature
        '
        Me.lblTemperature.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperature.Location = New System.Drawing.Point(387, 21)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(140, 35)
        Me.lblTemperature.TabIndex = 866
        Me.lblTemperature.Text = "Reservoir Water Temperature in °C"
        Me.lblTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbHeight
        '
        Me.tbHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHeight.ForeColor = System.Drawing.Color.Black
        Me.tbHeight.Location = New System.Drawing.Point(324, 219)
        Me.tbHeight.MaxLength = 5
        Me.tbHeight.Name = "tbHeight"
        Me.tbHeight.Size = New System.Drawing.Size(57, 26)
        Me.tbHeight.TabIndex = 859
        Me.tbHeight.Text = "10"
        Me.tbHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLength
        '
        Me.tbLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLength.ForeColor = System.Drawing.Color.Black
        Me.tbLength.Location = New System.Drawing.Point(324, 169)
        Me.tbLength.MaxLength = 5
        Me.tbLength.Name = "tbLength"
        Me.tbLength.Size = New System.Drawing.Size(57, 26)
        Me.tbLength.TabIndex = 858
        Me.tbLength.Text = "5.00"
        Me.tbLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSampleDiameter
        '
        Me.tbSampleDiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbSampleDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSampleDiameter.ForeColor = System.Drawing.Color.Black
        Me.tbSampleDiameter.Location = New System.Drawing.Point(324, 119)
        Me.tbSampleDiameter.MaxLength = 5
        Me.tbSampleDiameter.Name = "tbSampleDiameter"
        Me.tbSampleDiameter.Size = New System.Drawing.Size(57, 26)
        Me.tbSampleDiameter.TabIndex = 857
        Me.tbSampleDiameter.Text = "5.00"
        Me.tbSampleDiameter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbDiameter
        '
        Me.tbDiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDiameter.ForeColor = System.Drawing.Color.Black
        Me.tbDiameter.Location = New System.Drawing.Point(324, 69)
        Me.tbDiameter.MaxLength = 5
        Me.tbDiameter.Name = "tbDiameter"
        Me.tbDiameter.Size = New System.Drawing.Size(57, 26)
        Me.tbDiameter.TabIndex = 856
        Me.tbDiameter.Text = "5.13"
        Me.tbDiameter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHeight
        '
        Me.lblHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeight.Location = New System.Drawing.Point(387, 215)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(140, 35)
        Me.lblHeight.TabIndex = 863
        Me.lblHeight.Text = "Constant Head Height (H) in cm"
        Me.lblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSampleDiameter
        '
        Me.lblSampleDiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSampleDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleDiameter.Location = New System.Drawing.Point(387, 115)
        Me.lblSampleDiameter.Name = "lblSampleDiameter"
        Me.lblSampleDiameter.Size = New System.Drawing.Size(130, 35)
        Me.lblSampleDiameter.TabIndex = 862
        Me.lblSampleDiameter.Text = "Sample Diameter (Ds) in cm"
        Me.lblSampleDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLength
        '
        Me.lblLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLength.Location = New System.Drawing.Point(387, 165)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(120, 35)
        Me.lblLength.TabIndex = 861
        Me.lblLength.Text = "Sample Length (L) in cm"
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiameter
        '
        Me.lblDiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiameter.Location = New System.Drawing.Point(387, 65)
        Me.lblDiameter.Name = "lblDiameter"
        Me.lblDiameter.Size = New System.Drawing.Size(140, 35)
        Me.lblDiameter.TabIndex = 860
        Me.lblDiameter.Text = "Reservoir Diameter (Dr) in cm"
        Me.lblDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFallingHead
        '
        Me.pnlFallingHead.BackgroundImage = My.Resources.Resources.Falling_Head
        Me.pnlFallingHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlFallingHead.Location = New System.Drawing.Point(5, -20)
        Me.pnlFallingHead.Name = "pnlFallingHead"
        Me.pnlFallingHead.Size = New System.Drawing.Size(310, 367)
        Me.pnlFallingHead.TabIndex = 864
        Me.pnlFallingHead.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(428, 310)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(90, 37)
        Me.BtnSave.TabIndex = 870
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(331, 310)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 37)
        Me.btnCancel.TabIndex = 869
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PnlCover
        '
        Me.PnlCover.Location = New System.Drawing.Point(0, 0)
        Me.PnlCover.Name = "PnlCover"
        Me.PnlCover.Size = New System.Drawing.Size(318, 25)
        Me.PnlCover.TabIndex = 871
        '
        'pnlConstantHead
        '
        Me.pnlConstantHead.BackgroundImage = My.Resources.Resources.Constant_Head
        Me.pnlConstantHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlConstantHead.Location = New System.Drawing.Point(5, 25)
        Me.pnlConstantHead.Name = "pnlConstantHead"
        Me.pnlConstantHead.Size = New System.Drawing.Size(310, 322)
        Me.pnlConstantHead.TabIndex = 872
        Me.pnlConstantHead.Visible = False
        '
        'tbCorrectionFactor
        '
        Me.tbCorrectionFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCorrectionFactor.ForeColor = System.Drawing.Color.Black
        Me.tbCorrectionFactor.Location = New System.Drawing.Point(325, 219)
        Me.tbCorrectionFactor.MaxLength = 5
        Me.tbCorrectionFactor.Name = "tbCorrectionFactor"
        Me.tbCorrectionFactor.Size = New System.Drawing.Size(57, 26)
        Me.tbCorrectionFactor.TabIndex = 873
        Me.tbCorrectionFactor.Text = "0.0"
        Me.tbCorrectionFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCorrectionFactor
        '
        Me.lblCorrectionFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrectionFactor.Location = New System.Drawing.Point(387, 215)
        Me.lblCorrectionFactor.Name = "lblCorrectionFactor"
        Me.lblCorrectionFactor.Size = New System.Drawing.Size(140, 35)
        Me.lblCorrectionFactor.TabIndex = 874
        Me.lblCorrectionFactor.Text = "Correction Factor"
        Me.lblCorrectionFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 355)
        Me.Controls.Add(Me.PnlCover)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tbAirDiameter)
        Me.Controls.Add(Me.tbTemperature)
        Me.Controls.Add(Me.lblTemperature)
        Me.Controls.Add(Me.tbLength)
        Me.Controls.Add(Me.tbSampleDiameter)
        Me.Controls.Add(Me.tbDiameter)
        Me.Controls.Add(Me.lblSampleDiameter)
        Me.Controls.Add(Me.lblLength)
        Me.Controls.Add(Me.lblDiameter)
        Me.Controls.Add(Me.lblAirDiameter)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.lblCorrectionFactor)
        Me.Controls.Add(Me.tbHeight)
        Me.Controls.Add(Me.tbCorrectionFactor)
        Me.Controls.Add(Me.pnlFallingHead)
        Me.Controls.Add(Me.pnlConstantHead)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tbAirDiameter As System.Windows.Forms.TextBox
    Public WithEvents tbTemperature As System.Windows.Forms.TextBox
    Public WithEvents tbHeight As System.Windows.Forms.TextBox
    Public WithEvents tbLength As System.Windows.Forms.TextBox
    Public WithEvents tbSampleDiameter As System.Windows.Forms.TextBox
    Public WithEvents tbDiameter As System.Windows.Forms.TextBox
    Private WithEvents BtnSave As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PnlCover As System.Windows.Forms.Panel
    Public WithEvents tbCorrectionFactor As System.Windows.Forms.TextBox
    Public WithEvents lblAirDiameter As System.Windows.Forms.Label
    Public WithEvents lblTemperature As System.Windows.Forms.Label
    Public WithEvents lblHeight As System.Windows.Forms.Label
    Public WithEvents lblSampleDiameter As System.Windows.Forms.Label
    Public WithEvents lblLength As System.Windows.Forms.Label
    Public WithEvents lblDiameter As System.Windows.Forms.Label
    Public WithEvents lblCorrectionFactor As System.Windows.Forms.Label
    Public WithEvents pnlFallingHead As System.Windows.Forms.Panel
    Public WithEvents pnlConstantHead As System.Windows.Forms.Panel
End Class
