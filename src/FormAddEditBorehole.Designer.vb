<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAddEditBorehole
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
        Me.PnlBorehole = New System.Windows.Forms.Panel
        Me.tbTemperature = New System.Windows.Forms.TextBox
        Me.lblTemperature = New System.Windows.Forms.Label
        Me.lblTemperatureUnit = New System.Windows.Forms.Label
        Me.tbRadius = New System.Windows.Forms.TextBox
        Me.tbDescription = New System.Windows.Forms.TextBox
        Me.tbName = New System.Windows.Forms.TextBox
        Me.LblBoreholeName = New System.Windows.Forms.Label
        Me.LblBoreholeDescription = New System.Windows.Forms.Label
        Me.LblRadius = New System.Windows.Forms.Label
        Me.LblRadiusUnit = New System.Windows.Forms.Label
        Me.LblSoilTypesPanel = New System.Windows.Forms.Label
        Me.PnlSoilTypes = New System.Windows.Forms.Panel
        Me.rbSoilType1 = New System.Windows.Forms.RadioButton
        Me.rbSoilType2 = New System.Windows.Forms.RadioButton
        Me.rbSoilType4 = New System.Windows.Forms.RadioButton
        Me.rbSoilType3 = New System.Windows.Forms.RadioButton
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.PnlBorehole.SuspendLayout()
        Me.PnlSoilTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlBorehole
        '
        Me.PnlBorehole.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlBorehole.Controls.Add(Me.tbTemperature)
        Me.PnlBorehole.Controls.Add(Me.lblTemperature)
        Me.PnlBorehole.Controls.Add(Me.lblTemperatureUnit)
        Me.PnlBorehole.Controls.Add(Me.tbRadius)
        Me.PnlBorehole.Controls.Add(Me.tbDescription)
        Me.PnlBorehole.Controls.Add(Me.tbName)
        Me.PnlBorehole.Controls.Add(Me.LblBoreholeName)
        Me.PnlBorehole.Controls.Add(Me.LblBoreholeDescription)
        Me.PnlBorehole.Controls.Add(Me.LblRadius)
        Me.PnlBorehole.Controls.Add(Me.LblRadiusUnit)
        Me.PnlBorehole.Controls.Add(Me.LblSoilTypesPanel)
        Me.PnlBorehole.Controls.Add(Me.PnlSoilTypes)
        Me.PnlBorehole.Location = New System.Drawing.Point(15, 23)
        Me.PnlBorehole.Name = "PnlBorehole"
        Me.PnlBorehole.Size = New System.Drawing.Size(840, 306)
        Me.PnlBorehole.TabIndex = 889
        '
        'tbTemperature
        '
        Me.tbTemperature.Location = New System.Drawing.Point(260, 147)
        Me.tbTemperature.Name = "tbTemperature"
        Me.tbTemperature.Size = New System.Drawing.Size(45, 20)
        Me.tbTemperature.TabIndex = 888
        Me.tbTemperature.Text = "20"
        Me.tbTemperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTemperature
        '
        Me.lblTemperature.ForeColor = System.Drawing.Color.Black
        Me.lblTemperature.Location = New System.Drawing.Point(48, 147)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(212, 18)
        Me.lblTemperature.TabIndex = 889
        Me.lblTemperature.Text = "Water Temperature:"
        Me.lblTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTemperatureUnit
        '
        Me.lblTemperatureUnit.ForeColor = System.Drawing.Color.Black
        Me.lblTemperatureUnit.Location = New System.Drawing.Point(308, 147)
        Me.lblTemperatureUnit.Name = "lblTemperatureUnit"
        Me.lblTemperatureUnit.Size = New System.Drawing.Size(28, 18)
        Me.lblTemperatureUnit.TabIndex = 890
        Me.lblTemperatureUnit.Text = "°C"
        Me.lblTemperatureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbRadius
        '
        Me.tbRadius.Location = New System.Drawing.Point(260, 119)
        Me.tbRadius.Name = "tbRadius"
        Me.tbRadius.Size = New System.Drawing.Size(45, 20)
        Me.tbRadius.TabIndex = 3
        Me.tbRadius.Text = "3"
        Me.tbRadius.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbDescription
        '
        Me.tbDescription.Location = New System.Drawing.Point(260, 42)
        Me.tbDescription.Multiline = True
        Me.tbDescription.Name = "tbDescription"
        Me.tbDescription.Size = New System.Drawing.Size(360, 71)
        Me.tbDescription.TabIndex = 2
        '
        'tbName
        '
        Me.tbName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbName.Location = New System.Drawing.Point(260, 15)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(360, 20)
        Me.tbName.TabIndex = 1
        '
        'LblBoreholeName
        '
        Me.LblBoreholeName.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeName.Location = New System.Drawing.Point(160, 16)
        Me.LblBoreholeName.Name = "LblBoreholeName"
        Me.LblBoreholeName.Size = New System.Drawing.Size(100, 18)
        Me.LblBoreholeName.TabIndex = 886
        Me.LblBoreholeName.Text = "Borehole Name:"
        Me.LblBoreholeName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBoreholeDescription
        '
        Me.LblBoreholeDescription.ForeColor = System.Drawing.Color.Black
        Me.LblBoreholeDescription.Location = New System.Drawing.Point(160, 42)
        Me.LblBoreholeDescription.Name = "LblBoreholeDescription"
        Me.LblBoreholeDescription.Size = New System.Drawing.Size(100, 18)
        Me.LblBoreholeDescription.TabIndex = 887
        Me.LblBoreholeDescription.Text = "Description:"
        Me.LblBoreholeDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRadius
        '
        Me.LblRadius.ForeColor = System.Drawing.Color.Black
        Me.LblRadius.Location = New System.Drawing.Point(160, 119)
        Me.LblRadius.Name = "LblRadius"
        Me.LblRadius.Size = New System.Drawing.Size(100, 18)
        Me.LblRadius.TabIndex = 879
        Me.LblRadius.Text = "Borehole Radius:"
        Me.LblRadius.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRadiusUnit
        '
        Me.LblRadiusUnit.ForeColor = System.Drawing.Color.Black
        Me.LblRadiusUnit.Location = New System.Drawing.Point(308, 119)
        Me.LblRadiusUnit.Name = "LblRadiusUnit"
        Me.LblRadiusUnit.Size = New System.Drawing.Size(28, 18)
        Me.LblRadiusUnit.TabIndex = 881
        Me.LblRadiusUnit.Text = "cm"
        Me.LblRadiusUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSoilTypesPanel
        '
        Me.LblSoilTypesPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSoilTypesPanel.BackColor = System.Drawing.Color.Transparent
        Me.LblSoilTypesPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSoilTypesPanel.ForeColor = System.Drawing.Color.Black
        Me.LblSoilTypesPanel.Location = New System.Drawing.Point(20, 173)
        Me.LblSoilTypesPanel.Name = "LblSoilTypesPanel"
        Me.LblSoilTypesPanel.Size = New System.Drawing.Size(800, 18)
        Me.LblSoilTypesPanel.TabIndex = 882
        Me.LblSoilTypesPanel.Text = "Soil Types"
        Me.LblSoilTypesPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSoilTypes
        '
        Me.PnlSoilTypes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlSoilTypes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSoilTypes.Controls.Add(Me.rbSoilType1)
        Me.PnlSoilTypes.Controls.Add(Me.rbSoilType2)
        Me.PnlSoilTypes.Controls.Add(Me.rbSoilType4)
        Me.PnlSoilTypes.Controls.Add(Me.rbSoilType3)
        Me.PnlSoilTypes.Location = New System.Drawing.Point(20, 191)
        Me.PnlSoilTypes.Name = "PnlSoilTypes"
        Me.PnlSoilTypes.Size = New System.Drawing.Size(800, 104)
        Me.PnlSoilTypes.TabIndex = 4
        '
        'rbSoilType1
        '
        Me.rbSoilType1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSoilType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSoilType1.ForeColor = System.Drawing.Color.Black
        Me.rbSoilType1.Location = New System.Drawing.Point(12, 10)
        Me.rbSoilType1.Name = "rbSoilType1"
        Me.rbSoilType1.Size = New System.Drawing.Size(770, 20)
        Me.rbSoilType1.TabIndex = 4
        Me.rbSoilType1.Text = "Compacted, structure-less, clayey or silty materials such as landfill caps and li" & _
            "ner, lacustrine or marine sediments, etc."
        Me.rbSoilType1.UseVisualStyleBackColor = True
        '
        'rbSoilType2
        '
        Me.rbSoilType2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSoilType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSoilType2.ForeColor = System.Drawing.Color.Black
        Me.rbSoilType2.Location = New System.Drawing.Point(12, 30)
        Me.rbSoilType2.Name = "rbSoilType2"
        Me.rbSoilType2.Size = New System.Drawing.Size(770, 20)
        Me.rbSoilType2.TabIndex = 5
        Me.rbSoilType2.Text = "Soils which are both fine textured (clayey or silty) and unstructured; may also i" & _
            "nclude some fine sands."
        Me.rbSoilType2.UseVisualStyleBackColor = True
        '
        'rbSoilType4
        '
        Me.rbSoilType4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSoilType4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSoilType4.ForeColor = System.Drawing.Color.Black
        Me.rbSoilType4.Location = New System.Drawing.Point(12, 70)
        Me.rbSoilType4.Name = "rbSoilType4"
        Me.rbSoilType4.Size = New System.Drawing.Size(770, 20)
        Me.rbSoilType4.TabIndex = 7
        Me.rbSoilType4.Text = "Coarse and gravely sands; may also include some highly structured soils with large" & _
            " and/or numerous cracks, macropores, etc."
        Me.rbSoilType4.UseVisualStyleBackColor = True
        '
        'rbSoilType3
        '
        Me.rbSoilType3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSoilType3.Checked = True
        Me.rbSoilType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSoilType3.ForeColor = System.Drawing.Color.Black
        Me.rbSoilType3.Location = New System.Drawing.Point(12, 50)
        Me.rbSoilType3.Name = "rbSoilType3"
        Me.rbSoilType3.Size = New System.Drawing.Size(770, 20)
        Me.rbSoilType3.TabIndex = 6
        Me.rbSoilType3.TabStop = True
        Me.rbSoilType3.Text = "Most structured soils from clays through loams; also includes unstructured medium" & _
            " and fine sands. The category most frequently applicable for agricultural soils."
        Me.rbSoilType3.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(667, 335)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(92, 45)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(765, 335)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(92, 45)
        Me.BtnCancel.TabIndex = 9
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FormAddEditBorehole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(869, 387)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.PnlBorehole)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormAddEditBorehole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Borehole"
        Me.PnlBorehole.ResumeLayout(False)
        Me.PnlBorehole.PerformLayout()
        Me.PnlSoilTypes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlBorehole As System.Windows.Forms.Panel
    Private WithEvents LblBoreholeName As System.Windows.Forms.Label
    Private WithEvents LblBoreholeDescription As System.Windows.Forms.Label
    Private WithEvents LblRadius As System.Windows.Forms.Label
    Private WithEvents LblRadiusUnit As System.Windows.Forms.Label
    Private WithEvents LblSoilTypesPanel As System.Windows.Forms.Label
    Friend WithEvents PnlSoilTypes As System.Windows.Forms.Panel
    Private WithEvents rbSoilType1 As System.Windows.Forms.RadioButton
    Private WithEvents rbSoilType2 As System.Windows.Forms.RadioButton
    Private WithEvents rbSoilType4 As System.Windows.Forms.RadioButton
    Private WithEvents rbSoilType3 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents tbDescription As System.Windows.Forms.TextBox
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents tbRadius As System.Windows.Forms.TextBox
    Friend WithEvents tbTemperature As System.Windows.Forms.TextBox
    Private WithEvents lblTemperature As System.Windows.Forms.Label
    Private WithEvents lblTemperatureUnit As System.Windows.Forms.Label
End Class
