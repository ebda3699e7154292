<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEditDevice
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
        Me.pnlEdit = New System.Windows.Forms.Panel
        Me.lblMonitor = New System.Windows.Forms.Label
        Me.pnlLogFile = New System.Windows.Forms.Panel
        Me.lblSaveReadingsTo = New System.Windows.Forms.Label
        Me.tbxFilename = New System.Windows.Forms.TextBox
        Me.lblFilename = New System.Windows.Forms.Label
        Me.PnlMfg = New System.Windows.Forms.Panel
        Me.LblMfgModelValue = New System.Windows.Forms.Label
        Me.LblMfgModel = New System.Windows.Forms.Label
        Me.LblMfgSerialNumValue = New System.Windows.Forms.Label
        Me.LblMfgSerialNum = New System.Windows.Forms.Label
        Me.lblMfgValue = New System.Windows.Forms.Label
        Me.lblMfg = New System.Windows.Forms.Label
        Me.PnlInfo = New System.Windows.Forms.Panel
        Me.LblMaxPSI = New System.Windows.Forms.Label
        Me.LblSerialNumValue = New System.Windows.Forms.Label
        Me.LblModelValue = New System.Windows.Forms.Label
        Me.cboModel = New System.Windows.Forms.ComboBox
        Me.lblName = New System.Windows.Forms.Label
        Me.tbxSerialNumber = New System.Windows.Forms.TextBox
        Me.tbxName = New System.Windows.Forms.TextBox
        Me.lblSerialNum = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblPunit = New System.Windows.Forms.Label
        Me.cboPunit = New System.Windows.Forms.ComboBox
        Me.lblGain = New System.Windows.Forms.Label
        Me.cboGain = New System.Windows.Forms.ComboBox
        Me.pnlEdit.SuspendLayout()
        Me.pnlLogFile.SuspendLayout()
        Me.PnlMfg.SuspendLayout()
        Me.PnlInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlEdit
        '
        Me.pnlEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pnlEdit.Controls.Add(Me.lblMonitor)
        Me.pnlEdit.Controls.Add(Me.pnlLogFile)
        Me.pnlEdit.Controls.Add(Me.PnlMfg)
        Me.pnlEdit.Controls.Add(Me.PnlInfo)
        Me.pnlEdit.Controls.Add(Me.btnSave)
        Me.pnlEdit.Controls.Add(Me.lblPunit)
        Me.pnlEdit.Controls.Add(Me.cboPunit)
        Me.pnlEdit.Controls.Add(Me.lblGain)
        Me.pnlEdit.Controls.Add(Me.cboGain)
        Me.pnlEdit.Controls.Add(Me.btnCancel)
        Me.pnlEdit.Location = New System.Drawing.Point(0, 0)
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(600, 307)
        Me.pnlEdit.TabIndex = 0
        '
        'lblMonitor
        '
        Me.lblMonitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonitor.Location = New System.Drawing.Point(0, 9)
        Me.lblMonitor.Name = "lblMonitor"
        Me.lblMonitor.Size = New System.Drawing.Size(600, 20)
        Me.lblMonitor.TabIndex = 47
        Me.lblMonitor.Text = "Monitor"
        Me.lblMonitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLogFile
        '
        Me.pnlLogFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlLogFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlLogFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlLogFile.Controls.Add(Me.lblSaveReadingsTo)
        Me.pnlLogFile.Controls.Add(Me.tbxFilename)
        Me.pnlLogFile.Controls.Add(Me.lblFilename)
        Me.pnlLogFile.Location = New System.Drawing.Point(31, 162)
        Me.pnlLogFile.Name = "pnlLogFile"
        Me.pnlLogFile.Size = New System.Drawing.Size(544, 81)
        Me.pnlLogFile.TabIndex = 46
        '
        'lblSaveReadingsTo
        '
        Me.lblSaveReadingsTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaveReadingsTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSaveReadingsTo.Location = New System.Drawing.Point(5, 1)
        Me.lblSaveReadingsTo.Name = "lblSaveReadingsTo"
        Me.lblSaveReadingsTo.Size = New System.Drawing.Size(125, 19)
        Me.lblSaveReadingsTo.TabIndex = 0
        Me.lblSaveReadingsTo.Text = "Save Readings To:"
        Me.lblSaveReadingsTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxFilename
        '
        Me.tbxFilename.Location = New System.Drawing.Point(85, 36)
        Me.tbxFilename.MaxLength = 30
        Me.tbxFilename.Name = "tbxFilename"
        Me.tbxFilename.Size = New System.Drawing.Size(449, 20)
        Me.tbxFilename.TabIndex = 6
        '
        'lblFilename
        '
        Me.lblFilename.Location = New System.Drawing.Point(5, 36)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Size = New System.Drawing.Size(80, 20)
        Me.lblFilename.TabIndex = 19
        Me.lblFilename.Text = "Log File Name:"
        Me.lblFilename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlMfg
        '
        Me.PnlMfg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlMfg.Controls.Add(Me.LblMfgModelValue)
        Me.PnlMfg.Controls.Add(Me.LblMfgModel)
        Me.PnlMfg.Controls.Add(Me.LblMfgSerialNumValue)
        Me.PnlMfg.Controls.Add(Me.LblMfgSerialNum)
        Me.PnlMfg.Controls.Add(Me.lblMfgValue)
        Me.PnlMfg.Controls.Add(Me.lblMfg)
        Me.PnlMfg.Location = New System.Drawing.Point(304, 38)
        Me.PnlMfg.Name = "PnlMfg"
        Me.PnlMfg.Size = New System.Drawing.Size(290, 100)
        Me.PnlMfg.TabIndex = 44
        Me.PnlMfg.Visible = False
        '
        'LblMfgModelValue
        '
        Me.LblMfgModelValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMfgModelValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMfgModelValue.Location = New System.Drawing.Point(80, 65)
        Me.LblMfgModelValue.Name = "LblMfgModelValue"
        Me.LblMfgModelValue.Size = New System.Drawing.Size(200, 20)
        Me.LblMfgModelValue.TabIndex = 24
        Me.LblMfgModelValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMfgModel
        '
        Me.LblMfgModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblMfgModel.Location = New System.Drawing.Point(5, 65)
        Me.LblMfgModel.Name = "LblMfgModel"
        Me.LblMfgModel.Size = New System.Drawing.Size(70, 20)
        Me.LblMfgModel.TabIndex = 23
        Me.LblMfgModel.Text = "Mfg Model:"
        Me.LblMfgModel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMfgSerialNumValue
        '
        Me.LblMfgSerialNumValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMfgSerialNumValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMfgSerialNumValue.Location = New System.Drawing.Point(80, 40)
        Me.LblMfgSerialNumValue.Name = "LblMfgSerialNumValue"
        Me.LblMfgSerialNumValue.Size = New System.Drawing.Size(200, 20)
        Me.LblMfgSerialNumValue.TabIndex = 22
        Me.LblMfgSerialNumValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMfgSerialNum
        '
        Me.LblMfgSerialNum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblMfgSerialNum.Location = New System.Drawing.Point(5, 40)
        Me.LblMfgSerialNum.Name = "LblMfgSerialNum"
        Me.LblMfgSerialNum.Size = New System.Drawing.Size(70, 20)
        Me.LblMfgSerialNum.TabIndex = 21
        Me.LblMfgSerialNum.Text = "Mfg Serial #"
        Me.LblMfgSerialNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMfgValue
        '
        Me.lblMfgValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMfgValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMfgValue.Location = New System.Drawing.Point(80, 14)
        Me.lblMfgValue.Name = "lblMfgValue"
        Me.lblMfgValue.Size = New System.Drawing.Size(200, 20)
        Me.lblMfgValue.TabIndex = 20
        Me.lblMfgValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMfg
        '
        Me.lblMfg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMfg.Location = New System.Drawing.Point(5, 14)
        Me.lblMfg.Name = "lblMfg"
        Me.lblMfg.Size = New System.Drawing.Size(70, 20)
        Me.lblMfg.TabIndex = 8
        Me.lblMfg.Text = "Mfg:"
        Me.lblMfg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlInfo
        '
        Me.PnlInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlInfo.BackColor = System.Drawing.Color.Transparent
        Me.PnlInfo.Controls.Add(Me.LblMaxPSI)
        Me.PnlInfo.Controls.Add(Me.LblSerialNumValue)
        Me.PnlInfo.Controls.Add(Me.LblModelValue)
        Me.PnlInfo.Controls.Add(Me.cboModel)
        Me.PnlInfo.Controls.Add(Me.lblName)
        Me.PnlInfo.Controls.Add(Me.tbxSerialNumber)
        Me.PnlInfo.Controls.Add(Me.tbxName)
        Me.PnlInfo.Controls.Add(Me.lblSerialNum)
        Me.PnlInfo.Controls.Add(Me.lblModel)
        Me.PnlInfo.Location = New System.Drawing.Point(10, 37)
        Me.PnlInfo.Name = "PnlInfo"
        Me.PnlInfo.Size = New System.Drawing.Size(288, 102)
        Me.PnlInfo.TabIndex = 43
        '
        'LblMaxPSI
        '
        Me.LblMaxPSI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMaxPSI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMaxPSI.Location = New System.Drawing.Point(190, 67)
        Me.LblMaxPSI.Name = "LblMaxPSI"
        Me.LblMaxPSI.Size = New System.Drawing.Size(74, 20)
        Me.LblMaxPSI.TabIndex = 45
        Me.LblMaxPSI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSerialNumValue
        '
        Me.LblSerialNumValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSerialNumValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSerialNumValue.Location = New System.Drawing.Point(64, 41)
        Me.LblSerialNumValue.Name = "LblSerialNumValue"
        Me.LblSerialNumValue.Size = New System.Drawing.Size(200, 20)
        Me.LblSerialNumValue.TabIndex = 44
        Me.LblSerialNumValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblModelValue
        '
        Me.LblModelValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblModelValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblModelValue.Location = New System.Drawing.Point(64, 67)
        Me.LblModelValue.Name = "LblModelValue"
        Me.LblModelValue.Size = New System.Drawing.Size(120, 20)
        Me.LblModelValue.TabIndex = 43
        Me.LblModelValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboModel
        '
        Me.cboModel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboModel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboModel.FormattingEnabled = True
        Me.cboModel.Items.AddRange(New Object() {"5306PV01", "5306PV05", "5306PV15", "5306D001", "5306D005", "5306D015", "5306D030", "5306D100", "5306D250"})
        Me.cboModel.Location = New System.Drawing.Point(64, 66)
        Me.cboModel.Name = "cboModel"
        Me.cboModel.Size = New System.Drawing.Size(120, 21)
        Me.cboModel.TabIndex = 42
        Me.cboModel.Visible = False
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(9, 14)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(50, 20)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxSerialNumber
        '
        Me.tbxSerialNumber.BackColor = System.Drawing.Color.White
        Me.tbxSerialNumber.Location = New System.Drawing.Point(64, 41)
        Me.tbxSerialNumber.MaxLength = 20
        Me.tbxSerialNumber.Name = "tbxSerialNumber"
        Me.tbxSerialNumber.Size = New System.Drawing.Size(200, 20)
        Me.tbxSerialNumber.TabIndex = 41
        Me.tbxSerialNumber.Visible = False
        '
        'tbxName
        '
        Me.tbxName.Location = New System.Drawing.Point(64, 15)
        Me.tbxName.MaxLength = 20
        Me.tbxName.Name = "tbxName"
        Me.tbxName.Size = New System.Drawing.Size(200, 20)
        Me.tbxName.TabIndex = 1
        '
        'lblSerialNum
        '
        Me.lblSerialNum.Location = New System.Drawing.Point(9, 40)
        Me.lblSerialNum.Name = "lblSerialNum"
        Me.lblSerialNum.Size = New System.Drawing.Size(50, 20)
        Me.lblSerialNum.TabIndex = 4
        Me.lblSerialNum.Text = "Serial #"
        Me.lblSerialNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblModel
        '
        Me.lblModel.Location = New System.Drawing.Point(9, 66)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(50, 20)
        Me.lblModel.TabIndex = 6
        Me.lblModel.Text = "Model:"
        Me.lblModel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(495, 257)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 40)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(15, 257)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 40)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblPunit
        '
        Me.lblPunit.Location = New System.Drawing.Point(150, 140)
        Me.lblPunit.Name = "lblPunit"
        Me.lblPunit.Size = New System.Drawing.Size(64, 20)
        Me.lblPunit.Text = "Pressure:"
        Me.lblPunit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPunit
        '
        Me.cboPunit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPunit.Location = New System.Drawing.Point(220, 140)
        Me.cboPunit.Name = "cboPunit"
        Me.cboPunit.Size = New System.Drawing.Size(100, 21)
        '
        'lblGain
        '
        Me.lblGain.Location = New System.Drawing.Point(330, 140)
        Me.lblGain.Name = "lblGain"
        Me.lblGain.Size = New System.Drawing.Size(40, 20)
        Me.lblGain.Text = "Gain:"
        Me.lblGain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboGain
        '
        Me.cboGain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGain.Items.AddRange(New Object() {"1", "4", "8", "16", "32", "64", "128"})
        Me.cboGain.Location = New System.Drawing.Point(376, 140)
        Me.cboGain.Name = "cboGain"
        Me.cboGain.Size = New System.Drawing.Size(60, 21)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 12000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'FormEditDevice
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(602, 305)
        Me.Controls.Add(Me.pnlEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MinimumSize = New System.Drawing.Size(552, 276)
        Me.Name = "FormEditDevice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit PR16 Lab Permeameter Settings"
        Me.pnlEdit.ResumeLayout(False)
        Me.pnlLogFile.ResumeLayout(False)
        Me.pnlLogFile.PerformLayout()
        Me.PnlMfg.ResumeLayout(False)
        Me.PnlInfo.ResumeLayout(False)
        Me.PnlInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlEdit As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblMfgValue As System.Windows.Forms.Label
    Friend WithEvents lblMfg As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblSerialNum As System.Windows.Forms.Label
    Friend WithEvents tbxName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents tbxFilename As System.Windows.Forms.TextBox
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents tbxSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents PnlInfo As System.Windows.Forms.Panel
    Friend WithEvents PnlMfg As System.Windows.Forms.Panel
    Friend WithEvents LblMfgModelValue As System.Windows.Forms.Label
    Friend WithEvents LblMfgModel As System.Windows.Forms.Label
    Friend WithEvents LblMfgSerialNumValue As System.Windows.Forms.Label
    Friend WithEvents LblMfgSerialNum As System.Windows.Forms.Label
    Friend WithEvents cboModel As System.Windows.Forms.ComboBox
    Friend WithEvents LblSerialNumValue As System.Windows.Forms.Label
    Friend WithEvents LblModelValue As System.Windows.Forms.Label
    Friend WithEvents LblMaxPSI As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlLogFile As System.Windows.Forms.Panel
    Friend WithEvents lblSaveReadingsTo As System.Windows.Forms.Label
    Friend WithEvents lblMonitor As System.Windows.Forms.Label
    Friend WithEvents lblPunit As System.Windows.Forms.Label
    Friend WithEvents cboPunit As System.Windows.Forms.ComboBox
    Friend WithEvents lblGain As System.Windows.Forms.Label
    Friend WithEvents cboGain As System.Windows.Forms.ComboBox
End Class
