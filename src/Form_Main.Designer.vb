<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.TimerMainDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLog = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGraph = New System.Windows.Forms.Timer(Me.components)
        Me.TimerStartup = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnlLiveParent = New System.Windows.Forms.Panel()
        Me.TimerSaveMsg = New System.Windows.Forms.Timer(Me.components)
        Me.AllMonitorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartLoggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopLoggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeroAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowToolTipsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickStartGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItemAllMonitors = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStartLogging = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStopLogging = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemZero = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemLiveGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemShowTooltips = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemQuickStartGuide = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.pbIxvatra = New System.Windows.Forms.PictureBox()
        Me.PnlLiveGraph = New System.Windows.Forms.Panel()
        Me.BtnCloseGraph = New System.Windows.Forms.Button()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.pnlLiveGraphLogo = New System.Windows.Forms.Panel()
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.LblY11 = New System.Windows.Forms.Label()
        Me.LblY10 = New System.Windows.Forms.Label()
        Me.LblY9 = New System.Windows.Forms.Label()
        Me.LblY8 = New System.Windows.Forms.Label()
        Me.tbMinY = New System.Windows.Forms.TextBox()
        Me.tbMaxY = New System.Windows.Forms.TextBox()
        Me.lblMinY = New System.Windows.Forms.Label()
        Me.lblMaxY = New System.Windows.Forms.Label()
        Me.BtnSelectAll = New System.Windows.Forms.Button()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.LblY7 = New System.Windows.Forms.Label()
        Me.LblY1 = New System.Windows.Forms.Label()
        Me.LblY2 = New System.Windows.Forms.Label()
        Me.LblY3 = New System.Windows.Forms.Label()
        Me.LblY4 = New System.Windows.Forms.Label()
        Me.LblY5 = New System.Windows.Forms.Label()
        Me.LblY6 = New System.Windows.Forms.Label()
        Me.LblGraphUnit = New System.Windows.Forms.Label()
        Me.LblTimeRange = New System.Windows.Forms.Label()
        Me.cboGraphTimeRange = New System.Windows.Forms.ComboBox()
        Me.LblTransducerList = New System.Windows.Forms.Label()
        Me.PnlTransducers = New System.Windows.Forms.Panel()
        Me.LblKey1 = New System.Windows.Forms.Label()
        Me.LblKey2 = New System.Windows.Forms.Label()
        Me.LblKey3 = New System.Windows.Forms.Label()
        Me.LblKey4 = New System.Windows.Forms.Label()
        Me.LblKey5 = New System.Windows.Forms.Label()
        Me.LblKey6 = New System.Windows.Forms.Label()
        Me.LblKey7 = New System.Windows.Forms.Label()
        Me.LblKey8 = New System.Windows.Forms.Label()
        Me.lblPausedTime = New System.Windows.Forms.Label()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.pnlScroll = New System.Windows.Forms.Panel()
        Me.lblError = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pbIxvatra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLiveGraph.SuspendLayout()
        Me.PnlTransducers.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.pnlScroll.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerMainDisplay
        '
        Me.TimerMainDisplay.Interval = 500
        '
        'TimerLog
        '
        Me.TimerLog.Interval = 1000
        '
        'TimerGraph
        '
        Me.TimerGraph.Interval = 500
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'PnlLiveParent
        '
        Me.PnlLiveParent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlLiveParent.BackColor = System.Drawing.Color.Transparent
        Me.PnlLiveParent.Location = New System.Drawing.Point(44, 28)
        Me.PnlLiveParent.Name = "PnlLiveParent"
        Me.PnlLiveParent.Size = New System.Drawing.Size(769, 553)
        Me.PnlLiveParent.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.PnlLiveParent, "Live graph")
        '
        'TimerSaveMsg
        '
        Me.TimerSaveMsg.Interval = 4000
        '
        'AllMonitorsToolStripMenuItem
        '
        Me.AllMonitorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartLoggingToolStripMenuItem, Me.StopLoggingToolStripMenuItem, Me.ZeroAllToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.AllMonitorsToolStripMenuItem.Name = "AllMonitorsToolStripMenuItem"
        Me.AllMonitorsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.AllMonitorsToolStripMenuItem.Text = "Monitor"
        '
        'StartLoggingToolStripMenuItem
        '
        Me.StartLoggingToolStripMenuItem.Name = "StartLoggingToolStripMenuItem"
        Me.StartLoggingToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.StartLoggingToolStripMenuItem.Text = "Start Logging"
        Me.StartLoggingToolStripMenuItem.ToolTipText = "Turn on data logging for all attached monitors whose logging interval and file na" & _
    "me have been set"
        '
        'StopLoggingToolStripMenuItem
        '
        Me.StopLoggingToolStripMenuItem.Name = "StopLoggingToolStripMenuItem"
        Me.StopLoggingToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.StopLoggingToolStripMenuItem.Text = "Stop Logging"
        Me.StopLoggingToolStripMenuItem.ToolTipText = "Turn off data logging for all attached monitors that are currently logging reading" & _
    "s"
        '
        'ZeroAllToolStripMenuItem
        '
        Me.ZeroAllToolStripMenuItem.Name = "ZeroAllToolStripMenuItem"
        Me.ZeroAllToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ZeroAllToolStripMenuItem.Text = "Zero all Monitors"
        Me.ZeroAllToolStripMenuItem.ToolTipText = "Recalibrate all attached Monitors to zero psi"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolTipsToolStripMenuItem, Me.QuickStartGuideToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ShowToolTipsToolStripMenuItem
        '
        Me.ShowToolTipsToolStripMenuItem.Checked = True
        Me.ShowToolTipsToolStripMenuItem.CheckOnClick = True
        Me.ShowToolTipsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolTipsToolStripMenuItem.Name = "ShowToolTipsToolStripMenuItem"
        Me.ShowToolTipsToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ShowToolTipsToolStripMenuItem.Text = "Show Tooltips"
        '
        'QuickStartGuideToolStripMenuItem
        '
        Me.QuickStartGuideToolStripMenuItem.Name = "QuickStartGuideToolStripMenuItem"
        Me.QuickStartGuideToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.QuickStartGuideToolStripMenuItem.Text = "Quick Start Guide"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemAllMonitors, Me.ToolStripMenuItemHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 24)
        Me.MenuStrip1.TabIndex = 53
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItemAllMonitors
        '
        Me.ToolStripMenuItemAllMonitors.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemStartLogging, Me.ToolStripMenuItemStopLogging, Me.ToolStripMenuItemZero, Me.ToolStripMenuItemLiveGraph})
        Me.ToolStripMenuItemAllMonitors.Name = "ToolStripMenuItemAllMonitors"
        Me.ToolStripMenuItemAllMonitors.Size = New System.Drawing.Size(84, 20)
        Me.ToolStripMenuItemAllMonitors.Text = "All Monitors"
        '
        'ToolStripMenuItemStartLogging
        '
        Me.ToolStripMenuItemStartLogging.Name = "ToolStripMenuItemStartLogging"
        Me.ToolStripMenuItemStartLogging.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItemStartLogging.Text = "Start Logging"
        Me.ToolStripMenuItemStartLogging.ToolTipText = "Turn on data logging for all attached monitors whose logging interval and file na" & _
    "me have been set"
        '
        'ToolStripMenuItemStopLogging
        '
        Me.ToolStripMenuItemStopLogging.Name = "ToolStripMenuItemStopLogging"
        Me.ToolStripMenuItemStopLogging.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItemStopLogging.Text = "Stop Logging"
        Me.ToolStripMenuItemStopLogging.ToolTipText = "Turn off data logging for all attached monitors that are currently logging reading" & _
    "s"
        '
        'ToolStripMenuItemZero
        '
        Me.ToolStripMenuItemZero.Name = "ToolStripMenuItemZero"
        Me.ToolStripMenuItemZero.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItemZero.Text = "Zero Pressure"
        Me.ToolStripMenuItemZero.ToolTipText = "Recalibrate all attached Monitors to zero psi"
        '
        'ToolStripMenuItemLiveGraph
        '
        Me.ToolStripMenuItemLiveGraph.Name = "ToolStripMenuItemLiveGraph"
        Me.ToolStripMenuItemLiveGraph.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItemLiveGraph.Text = "Live Graph"
        '
        'ToolStripMenuItemHelp
        '
        Me.ToolStripMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemShowTooltips, Me.ToolStripMenuItemQuickStartGuide, Me.ToolStripMenuItemAbout})
        Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
        Me.ToolStripMenuItemHelp.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItemHelp.Text = "Help"
        '
        'ToolStripMenuItemShowTooltips
        '
        Me.ToolStripMenuItemShowTooltips.CheckOnClick = True
        Me.ToolStripMenuItemShowTooltips.Name = "ToolStripMenuItemShowTooltips"
        Me.ToolStripMenuItemShowTooltips.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItemShowTooltips.Text = "Show Tooltips"
        '
        'ToolStripMenuItemQuickStartGuide
        '
        Me.ToolStripMenuItemQuickStartGuide.Name = "ToolStripMenuItemQuickStartGuide"
        Me.ToolStripMenuItemQuickStartGuide.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItemQuickStartGuide.Text = "Quick Start Guide"
        '
        'ToolStripMenuItemAbout
        '
        Me.ToolStripMenuItemAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItemAbout.Name = "ToolStripMenuItemAbout"
        Me.ToolStripMenuItemAbout.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItemAbout.Text = "About"
        '
        'pbIxvatra
        '
        Me.pbIxvatra.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbIxvatra.BackgroundImage = My.Resources.Resources.IxvaTra_Logo_Color1
        Me.pbIxvatra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbIxvatra.Location = New System.Drawing.Point(465, 1)
        Me.pbIxvatra.Name = "pbIxvatra"
        Me.pbIxvatra.Size = New System.Drawing.Size(282, 70)
        Me.pbIxvatra.TabIndex = 51
        Me.pbIxvatra.TabStop = False
        '
        'PnlLiveGraph
        '
        Me.PnlLiveGraph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlLiveGraph.Controls.Add(Me.BtnCloseGraph)
        Me.PnlLiveGraph.Controls.Add(Me.BtnStop)
        Me.PnlLiveGraph.Controls.Add(Me.BtnClear)
        Me.PnlLiveGraph.Controls.Add(Me.pnlLiveGraphLogo)
        Me.PnlLiveGraph.Controls.Add(Me.lblStartTime)
        Me.PnlLiveGraph.Controls.Add(Me.LblY11)
        Me.PnlLiveGraph.Controls.Add(Me.LblY10)
        Me.PnlLiveGraph.Controls.Add(Me.LblY9)
        Me.PnlLiveGraph.Controls.Add(Me.LblY8)
        Me.PnlLiveGraph.Controls.Add(Me.tbMinY)
        Me.PnlLiveGraph.Controls.Add(Me.tbMaxY)
        Me.PnlLiveGraph.Controls.Add(Me.lblMinY)
        Me.PnlLiveGraph.Controls.Add(Me.lblMaxY)
        Me.PnlLiveGraph.Controls.Add(Me.BtnSelectAll)
        Me.PnlLiveGraph.Controls.Add(Me.BtnStart)
        Me.PnlLiveGraph.Controls.Add(Me.LblY7)
        Me.PnlLiveGraph.Controls.Add(Me.LblY1)
        Me.PnlLiveGraph.Controls.Add(Me.LblY2)
        Me.PnlLiveGraph.Controls.Add(Me.LblY3)
        Me.PnlLiveGraph.Controls.Add(Me.LblY4)
        Me.PnlLiveGraph.Controls.Add(Me.LblY5)
        Me.PnlLiveGraph.Controls.Add(Me.LblY6)
        Me.PnlLiveGraph.Controls.Add(Me.LblGraphUnit)
        Me.PnlLiveGraph.Controls.Add(Me.PnlLiveParent)
        Me.PnlLiveGraph.Controls.Add(Me.LblTimeRange)
        Me.PnlLiveGraph.Controls.Add(Me.cboGraphTimeRange)
        Me.PnlLiveGraph.Controls.Add(Me.LblTransducerList)
        Me.PnlLiveGraph.Controls.Add(Me.PnlTransducers)
        Me.PnlLiveGraph.Controls.Add(Me.lblPausedTime)
        Me.PnlLiveGraph.Location = New System.Drawing.Point(0, 71)
        Me.PnlLiveGraph.Name = "PnlLiveGraph"
        Me.PnlLiveGraph.Size = New System.Drawing.Size(1024, 632)
        Me.PnlLiveGraph.TabIndex = 55
        Me.PnlLiveGraph.Visible = False
        '
        'BtnCloseGraph
        '
        Me.BtnCloseGraph.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCloseGraph.Location = New System.Drawing.Point(907, 580)
        Me.BtnCloseGraph.Name = "BtnCloseGraph"
        Me.BtnCloseGraph.Size = New System.Drawing.Size(107, 47)
        Me.BtnCloseGraph.TabIndex = 86
        Me.BtnCloseGraph.Text = "Close Graph"
        Me.BtnCloseGraph.UseVisualStyleBackColor = True
        '
        'BtnStop
        '
        Me.BtnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnStop.Location = New System.Drawing.Point(152, 587)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(100, 40)
        Me.BtnStop.TabIndex = 85
        Me.BtnStop.Text = "Stop Graph"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(713, 589)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(100, 40)
        Me.BtnClear.TabIndex = 81
        Me.BtnClear.Text = "Clear Graph"
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'pnlLiveGraphLogo
        '
        Me.pnlLiveGraphLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlLiveGraphLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLiveGraphLogo.BackgroundImage = My.Resources.Resources.MonitorLogo_LiveGraph
        Me.pnlLiveGraphLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLiveGraphLogo.Location = New System.Drawing.Point(818, 28)
        Me.pnlLiveGraphLogo.Name = "pnlLiveGraphLogo"
        Me.pnlLiveGraphLogo.Size = New System.Drawing.Size(200, 120)
        Me.pnlLiveGraphLogo.TabIndex = 84
        '
        'lblStartTime
        '
        Me.lblStartTime.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartTime.Location = New System.Drawing.Point(252, 5)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(221, 20)
        Me.lblStartTime.TabIndex = 82
        Me.lblStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY11
        '
        Me.LblY11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY11.Location = New System.Drawing.Point(0, 43)
        Me.LblY11.Name = "LblY11"
        Me.LblY11.Size = New System.Drawing.Size(43, 20)
        Me.LblY11.TabIndex = 72
        Me.LblY11.Text = "15"
        Me.LblY11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY10
        '
        Me.LblY10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY10.Location = New System.Drawing.Point(0, 104)
        Me.LblY10.Name = "LblY10"
        Me.LblY10.Size = New System.Drawing.Size(43, 20)
        Me.LblY10.TabIndex = 71
        Me.LblY10.Text = "12"
        Me.LblY10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY9
        '
        Me.LblY9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY9.Location = New System.Drawing.Point(0, 165)
        Me.LblY9.Name = "LblY9"
        Me.LblY9.Size = New System.Drawing.Size(43, 20)
        Me.LblY9.TabIndex = 80
        Me.LblY9.Text = "9"
        Me.LblY9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY8
        '
        Me.LblY8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY8.Location = New System.Drawing.Point(0, 225)
        Me.LblY8.Name = "LblY8"
        Me.LblY8.Size = New System.Drawing.Size(43, 20)
        Me.LblY8.TabIndex = 79
        Me.LblY8.Text = "6"
        Me.LblY8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbMinY
        '
        Me.tbMinY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMinY.Location = New System.Drawing.Point(951, 543)
        Me.tbMinY.Name = "tbMinY"
        Me.tbMinY.Size = New System.Drawing.Size(63, 20)
        Me.tbMinY.TabIndex = 78
        Me.tbMinY.Text = "-15"
        Me.tbMinY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbMaxY
        '
        Me.tbMaxY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMaxY.Location = New System.Drawing.Point(951, 520)
        Me.tbMaxY.Name = "tbMaxY"
        Me.tbMaxY.Size = New System.Drawing.Size(63, 20)
        Me.tbMaxY.TabIndex = 77
        Me.tbMaxY.Text = "15"
        Me.tbMaxY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMinY
        '
        Me.lblMinY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMinY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinY.Location = New System.Drawing.Point(815, 543)
        Me.lblMinY.Name = "lblMinY"
        Me.lblMinY.Size = New System.Drawing.Size(130, 23)
        Me.lblMinY.TabIndex = 76
        Me.lblMinY.Text = "Minimum Y Scale:"
        Me.lblMinY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMaxY
        '
        Me.lblMaxY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMaxY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxY.Location = New System.Drawing.Point(815, 520)
        Me.lblMaxY.Name = "lblMaxY"
        Me.lblMaxY.Size = New System.Drawing.Size(130, 23)
        Me.lblMaxY.TabIndex = 75
        Me.lblMaxY.Text = "Maximum Y Scale:"
        Me.lblMaxY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSelectAll
        '
        Me.BtnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSelectAll.Location = New System.Drawing.Point(930, 178)
        Me.BtnSelectAll.Name = "BtnSelectAll"
        Me.BtnSelectAll.Size = New System.Drawing.Size(90, 40)
        Me.BtnSelectAll.TabIndex = 74
        Me.BtnSelectAll.Text = "Select All"
        Me.BtnSelectAll.UseVisualStyleBackColor = True
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.Location = New System.Drawing.Point(46, 587)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(100, 40)
        Me.BtnStart.TabIndex = 73
        Me.BtnStart.Text = "Start Graph"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'LblY7
        '
        Me.LblY7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY7.Location = New System.Drawing.Point(0, 285)
        Me.LblY7.Name = "LblY7"
        Me.LblY7.Size = New System.Drawing.Size(43, 20)
        Me.LblY7.TabIndex = 70
        Me.LblY7.Text = "3"
        Me.LblY7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY1
        '
        Me.LblY1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblY1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY1.Location = New System.Drawing.Point(0, 553)
        Me.LblY1.Name = "LblY1"
        Me.LblY1.Size = New System.Drawing.Size(43, 20)
        Me.LblY1.TabIndex = 69
        Me.LblY1.Text = "-15"
        Me.LblY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY2
        '
        Me.LblY2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblY2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY2.Location = New System.Drawing.Point(0, 548)
        Me.LblY2.Name = "LblY2"
        Me.LblY2.Size = New System.Drawing.Size(43, 20)
        Me.LblY2.TabIndex = 66
        Me.LblY2.Text = "-12"
        Me.LblY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY3
        '
        Me.LblY3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblY3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY3.Location = New System.Drawing.Point(0, 488)
        Me.LblY3.Name = "LblY3"
        Me.LblY3.Size = New System.Drawing.Size(43, 20)
        Me.LblY3.TabIndex = 68
        Me.LblY3.Text = "-9"
        Me.LblY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY4
        '
        Me.LblY4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblY4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY4.Location = New System.Drawing.Point(0, 428)
        Me.LblY4.Name = "LblY4"
        Me.LblY4.Size = New System.Drawing.Size(43, 20)
        Me.LblY4.TabIndex = 67
        Me.LblY4.Text = "-6"
        Me.LblY4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY5
        '
        Me.LblY5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblY5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY5.Location = New System.Drawing.Point(0, 368)
        Me.LblY5.Name = "LblY5"
        Me.LblY5.Size = New System.Drawing.Size(43, 20)
        Me.LblY5.TabIndex = 65
        Me.LblY5.Text = "-3"
        Me.LblY5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblY6
        '
        Me.LblY6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblY6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblY6.Location = New System.Drawing.Point(0, 308)
        Me.LblY6.Name = "LblY6"
        Me.LblY6.Size = New System.Drawing.Size(43, 20)
        Me.LblY6.TabIndex = 64
        Me.LblY6.Text = "0"
        Me.LblY6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblGraphUnit
        '
        Me.LblGraphUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGraphUnit.Location = New System.Drawing.Point(43, 5)
        Me.LblGraphUnit.Name = "LblGraphUnit"
        Me.LblGraphUnit.Size = New System.Drawing.Size(148, 20)
        Me.LblGraphUnit.TabIndex = 63
        Me.LblGraphUnit.Text = "PSI"
        Me.LblGraphUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTimeRange
        '
        Me.LblTimeRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblTimeRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTimeRange.Location = New System.Drawing.Point(285, 596)
        Me.LblTimeRange.Name = "LblTimeRange"
        Me.LblTimeRange.Size = New System.Drawing.Size(130, 23)
        Me.LblTimeRange.TabIndex = 61
        Me.LblTimeRange.Text = "Select Time Range:"
        Me.LblTimeRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGraphTimeRange
        '
        Me.cboGraphTimeRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboGraphTimeRange.FormattingEnabled = True
        Me.cboGraphTimeRange.Items.AddRange(New Object() {"30 seconds", "1 minute", "2 minutes", "3 minutes", "4 minutes", "5 minutes", "10 minutes"})
        Me.cboGraphTimeRange.Location = New System.Drawing.Point(412, 596)
        Me.cboGraphTimeRange.Name = "cboGraphTimeRange"
        Me.cboGraphTimeRange.Size = New System.Drawing.Size(125, 21)
        Me.cboGraphTimeRange.TabIndex = 60
        '
        'LblTransducerList
        '
        Me.LblTransducerList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTransducerList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransducerList.Location = New System.Drawing.Point(824, 180)
        Me.LblTransducerList.Name = "LblTransducerList"
        Me.LblTransducerList.Size = New System.Drawing.Size(100, 39)
        Me.LblTransducerList.TabIndex = 59
        Me.LblTransducerList.Text = "Select Monitors to Graph:"
        Me.LblTransducerList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlTransducers
        '
        Me.PnlTransducers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlTransducers.AutoScroll = True
        Me.PnlTransducers.BackColor = System.Drawing.Color.White
        Me.PnlTransducers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlTransducers.Controls.Add(Me.LblKey1)
        Me.PnlTransducers.Controls.Add(Me.LblKey2)
        Me.PnlTransducers.Controls.Add(Me.LblKey3)
        Me.PnlTransducers.Controls.Add(Me.LblKey4)
        Me.PnlTransducers.Controls.Add(Me.LblKey5)
        Me.PnlTransducers.Controls.Add(Me.LblKey6)
        Me.PnlTransducers.Controls.Add(Me.LblKey7)
        Me.PnlTransducers.Controls.Add(Me.LblKey8)
        Me.PnlTransducers.Location = New System.Drawing.Point(818, 223)
        Me.PnlTransducers.Name = "PnlTransducers"
        Me.PnlTransducers.Size = New System.Drawing.Size(200, 267)
        Me.PnlTransducers.TabIndex = 58
        '
        'LblKey1
        '
        Me.LblKey1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey1.BackColor = System.Drawing.Color.Blue
        Me.LblKey1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey1.ForeColor = System.Drawing.Color.White
        Me.LblKey1.Location = New System.Drawing.Point(130, 20)
        Me.LblKey1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey1.Name = "LblKey1"
        Me.LblKey1.Size = New System.Drawing.Size(64, 22)
        Me.LblKey1.TabIndex = 37
        Me.LblKey1.Text = "0.00"
        Me.LblKey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey1.Visible = False
        '
        'LblKey2
        '
        Me.LblKey2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey2.BackColor = System.Drawing.Color.Red
        Me.LblKey2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey2.ForeColor = System.Drawing.Color.White
        Me.LblKey2.Location = New System.Drawing.Point(130, 50)
        Me.LblKey2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey2.Name = "LblKey2"
        Me.LblKey2.Size = New System.Drawing.Size(64, 22)
        Me.LblKey2.TabIndex = 38
        Me.LblKey2.Text = "0.00"
        Me.LblKey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey2.Visible = False
        '
        'LblKey3
        '
        Me.LblKey3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey3.BackColor = System.Drawing.Color.Cyan
        Me.LblKey3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey3.ForeColor = System.Drawing.Color.Black
        Me.LblKey3.Location = New System.Drawing.Point(130, 80)
        Me.LblKey3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey3.Name = "LblKey3"
        Me.LblKey3.Size = New System.Drawing.Size(64, 22)
        Me.LblKey3.TabIndex = 39
        Me.LblKey3.Text = "0.00"
        Me.LblKey3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey3.Visible = False
        '
        'LblKey4
        '
        Me.LblKey4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey4.BackColor = System.Drawing.Color.Yellow
        Me.LblKey4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey4.ForeColor = System.Drawing.Color.Black
        Me.LblKey4.Location = New System.Drawing.Point(130, 110)
        Me.LblKey4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey4.Name = "LblKey4"
        Me.LblKey4.Size = New System.Drawing.Size(64, 22)
        Me.LblKey4.TabIndex = 40
        Me.LblKey4.Text = "0.00"
        Me.LblKey4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey4.Visible = False
        '
        'LblKey5
        '
        Me.LblKey5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey5.BackColor = System.Drawing.Color.DarkOrchid
        Me.LblKey5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey5.ForeColor = System.Drawing.Color.White
        Me.LblKey5.Location = New System.Drawing.Point(130, 140)
        Me.LblKey5.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey5.Name = "LblKey5"
        Me.LblKey5.Size = New System.Drawing.Size(64, 22)
        Me.LblKey5.TabIndex = 41
        Me.LblKey5.Text = "0.00"
        Me.LblKey5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey5.Visible = False
        '
        'LblKey6
        '
        Me.LblKey6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey6.BackColor = System.Drawing.Color.Chartreuse
        Me.LblKey6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey6.ForeColor = System.Drawing.Color.Black
        Me.LblKey6.Location = New System.Drawing.Point(130, 170)
        Me.LblKey6.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey6.Name = "LblKey6"
        Me.LblKey6.Size = New System.Drawing.Size(64, 22)
        Me.LblKey6.TabIndex = 42
        Me.LblKey6.Text = "0.00"
        Me.LblKey6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey6.Visible = False
        '
        'LblKey7
        '
        Me.LblKey7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey7.BackColor = System.Drawing.Color.DarkOrange
        Me.LblKey7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey7.ForeColor = System.Drawing.Color.Black
        Me.LblKey7.Location = New System.Drawing.Point(130, 200)
        Me.LblKey7.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey7.Name = "LblKey7"
        Me.LblKey7.Size = New System.Drawing.Size(64, 22)
        Me.LblKey7.TabIndex = 43
        Me.LblKey7.Text = "0.00"
        Me.LblKey7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey7.Visible = False
        '
        'LblKey8
        '
        Me.LblKey8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKey8.BackColor = System.Drawing.Color.Violet
        Me.LblKey8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblKey8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKey8.ForeColor = System.Drawing.Color.Black
        Me.LblKey8.Location = New System.Drawing.Point(130, 230)
        Me.LblKey8.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKey8.Name = "LblKey8"
        Me.LblKey8.Size = New System.Drawing.Size(64, 22)
        Me.LblKey8.TabIndex = 44
        Me.LblKey8.Text = "0.00"
        Me.LblKey8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKey8.Visible = False
        '
        'lblPausedTime
        '
        Me.lblPausedTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPausedTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPausedTime.Location = New System.Drawing.Point(643, 28)
        Me.lblPausedTime.Name = "lblPausedTime"
        Me.lblPausedTime.Size = New System.Drawing.Size(169, 20)
        Me.lblPausedTime.TabIndex = 83
        Me.lblPausedTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPausedTime.Visible = False
        '
        'PnlMain
        '
        Me.PnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMain.BackColor = System.Drawing.Color.Black
        Me.PnlMain.BackgroundImage = My.Resources.Resources.background11
        Me.PnlMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlMain.Controls.Add(Me.lblStatus)
        Me.PnlMain.Controls.Add(Me.pnlScroll)
        Me.PnlMain.Location = New System.Drawing.Point(0, 71)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(1024, 630)
        Me.PnlMain.TabIndex = 56
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(0, 593)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(1024, 28)
        Me.lblStatus.TabIndex = 48
        Me.lblStatus.Text = "No Monitor Transducers found"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatus.Visible = False
        '
        'pnlScroll
        '
        Me.pnlScroll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlScroll.AutoScroll = True
        Me.pnlScroll.BackColor = System.Drawing.Color.Transparent
        Me.pnlScroll.Controls.Add(Me.lblError)
        Me.pnlScroll.Location = New System.Drawing.Point(0, 0)
        Me.pnlScroll.Name = "pnlScroll"
        Me.pnlScroll.Size = New System.Drawing.Size(1024, 590)
        Me.pnlScroll.TabIndex = 47
        '
        'lblError
        '
        Me.lblError.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Red
        Me.lblError.Location = New System.Drawing.Point(0, 246)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(1024, 24)
        Me.lblError.TabIndex = 23
        Me.lblError.Text = "Monitor is not responding. Try disconnecting and reconnecting."
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblError.Visible = False
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1024, 702)
        Me.Controls.Add(Me.pbIxvatra)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.PnlLiveGraph)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(940, 400)
        Me.Name = "Form_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitor Transducer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pbIxvatra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLiveGraph.ResumeLayout(False)
        Me.PnlLiveGraph.PerformLayout()
        Me.PnlTransducers.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.pnlScroll.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TimerMainDisplay As System.Windows.Forms.Timer
    Friend WithEvents TimerLog As System.Windows.Forms.Timer
    Friend WithEvents TimerGraph As System.Windows.Forms.Timer
    Friend WithEvents TimerStartup As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerSaveMsg As System.Windows.Forms.Timer
    Friend WithEvents AllMonitorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartLoggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopLoggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZeroAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolTipsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickStartGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbIxvatra As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItemAllMonitors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStartLogging As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStopLogging As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZero As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemShowTooltips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemQuickStartGuide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemLiveGraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PnlLiveGraph As System.Windows.Forms.Panel
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents pnlLiveGraphLogo As System.Windows.Forms.Panel
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents LblY11 As System.Windows.Forms.Label
    Friend WithEvents LblY10 As System.Windows.Forms.Label
    Friend WithEvents LblY9 As System.Windows.Forms.Label
    Friend WithEvents LblY8 As System.Windows.Forms.Label
    Friend WithEvents tbMinY As System.Windows.Forms.TextBox
    Friend WithEvents tbMaxY As System.Windows.Forms.TextBox
    Friend WithEvents lblMinY As System.Windows.Forms.Label
    Friend WithEvents lblMaxY As System.Windows.Forms.Label
    Friend WithEvents BtnSelectAll As System.Windows.Forms.Button
    Private WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents LblY7 As System.Windows.Forms.Label
    Friend WithEvents LblY1 As System.Windows.Forms.Label
    Friend WithEvents LblY2 As System.Windows.Forms.Label
    Friend WithEvents LblY3 As System.Windows.Forms.Label
    Friend WithEvents LblY4 As System.Windows.Forms.Label
    Friend WithEvents LblY5 As System.Windows.Forms.Label
    Friend WithEvents LblY6 As System.Windows.Forms.Label
    Friend WithEvents LblGraphUnit As System.Windows.Forms.Label
    Friend WithEvents PnlLiveParent As System.Windows.Forms.Panel
    Friend WithEvents LblTimeRange As System.Windows.Forms.Label
    Friend WithEvents cboGraphTimeRange As System.Windows.Forms.ComboBox
    Friend WithEvents LblTransducerList As System.Windows.Forms.Label
    Friend WithEvents PnlTransducers As System.Windows.Forms.Panel
    Friend WithEvents LblKey1 As System.Windows.Forms.Label
    Friend WithEvents LblKey2 As System.Windows.Forms.Label
    Friend WithEvents LblKey3 As System.Windows.Forms.Label
    Friend WithEvents LblKey4 As System.Windows.Forms.Label
    Friend WithEvents LblKey5 As System.Windows.Forms.Label
    Friend WithEvents LblKey6 As System.Windows.Forms.Label
    Friend WithEvents LblKey7 As System.Windows.Forms.Label
    Friend WithEvents LblKey8 As System.Windows.Forms.Label
    Friend WithEvents lblPausedTime As System.Windows.Forms.Label
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents pnlScroll As System.Windows.Forms.Panel
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents BtnCloseGraph As System.Windows.Forms.Button

End Class
