' Declares the controls and public state for a form that lists Guelph Permeameter campaigns. The
' controls are two filter check boxes, a startup timer, and grid columns for the site, type, date,
' head height and Ksat values, plus two parallel sets of per-reading values. Callers fill the
' public fields: the location and site, three campaign slots, and flags recording which campaigns
' are loaded or calculated. The constructor only runs InitializeComponent, so every control exists
' before any of these fields are read. Dispose frees the component container and then hands off to
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormGuelphViewCampaigns
    Inherits System.Windows.Forms.Form
    '*************************************************************************************************************
    '
    ' Name:		FormGuelphViewCampaigns
    ' Form:	    FormGuelphViewCampaigns.vb [Design]
    ' Use:		Deals with the display, selection and saving of Guelph Permeameter campaigns
    '
    '*************************************************************************************************************

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls, and assigning a new
    ''' control to one of these fields moves its handlers to that control.
    ''' </summary>
    Friend WithEvents cbxFilterForSteadyState As System.Windows.Forms.CheckBox
    Friend WithEvents gbxCampaignNotes As System.Windows.Forms.GroupBox
    Friend WithEvents cbxFilterForSaved As System.Windows.Forms.CheckBox
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    ''' <summary>
    ''' The Read2 columns repeat the Read1 set one-for-one (time, elapsed, level, consumed, rate,
    ''' flow rate, R squared), so a change to one reading's columns usually needs the matching
    ''' change to the other.
    ''' </summary>
    Friend WithEvents colRead2Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead2Elapsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead2Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead2Consumed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead2Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead2FlowRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead2RSquared As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead1Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead1Elapsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead1Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead1Consumed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead1Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRead1FlowRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRSquared As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBorehole As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBoreholeReadingIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTypeNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHeadHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKsat As System.Windows.Forms.DataGridViewTextBoxColumn

    Public trans As Transducer
    '***********************************************************
    'CONSTANTS AND OTHER FUNCTIONS USED FOR THIS FORM ARE HERE
    '***********************************************************
    Public panelIndex As Integer            'LEGACY!!! MAY NOT BE USED!
    ''' <summary>
    ''' These start as empty strings rather than Nothing, so comparing or concatenating them before
    ''' a caller assigns them does not fail on a null reference.
    ''' </summary>
    Public LocationName As String = ""
    Public SiteName As String = ""

    ''' <summary>
    ''' Both stay Nothing until a caller assigns them, so code that reads their members must run
    ''' after that assignment.
    ''' </summary>
    Public CurrentLocation As clsLocation
    Public CurrentSite As clsBorehole

    ''' <summary>
    ''' There are two single-campaign slots and one double-campaign slot, and the Boolean flags
    ''' below record which of them hold data.
    ''' </summary>
    Public CampaignSingle5 As clsCampaignSingle
    Public CampaignSingle10 As clsCampaignSingle
    Public CampaignDouble As clsCampaignDouble
    Public isViewCampaignsMode As Boolean       'Whether or not being displayed from view campaigns button 
    Public isAllCampaigns As Boolean            'Whether showing all or just relevant campaigns for the buttons 
    Public isSingle1Loaded As Boolean           'Is Single 1 loaded 
    Public isSingle2Loaded As Boolean           'Is Single 2 loaded
    Public isDoubleCalculated As Boolean        'Is Double loaded/calculated 
    ''' <summary>
    ''' Both default to 0 until set.
    ''' </summary>
    Public KfsUnit1 As Integer
    Public KfsUnit2 As Integer

    'Property variables (if needed)
    Private SelectedCampaignType As Integer = 0

    '***********************************************************
    'CODE STARTS HERE
    '***********************************************************

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Checking disposing keeps managed objects untouched when the call comes from
            ' finalization, and components stays Nothing when the designer adds nothing that needs
            ' disposal.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in the Finally block means the base form's cleanup still runs if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
