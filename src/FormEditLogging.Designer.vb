<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEditLogging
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
        Me.PnlInfo = New System.Windows.Forms.Panel
        Me.LblNameValue = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblSerialNum = New System.Windows.Forms.Label
        Me.LblSerialNumValue = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxFilename = New System.Windows.Forms.TextBox
        Me.lblFilename = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.lblFrequency = New System.Windows.Forms.Label
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.tbxFrequency = New System.Windows.Forms.TextBox
        Me.lblEndTime = New System.Windows.Forms.Label
        Me.cboFrequency = New System.Windows.Forms.ComboBox
        Me.lblStartTime = New System.Windows.Forms.Label
        Me.rbManual = New System.Windows.Forms.RadioButton
        Me.rbSchedule = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PnlInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlInfo
        '
        Me.PnlInfo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PnlInfo.BackColor = System.Drawing.Color.Transparent
        Me.PnlInfo.Controls.Add(Me.LblNameValue)
        Me.PnlInfo.Controls.Add(Me.lblName)
        Me.PnlInfo.Controls.Add(Me.lblSerialNum)
        Me.PnlInfo.Controls.Add(Me.LblSerialNumValue)
        Me.PnlInfo.Location = New System.Drawing.Point(160, 10)
        Me.PnlInfo.Name = "PnlInfo"
        Me.PnlInfo.Size = New System.Drawing.Size(280, 72)
        Me.PnlInfo.TabIndex = 52
        '
        'LblNameValue
        '
        Me.LblNameValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblNameValue.Location = New System.Drawing.Point(64, 14)
        Me.LblNameValue.Name = "LblNameValue"
        Me.LblNameValue.Size = New System.Drawing.Size(192, 20)
        Me.LblNameValue.TabIndex = 45
        Me.LblNameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'lblSerialNum
        '
        Me.lblSerialNum.Location = New System.Drawing.Point(9, 40)
        Me.lblSerialNum.Name = "lblSerialNum"
        Me.lblSerialNum.Size = New System.Drawing.Size(50, 20)
        Me.lblSerialNum.TabIndex = 4
        Me.lblSerialNum.Text = "Serial #"
        Me.lblSerialNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSerialNumValue
        '
        Me.LblSerialNumValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSerialNumValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSerialNumValue.Location = New System.Drawing.Point(64, 40)
        Me.LblSerialNumValue.Name = "LblSerialNumValue"
        Me.LblSerialNumValue.Size = New System.Drawing.Size(192, 20)
        Me.LblSerialNumValue.TabIndex = 44
        Me.LblSerialNumValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(505, 318)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 40)
        Me.btnSave.TabIndex = 51
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.tbxFilename)
        Me.Panel1.Controls.Add(Me.lblFilename)
        Me.Panel1.Controls.Add(Me.dtpEnd)
        Me.Panel1.Controls.Add(Me.lblFrequency)
        Me.Panel1.Controls.Add(Me.dtpStart)
        Me.Panel1.Controls.Add(Me.tbxFrequency)
        Me.Panel1.Controls.Add(Me.lblEndTime)
        Me.Panel1.Controls.Add(Me.cboFrequency)
        Me.Panel1.Controls.Add(Me.lblStartTime)
        Me.Panel1.Controls.Add(Me.rbManual)
        Me.Panel1.Controls.Add(Me.rbSchedule)
        Me.Panel1.Location = New System.Drawing.Point(20, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 200)
        Me.Panel1.TabIndex = 50
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(275, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 8)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "•"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(280, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 20)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "TXT"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(188, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(349, 20)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "(The starting date/time will be appended to the log file name)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Log Readings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxFilename
        '
        Me.tbxFilename.Location = New System.Drawing.Point(100, 26)
        Me.tbxFilename.MaxLength = 8
        Me.tbxFilename.Name = "tbxFilename"
        Me.tbxFilename.Size = New System.Drawing.Size(170, 20)
        Me.tbxFilename.TabIndex = 6
        '
        'lblFilename
        '
        Me.lblFilename.Location = New System.Drawing.Point(1, 25)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Size = New System.Drawing.Size(97, 20)
        Me.lblFilename.TabIndex = 19
        Me.lblFilename.Text = "Log File Name:"
        Me.lblFilename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpEnd
        '
        Me.dtpEnd.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpEnd.CustomFormat = "ddd, MMMM dd, yyyy    h:mm:ss tt"
        Me.dtpEnd.Enabled = False
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(281, 165)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(256, 20)
        Me.dtpEnd.TabIndex = 25
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(1, 60)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(97, 20)
        Me.lblFrequency.TabIndex = 18
        Me.lblFrequency.Text = "Reading Interval:"
        Me.lblFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "ddd, MMMM dd, yyyy    h:mm:ss tt"
        Me.dtpStart.Enabled = False
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(281, 140)
        Me.dtpStart.MaxDate = New Date(2200, 12, 31, 0, 0, 0, 0)
        Me.dtpStart.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(256, 20)
        Me.dtpStart.TabIndex = 24
        '
        'tbxFrequency
        '
        Me.tbxFrequency.Location = New System.Drawing.Point(100, 60)
        Me.tbxFrequency.MaxLength = 2
        Me.tbxFrequency.Name = "tbxFrequency"
        Me.tbxFrequency.Size = New System.Drawing.Size(40, 20)
        Me.tbxFrequency.TabIndex = 7
        Me.tbxFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndTime
        '
        Me.lblEndTime.ForeColor = System.Drawing.Color.DarkGray
        Me.lblEndTime.Location = New System.Drawing.Point(198, 167)
        Me.lblEndTime.Name = "lblEndTime"
        Me.lblEndTime.Size = New System.Drawing.Size(80, 20)
        Me.lblEndTime.TabIndex = 23
        Me.lblEndTime.Text = "End Time:"
        Me.lblEndTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboFrequency
        '
        Me.cboFrequency.FormattingEnabled = True
        Me.cboFrequency.Items.AddRange(New Object() {"Seconds", "Minutes", "Hours", "Days"})
        Me.cboFrequency.Location = New System.Drawing.Point(150, 60)
        Me.cboFrequency.Name = "cboFrequency"
        Me.cboFrequency.Size = New System.Drawing.Size(120, 21)
        Me.cboFrequency.TabIndex = 8
        '
        'lblStartTime
        '
        Me.lblStartTime.ForeColor = System.Drawing.Color.DarkGray
        Me.lblStartTime.Location = New System.Drawing.Point(198, 140)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(80, 20)
        Me.lblStartTime.TabIndex = 22
        Me.lblStartTime.Text = "Start Time:"
        Me.lblStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbManual
        '
        Me.rbManual.Checked = True
        Me.rbManual.Location = New System.Drawing.Point(43, 105)
        Me.rbManual.Name = "rbManual"
        Me.rbManual.Size = New System.Drawing.Size(120, 20)
        Me.rbManual.TabIndex = 20
        Me.rbManual.TabStop = True
        Me.rbManual.Text = "Manual Start/Stop"
        Me.rbManual.UseVisualStyleBackColor = True
        '
        'rbSchedule
        '
        Me.rbSchedule.Location = New System.Drawing.Point(43, 140)
        Me.rbSchedule.Name = "rbSchedule"
        Me.rbSchedule.Size = New System.Drawing.Size(120, 20)
        Me.rbSchedule.TabIndex = 21
        Me.rbSchedule.Text = "Scheduled Logging"
        Me.rbSchedule.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 12000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(5, 318)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 40)
        Me.btnCancel.TabIndex = 53
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'FormEditLogging
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(599, 362)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.PnlInfo)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEditLogging"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Logging Setup"
        Me.PnlInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlInfo As System.Windows.Forms.Panel
    Friend WithEvents LblNameValue As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblSerialNum As System.Windows.Forms.Label
    Friend WithEvents LblSerialNumValue As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxFilename As System.Windows.Forms.TextBox
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbxFrequency As System.Windows.Forms.TextBox
    Friend WithEvents lblEndTime As System.Windows.Forms.Label
    Friend WithEvents cboFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents rbManual As System.Windows.Forms.RadioButton
    Friend WithEvents rbSchedule As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
