' A Windows Forms user control for editing a script of levels, with text boxes for CO2, H2O, PAR,
' the red, green, blue and white channels, leaf temperature, and the acclimate and record
' intervals. It also holds a DataGrid of levels styled with nine text columns, check boxes, and a
' ramp calculation button. The constructor builds the layout, and Dispose releases the component
' container. A handful of fields carry the script collection, the loaded script data, a loading
' flag that starts true, a modified flag, and the current level, which starts at 1.
Imports System.ComponentModel
Imports System.Collections.Specialized

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ScriptsControl
    Inherits UserControl

    ''' <summary>
    ''' Container for non-visual components; Dispose releases it only when it is not Nothing.
    ''' </summary>
    Private components As IContainer

    Friend WithEvents lblDecsription As Label
    Friend WithEvents cbDescription As ComboBox
    Friend WithEvents lblLevels As Label
    Friend WithEvents lblCurrentLevel As Label
    Friend WithEvents lblCO2 As Label
    Friend WithEvents lblH2O As Label
    Friend WithEvents lblPAR As Label
    Friend WithEvents lblRGBW As Label
    Friend WithEvents lblGreen As Label
    Friend WithEvents lblBlue As Label
    Friend WithEvents lblWhite As Label
    Friend WithEvents lblPC As Label
    Friend WithEvents lblLeafTemp As Label
    Friend WithEvents lblAcclimateInterval As Label
    Friend WithEvents lblRecsPerLevel As Label
    Friend WithEvents lblRecordInterval As Label
    Friend WithEvents lblTotalTime As Label
    Friend WithEvents tbTotalLevels As TextBox
    Friend WithEvents tbCurrentLevel As TextBox
    Friend WithEvents tbCO2 As TextBox
    Friend WithEvents tbH2O As TextBox
    Friend WithEvents tbPAR As TextBox
    Friend WithEvents tbRed As TextBox
    Friend WithEvents tbGreen As TextBox
    Friend WithEvents tbBlue As TextBox
    Friend WithEvents tbWhite As TextBox
    Friend WithEvents lblCO2Units As Label
    Friend WithEvents lblH2OUnits As Label
    Friend WithEvents lblPARUnits As Label
    Friend WithEvents tbLeafTemp As TextBox
    Friend WithEvents tbACCInterval As TextBox
    Friend WithEvents tbRecsPerLevel As TextBox
    Friend WithEvents tbRecordInterval As TextBox
    Friend WithEvents lblLeafTempUnits As Label
    Friend WithEvents lblAccIntUnits As Label
    Friend WithEvents lblRecIntervalUnits As Label
    ''' <summary>
    ''' The grid's appearance comes from dgtsRspLevels and its nine DataGridTextBoxColumn fields.
    ''' </summary>
    Friend WithEvents dgLevels As Windows.Forms.DataGrid
    Friend WithEvents dgtsRspLevels As Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn4 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn5 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn6 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn7 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn8 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn9 As Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents tbCO2plus As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents tbCO2minus As TextBox
    Friend WithEvents tbH2Ominus As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tbH2Oplus As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents chkbxPhotosynth As CheckBox
    Friend WithEvents chkbxCfmRaw As CheckBox
    Friend WithEvents chkbxCfmCalc As CheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents RampCheckBox As CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbCO2Stop As System.Windows.Forms.TextBox
    Friend WithEvents lblCO2Stop As System.Windows.Forms.Label
    Friend WithEvents lblStopSize As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CalculateBtn As System.Windows.Forms.Button
    Friend WithEvents tbRampTime As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbSlope As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label

    <DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is true for an explicit Dispose call and false during finalization, so the
        ' contained components are released only in the explicit case; AndAlso skips the Dispose
        ' call when components is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the control's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The 10 is only the starting capacity, and the collection grows past it; a
    ''' NameValueCollection can hold several values under one key, and its keys are case-insensitive
    ''' by default.
    ''' </summary>
    Public m_nvcScripts As New NameValueCollection(10)
    Public mScriptData As RspScriptData
    ''' <summary>
    ''' Starts True, so the control counts as loading from construction until the flag is cleared.
    ''' </summary>
    Dim mLoading As Boolean = True
    Dim mModified As Boolean
    ''' <summary>
    ''' Level numbering starts at 1, not 0.
    ''' </summary>
    Dim mCurrentLevelId As Integer = 1
    Dim mTotalLevels As Integer

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control above exists before any
    ''' handler or caller touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
