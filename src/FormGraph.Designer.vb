<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGraph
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
        Me.TimerGraph = New System.Windows.Forms.Timer(Me.components)
        Me.LblX7 = New System.Windows.Forms.Label()
        Me.LblX6 = New System.Windows.Forms.Label()
        Me.LblX5 = New System.Windows.Forms.Label()
        Me.LblX4 = New System.Windows.Forms.Label()
        Me.LblX3 = New System.Windows.Forms.Label()
        Me.LblX2 = New System.Windows.Forms.Label()
        Me.PnlXlabels = New System.Windows.Forms.Panel()
        Me.LblX8 = New System.Windows.Forms.Label()
        Me.PnlXlabels.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerGraph
        '
        Me.TimerGraph.Interval = 50
        '
        'LblX7
        '
        Me.LblX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblX7.Location = New System.Drawing.Point(755, 1)
        Me.LblX7.Name = "LblX7"
        Me.LblX7.Size = New System.Drawing.Size(50, 20)
        Me.LblX7.TabIndex = 40
        Me.LblX7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblX6
        '
        Me.LblX6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblX6.Location = New System.Drawing.Point(625, 1)
        Me.LblX6.Name = "LblX6"
        Me.LblX6.Size = New System.Drawing.Size(50, 20)
        Me.LblX6.TabIndex = 39
        Me.LblX6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblX5
        '
        Me.LblX5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblX5.Location = New System.Drawing.Point(495, 1)
        Me.LblX5.Name = "LblX5"
        Me.LblX5.Size = New System.Drawing.Size(50, 20)
        Me.LblX5.TabIndex = 38
        Me.LblX5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblX4
        '
        Me.LblX4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblX4.Location = New System.Drawing.Point(365, 1)
        Me.LblX4.Name = "LblX4"
        Me.LblX4.Size = New System.Drawing.Size(50, 20)
        Me.LblX4.TabIndex = 37
        Me.LblX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblX3
        '
        Me.LblX3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblX3.Location = New System.Drawing.Point(235, 1)
        Me.LblX3.Name = "LblX3"
        Me.LblX3.Size = New System.Drawing.Size(50, 20)
        Me.LblX3.TabIndex = 36
        Me.LblX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblX2
        '
        Me.LblX2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblX2.Location = New System.Drawing.Point(105, 1)
        Me.LblX2.Name = "LblX2"
        Me.LblX2.Size = New System.Drawing.Size(50, 20)
        Me.LblX2.TabIndex = 35
        Me.LblX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlXlabels
        '
        Me.PnlXlabels.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlXlabels.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PnlXlabels.Controls.Add(Me.LblX8)
        Me.PnlXlabels.Controls.Add(Me.LblX2)
        Me.PnlXlabels.Controls.Add(Me.LblX7)
        Me.PnlXlabels.Controls.Add(Me.LblX3)
        Me.PnlXlabels.Controls.Add(Me.LblX6)
        Me.PnlXlabels.Controls.Add(Me.LblX4)
        Me.PnlXlabels.Controls.Add(Me.LblX5)
        Me.PnlXlabels.Location = New System.Drawing.Point(0, 488)
        Me.PnlXlabels.Name = "PnlXlabels"
        Me.PnlXlabels.Size = New System.Drawing.Size(1000, 22)
        Me.PnlXlabels.TabIndex = 41
        '
        'LblX8
        '
        Me.LblX8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblX8.Location = New System.Drawing.Point(885, 1)
        Me.LblX8.Name = "LblX8"
        Me.LblX8.Size = New System.Drawing.Size(50, 20)
        Me.LblX8.TabIndex = 41
        Me.LblX8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(780, 510)
        Me.Controls.Add(Me.PnlXlabels)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormGraph"
        Me.Text = "FormGraph"
        Me.PnlXlabels.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerGraph As System.Windows.Forms.Timer
    Friend WithEvents LblX7 As System.Windows.Forms.Label
    Friend WithEvents LblX6 As System.Windows.Forms.Label
    Friend WithEvents LblX5 As System.Windows.Forms.Label
    Friend WithEvents LblX4 As System.Windows.Forms.Label
    Friend WithEvents LblX3 As System.Windows.Forms.Label
    Friend WithEvents LblX2 As System.Windows.Forms.Label
    Friend WithEvents PnlXlabels As System.Windows.Forms.Panel
    Friend WithEvents LblX8 As System.Windows.Forms.Label

End Class
