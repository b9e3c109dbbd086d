Partial Class ScriptsControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDecsription = New System.Windows.Forms.Label
        Me.cbDescription = New System.Windows.Forms.ComboBox
        Me.lblLevels = New System.Windows.Forms.Label
        Me.lblCurrentLevel = New System.Windows.Forms.Label
        Me.lblCO2 = New System.Windows.Forms.Label
        Me.lblH2O = New System.Windows.Forms.Label
        Me.lblPAR = New System.Windows.Forms.Label
        Me.lblRGBW = New System.Windows.Forms.Label
        Me.lblGreen = New System.Windows.Forms.Label
        Me.lblBlue = New System.Windows.Forms.Label
        Me.lblWhite = New System.Windows.Forms.Label
        Me.lblPC = New System.Windows.Forms.Label
        Me.lblLeafTemp = New System.Windows.Forms.Label
        Me.lblAcclimateInterval = New System.Windows.Forms.Label
        Me.lblRecsPerLevel = New System.Windows.Forms.Label
        Me.lblRecordInterval = New System.Windows.Forms.Label
        Me.lblTotalTime = New System.Windows.Forms.Label
        Me.tbTotalLevels = New System.Windows.Forms.TextBox
        Me.tbCurrentLevel = New System.Windows.Forms.TextBox
        Me.tbCO2 = New System.Windows.Forms.TextBox
        Me.tbH2O = New System.Windows.Forms.TextBox
        Me.tbPAR = New System.Windows.Forms.TextBox
        Me.tbRed = New System.Windows.Forms.TextBox
        Me.tbGreen = New System.Windows.Forms.TextBox
        Me.tbBlue = New System.Windows.Forms.TextBox
        Me.tbWhite = New System.Windows.Forms.TextBox
        Me.lblCO2Units = New System.Windows.Forms.Label
        Me.lblH2OUnits = New System.Windows.Forms.Label
        Me.lblPARUnits = New System.Windows.Forms.Label
        Me.tbLeafTemp = New System.Windows.Forms.TextBox
        Me.tbACCInterval = New System.Windows.Forms.TextBox
        Me.tbRecsPerLevel = New System.Windows.Forms.TextBox
        Me.tbRecordInterval = New System.Windows.Forms.TextBox
        Me.lblLeafTempUnits = New System.Windows.Forms.Label
        Me.lblAccIntUnits = New System.Windows.Forms.Label
        Me.lblRecIntervalUnits = New System.Windows.Forms.Label
        Me.dgLevels = New System.Windows.Forms.DataGrid
        Me.dgtsRspLevels = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn7 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn8 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn9 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbCO2plus = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbCO2minus = New System.Windows.Forms.TextBox
        Me.tbH2Ominus = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbH2Oplus = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbLTminus = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbLTplus = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbPARminus = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbPARplus = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tcScripts = New System.Windows.Forms.TabControl
        Me.tpGX = New System.Windows.Forms.TabPage
        Me.tbSlope = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbRampTime = New System.Windows.Forms.TextBox
        Me.CalculateBtn = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblStopSize = New System.Windows.Forms.Label
        Me.lblCO2Stop = New System.Windows.Forms.Label
        Me.tbCO2Stop = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.RampCheckBox = New System.Windows.Forms.CheckBox
        Me.tpCFM = New System.Windows.Forms.TabPage
        Me.Label46 = New System.Windows.Forms.Label
        Me.tbStep1Intensity = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.tbStep5Intensity = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.tbStep4Intensity = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.tbStep3Intensity = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbStep2Intensity = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.tbMultiDuration = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbInitialCfm = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.tbModLightLevel = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.tbModLightGain = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.tbSatPulseIntensity = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.tbSatPulseDuration = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.tbTerminalDarkPeriod = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cbTerminalCfm = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cbRepeatedCfm = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.tbDarkPeriod = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkbxPhotosynth = New System.Windows.Forms.CheckBox
        Me.chkbxCfmRaw = New System.Windows.Forms.CheckBox
        Me.chkbxCfmCalc = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        CType(Me.dgLevels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcScripts.SuspendLayout()
        Me.tpGX.SuspendLayout()
        Me.tpCFM.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDecsription
        '
        Me.lblDecsription.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDecsription.Location = New System.Drawing.Point(5, 18)
        Me.lblDecsription.Name = "lblDecsription"
        Me.lblDecsription.Size = New System.Drawing.Size(180, 20)
        Me.lblDecsription.TabIndex = 47
        Me.lblDecsription.Text = "Script File"
        Me.lblDecsription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbDescription
        '
        Me.cbDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbDescription.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbDescription.Items.AddRange(New Object() {"Description curve 1", "Description curve 2", "Description curve 3"})
        Me.cbDescription.Location = New System.Drawing.Point(190, 15)
        Me.cbDescription.Name = "cbDescription"
        Me.cbDescription.Size = New System.Drawing.Size(618, 26)
        Me.cbDescription.TabIndex = 2
        '
        'lblLevels
        '
        Me.lblLevels.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLevels.Location = New System.Drawing.Point(276, 58)
        Me.lblLevels.Name = "lblLevels"
        Me.lblLevels.Size = New System.Drawing.Size(34, 20)
        Me.lblLevels.TabIndex = 46
        Me.lblLevels.Text = "of"
        Me.lblLevels.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrentLevel
        '
        Me.lblCurrentLevel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentLevel.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentLevel.Location = New System.Drawing.Point(5, 58)
        Me.lblCurrentLevel.Name = "lblCurrentLevel"
        Me.lblCurrentLevel.Size = New System.Drawing.Size(180, 20)
        Me.lblCurrentLevel.TabIndex = 45
        Me.lblCurrentLevel.Text = "Current Level"
        Me.lblCurrentLevel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCO2
        '
        Me.lblCO2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCO2.Location = New System.Drawing.Point(5, 160)
        Me.lblCO2.Name = "lblCO2"
        Me.lblCO2.Size = New System.Drawing.Size(180, 20)
        Me.lblCO2.TabIndex = 44
        Me.lblCO2.Text = "CO2"
        Me.lblCO2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblH2O
        '
        Me.lblH2O.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblH2O.Location = New System.Drawing.Point(5, 195)
        Me.lblH2O.Name = "lblH2O"
        Me.lblH2O.Size = New System.Drawing.Size(180, 20)
        Me.lblH2O.TabIndex = 43
        Me.lblH2O.Text = "H2O"
        Me.lblH2O.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPAR
        '
        Me.lblPAR.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPAR.Location = New System.Drawing.Point(5, 265)
        Me.lblPAR.Name = "lblPAR"
        Me.lblPAR.Size = New System.Drawing.Size(180, 20)
        Me.lblPAR.TabIndex = 42
        Me.lblPAR.Text = "Light Intensity"
        Me.lblPAR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRGBW
        '
        Me.lblRGBW.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRGBW.Location = New System.Drawing.Point(5, 300)
        Me.lblRGBW.Name = "lblRGBW"
        Me.lblRGBW.Size = New System.Drawing.Size(180, 20)
        Me.lblRGBW.TabIndex = 41
        Me.lblRGBW.Text = "RGBW    Red"
        Me.lblRGBW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGreen
        '
        Me.lblGreen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGreen.Location = New System.Drawing.Point(282, 300)
        Me.lblGreen.Name = "lblGreen"
        Me.lblGreen.Size = New System.Drawing.Size(64, 20)
        Me.lblGreen.TabIndex = 40
        Me.lblGreen.Text = "Green"
        Me.lblGreen.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBlue
        '
        Me.lblBlue.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBlue.Location = New System.Drawing.Point(451, 300)
        Me.lblBlue.Name = "lblBlue"
        Me.lblBlue.Size = New System.Drawing.Size(64, 20)
        Me.lblBlue.TabIndex = 39
        Me.lblBlue.Text = "Blue"
        Me.lblBlue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWhite
        '
        Me.lblWhite.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblWhite.Location = New System.Drawing.Point(611, 300)
        Me.lblWhite.Name = "lblWhite"
        Me.lblWhite.Size = New System.Drawing.Size(64, 20)
        Me.lblWhite.TabIndex = 38
        Me.lblWhite.Text = "White"
        Me.lblWhite.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPC
        '
        Me.lblPC.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPC.Location = New System.Drawing.Point(737, 300)
        Me.lblPC.Name = "lblPC"
        Me.lblPC.Size = New System.Drawing.Size(48, 20)
        Me.lblPC.TabIndex = 37
        Me.lblPC.Text = "(%)"
        Me.lblPC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLeafTemp
        '
        Me.lblLeafTemp.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLeafTemp.Location = New System.Drawing.Point(5, 230)
        Me.lblLeafTemp.Name = "lblLeafTemp"
        Me.lblLeafTemp.Size = New System.Drawing.Size(180, 20)
        Me.lblLeafTemp.TabIndex = 36
        Me.lblLeafTemp.Text = "Leaf Temperature"
        Me.lblLeafTemp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAcclimateInterval
        '
        Me.lblAcclimateInterval.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAcclimateInterval.Location = New System.Drawing.Point(5, 90)
        Me.lblAcclimateInterval.Name = "lblAcclimateInterval"
        Me.lblAcclimateInterval.Size = New System.Drawing.Size(180, 20)
        Me.lblAcclimateInterval.TabIndex = 35
        Me.lblAcclimateInterval.Text = "Acclimation"
        Me.lblAcclimateInterval.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRecsPerLevel
        '
        Me.lblRecsPerLevel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRecsPerLevel.Location = New System.Drawing.Point(490, 58)
        Me.lblRecsPerLevel.Name = "lblRecsPerLevel"
        Me.lblRecsPerLevel.Size = New System.Drawing.Size(174, 20)
        Me.lblRecsPerLevel.TabIndex = 34
        Me.lblRecsPerLevel.Text = "Records per Level"
        Me.lblRecsPerLevel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRecordInterval
        '
        Me.lblRecordInterval.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRecordInterval.Location = New System.Drawing.Point(506, 90)
        Me.lblRecordInterval.Name = "lblRecordInterval"
        Me.lblRecordInterval.Size = New System.Drawing.Size(158, 20)
        Me.lblRecordInterval.TabIndex = 33
        Me.lblRecordInterval.Text = "Record Interval"
        Me.lblRecordInterval.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalTime
        '
        Me.lblTotalTime.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTotalTime.Location = New System.Drawing.Point(2, 123)
        Me.lblTotalTime.Name = "lblTotalTime"
        Me.lblTotalTime.Size = New System.Drawing.Size(800, 20)
        Me.lblTotalTime.TabIndex = 32
        Me.lblTotalTime.Text = "Total time through level end: 750 seconds."
        Me.lblTotalTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbTotalLevels
        '
        Me.tbTotalLevels.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbTotalLevels.Location = New System.Drawing.Point(327, 53)
        Me.tbTotalLevels.Name = "tbTotalLevels"
        Me.tbTotalLevels.Size = New System.Drawing.Size(77, 27)
        Me.tbTotalLevels.TabIndex = 2
        Me.tbTotalLevels.Text = "1"
        '
        'tbCurrentLevel
        '
        Me.tbCurrentLevel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbCurrentLevel.ForeColor = System.Drawing.Color.Red
        Me.tbCurrentLevel.Location = New System.Drawing.Point(190, 53)
        Me.tbCurrentLevel.Name = "tbCurrentLevel"
        Me.tbCurrentLevel.Size = New System.Drawing.Size(77, 27)
        Me.tbCurrentLevel.TabIndex = 1
        Me.tbCurrentLevel.Text = "1"
        '
        'tbCO2
        '
        Me.tbCO2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbCO2.Location = New System.Drawing.Point(190, 153)
        Me.tbCO2.Name = "tbCO2"
        Me.tbCO2.Size = New System.Drawing.Size(77, 27)
        Me.tbCO2.TabIndex = 6
        Me.tbCO2.Text = "0"
        '
        'tbH2O
        '
        Me.tbH2O.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbH2O.Location = New System.Drawing.Point(190, 188)
        Me.tbH2O.Name = "tbH2O"
        Me.tbH2O.Size = New System.Drawing.Size(77, 27)
        Me.tbH2O.TabIndex = 9
        Me.tbH2O.Text = "0"
        '
        'tbPAR
        '
        Me.tbPAR.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbPAR.Location = New System.Drawing.Point(190, 258)
        Me.tbPAR.Name = "tbPAR"
        Me.tbPAR.Size = New System.Drawing.Size(77, 27)
        Me.tbPAR.TabIndex = 15
        Me.tbPAR.Text = "1000"
        '
        'tbRed
        '
        Me.tbRed.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbRed.Location = New System.Drawing.Point(190, 293)
        Me.tbRed.Name = "tbRed"
        Me.tbRed.Size = New System.Drawing.Size(48, 27)
        Me.tbRed.TabIndex = 18
        Me.tbRed.Text = "25"
        '
        'tbGreen
        '
        Me.tbGreen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbGreen.Location = New System.Drawing.Point(352, 293)
        Me.tbGreen.Name = "tbGreen"
        Me.tbGreen.Size = New System.Drawing.Size(48, 27)
        Me.tbGreen.TabIndex = 19
        Me.tbGreen.Text = "25"
        '
        'tbBlue
        '
        Me.tbBlue.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbBlue.Location = New System.Drawing.Point(521, 293)
        Me.tbBlue.Name = "tbBlue"
        Me.tbBlue.Size = New System.Drawing.Size(48, 27)
        Me.tbBlue.TabIndex = 20
        Me.tbBlue.Text = "25"
        '
        'tbWhite
        '
        Me.tbWhite.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbWhite.Location = New System.Drawing.Point(683, 293)
        Me.tbWhite.Name = "tbWhite"
        Me.tbWhite.Size = New System.Drawing.Size(48, 27)
        Me.tbWhite.TabIndex = 21
        Me.tbWhite.Text = "25"
        '
        'lblCO2Units
        '
        Me.lblCO2Units.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCO2Units.Location = New System.Drawing.Point(273, 160)
        Me.lblCO2Units.Name = "lblCO2Units"
        Me.lblCO2Units.Size = New System.Drawing.Size(133, 20)
        Me.lblCO2Units.TabIndex = 31
        Me.lblCO2Units.Text = "(umol mol-1)"
        '
        'lblH2OUnits
        '
        Me.lblH2OUnits.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblH2OUnits.Location = New System.Drawing.Point(273, 195)
        Me.lblH2OUnits.Name = "lblH2OUnits"
        Me.lblH2OUnits.Size = New System.Drawing.Size(93, 20)
        Me.lblH2OUnits.TabIndex = 30
        Me.lblH2OUnits.Text = "(%)"
        '
        'lblPARUnits
        '
        Me.lblPARUnits.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPARUnits.Location = New System.Drawing.Point(273, 265)
        Me.lblPARUnits.Name = "lblPARUnits"
        Me.lblPARUnits.Size = New System.Drawing.Size(180, 20)
        Me.lblPARUnits.TabIndex = 29
        Me.lblPARUnits.Text = "(umol m-2 s-1)"
        '
        'tbLeafTemp
        '
        Me.tbLeafTemp.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbLeafTemp.Location = New System.Drawing.Point(190, 223)
        Me.tbLeafTemp.Name = "tbLeafTemp"
        Me.tbLeafTemp.Size = New System.Drawing.Size(77, 27)
        Me.tbLeafTemp.TabIndex = 12
        Me.tbLeafTemp.Text = "20"
        '
        'tbACCInterval
        '
        Me.tbACCInterval.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbACCInterval.Location = New System.Drawing.Point(190, 87)
        Me.tbACCInterval.Name = "tbACCInterval"
        Me.tbACCInterval.Size = New System.Drawing.Size(77, 27)
        Me.tbACCInterval.TabIndex = 4
        Me.tbACCInterval.Text = "100"
        '
        'tbRecsPerLevel
        '
        Me.tbRecsPerLevel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbRecsPerLevel.Location = New System.Drawing.Point(671, 53)
        Me.tbRecsPerLevel.Name = "tbRecsPerLevel"
        Me.tbRecsPerLevel.Size = New System.Drawing.Size(70, 27)
        Me.tbRecsPerLevel.TabIndex = 3
        Me.tbRecsPerLevel.Text = "5"
        '
        'tbRecordInterval
        '
        Me.tbRecordInterval.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbRecordInterval.Location = New System.Drawing.Point(670, 87)
        Me.tbRecordInterval.Name = "tbRecordInterval"
        Me.tbRecordInterval.Size = New System.Drawing.Size(69, 27)
        Me.tbRecordInterval.TabIndex = 5
        Me.tbRecordInterval.Text = "10"
        '
        'lblLeafTempUnits
        '
        Me.lblLeafTempUnits.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLeafTempUnits.Location = New System.Drawing.Point(273, 230)
        Me.lblLeafTempUnits.Name = "lblLeafTempUnits"
        Me.lblLeafTempUnits.Size = New System.Drawing.Size(64, 20)
        Me.lblLeafTempUnits.TabIndex = 28
        Me.lblLeafTempUnits.Text = "(C)"
        '
        'lblAccIntUnits
        '
        Me.lblAccIntUnits.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAccIntUnits.Location = New System.Drawing.Point(273, 90)
        Me.lblAccIntUnits.Name = "lblAccIntUnits"
        Me.lblAccIntUnits.Size = New System.Drawing.Size(46, 20)
        Me.lblAccIntUnits.TabIndex = 27
        Me.lblAccIntUnits.Text = "(s)"
        '
        'lblRecIntervalUnits
        '
        Me.lblRecIntervalUnits.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRecIntervalUnits.Location = New System.Drawing.Point(745, 90)
        Me.lblRecIntervalUnits.Name = "lblRecIntervalUnits"
        Me.lblRecIntervalUnits.Size = New System.Drawing.Size(37, 20)
        Me.lblRecIntervalUnits.TabIndex = 26
        Me.lblRecIntervalUnits.Text = "(s)"
        '
        'dgLevels
        '
        Me.dgLevels.AllowSorting = False
        Me.dgLevels.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgLevels.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgLevels.DataMember = ""
        Me.dgLevels.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.dgLevels.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgLevels.Location = New System.Drawing.Point(3, 375)
        Me.dgLevels.Name = "dgLevels"
        Me.dgLevels.ReadOnly = True
        Me.dgLevels.Size = New System.Drawing.Size(815, 249)
        Me.dgLevels.TabIndex = 22
        Me.dgLevels.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsRspLevels})
        '
        'dgtsRspLevels
        '
        Me.dgtsRspLevels.AllowSorting = False
        Me.dgtsRspLevels.DataGrid = Me.dgLevels
        Me.dgtsRspLevels.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn2, Me.DataGridTextBoxColumn3, Me.DataGridTextBoxColumn4, Me.DataGridTextBoxColumn5, Me.DataGridTextBoxColumn6, Me.DataGridTextBoxColumn7, Me.DataGridTextBoxColumn8, Me.DataGridTextBoxColumn9})
        Me.dgtsRspLevels.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsRspLevels.MappingName = "CIRAS3ScriptLevelData"
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.HeaderText = "Level"
        Me.DataGridTextBoxColumn1.MappingName = "Level"
        Me.DataGridTextBoxColumn1.Width = 75
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "Acclimation"
        Me.DataGridTextBoxColumn2.MappingName = "Acclimation"
        Me.DataGridTextBoxColumn2.Width = 80
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Format = ""
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "Records"
        Me.DataGridTextBoxColumn3.MappingName = "Records"
        Me.DataGridTextBoxColumn3.Width = 57
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Format = ""
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.HeaderText = "Record Interval"
        Me.DataGridTextBoxColumn4.MappingName = "RecInterval"
        Me.DataGridTextBoxColumn4.Width = 120
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.Format = ""
        Me.DataGridTextBoxColumn5.FormatInfo = Nothing
        Me.DataGridTextBoxColumn5.HeaderText = "CO2"
        Me.DataGridTextBoxColumn5.MappingName = "CO2"
        Me.DataGridTextBoxColumn5.Width = 75
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.Format = ""
        Me.DataGridTextBoxColumn6.FormatInfo = Nothing
        Me.DataGridTextBoxColumn6.HeaderText = "H2O"
        Me.DataGridTextBoxColumn6.MappingName = "H2O"
        Me.DataGridTextBoxColumn6.Width = 75
        '
        'DataGridTextBoxColumn7
        '
        Me.DataGridTextBoxColumn7.Format = ""
        Me.DataGridTextBoxColumn7.FormatInfo = Nothing
        Me.DataGridTextBoxColumn7.HeaderText = "Leaf Temp"
        Me.DataGridTextBoxColumn7.MappingName = "LeafTemp"
        Me.DataGridTextBoxColumn7.Width = 80
        '
        'DataGridTextBoxColumn8
        '
        Me.DataGridTextBoxColumn8.Format = ""
        Me.DataGridTextBoxColumn8.FormatInfo = Nothing
        Me.DataGridTextBoxColumn8.HeaderText = "PAR"
        Me.DataGridTextBoxColumn8.MappingName = "PAR"
        Me.DataGridTextBoxColumn8.Width = 75
        '
        'DataGridTextBoxColumn9
        '
        Me.DataGridTextBoxColumn9.Format = ""
        Me.DataGridTextBoxColumn9.FormatInfo = Nothing
        Me.DataGridTextBoxColumn9.HeaderText = "RGBW"
        Me.DataGridTextBoxColumn9.MappingName = "RGBW"
        Me.DataGridTextBoxColumn9.Width = 200
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(431, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 20)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "increase"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbCO2plus
        '
        Me.tbCO2plus.Enabled = False
        Me.tbCO2plus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbCO2plus.Location = New System.Drawing.Point(521, 153)
        Me.tbCO2plus.Name = "tbCO2plus"
        Me.tbCO2plus.Size = New System.Drawing.Size(48, 27)
        Me.tbCO2plus.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(577, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 20)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "decrease"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbCO2minus
        '
        Me.tbCO2minus.Enabled = False
        Me.tbCO2minus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbCO2minus.Location = New System.Drawing.Point(683, 153)
        Me.tbCO2minus.Name = "tbCO2minus"
        Me.tbCO2minus.Size = New System.Drawing.Size(48, 27)
        Me.tbCO2minus.TabIndex = 8
        '
        'tbH2Ominus
        '
        Me.tbH2Ominus.Enabled = False
        Me.tbH2Ominus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbH2Ominus.Location = New System.Drawing.Point(683, 188)
        Me.tbH2Ominus.Name = "tbH2Ominus"
        Me.tbH2Ominus.Size = New System.Drawing.Size(48, 27)
        Me.tbH2Ominus.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(577, 195)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 20)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "decrease"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbH2Oplus
        '
        Me.tbH2Oplus.Enabled = False
        Me.tbH2Oplus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbH2Oplus.Location = New System.Drawing.Point(521, 188)
        Me.tbH2Oplus.Name = "tbH2Oplus"
        Me.tbH2Oplus.Size = New System.Drawing.Size(48, 27)
        Me.tbH2Oplus.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(431, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 20)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "increase"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbLTminus
        '
        Me.tbLTminus.Enabled = False
        Me.tbLTminus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbLTminus.Location = New System.Drawing.Point(683, 223)
        Me.tbLTminus.Name = "tbLTminus"
        Me.tbLTminus.Size = New System.Drawing.Size(48, 27)
        Me.tbLTminus.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(577, 230)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 20)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "decrease"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbLTplus
        '
        Me.tbLTplus.Enabled = False
        Me.tbLTplus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbLTplus.Location = New System.Drawing.Point(521, 223)
        Me.tbLTplus.Name = "tbLTplus"
        Me.tbLTplus.Size = New System.Drawing.Size(48, 27)
        Me.tbLTplus.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(431, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 20)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "increase"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbPARminus
        '
        Me.tbPARminus.Enabled = False
        Me.tbPARminus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbPARminus.Location = New System.Drawing.Point(683, 258)
        Me.tbPARminus.Name = "tbPARminus"
        Me.tbPARminus.Size = New System.Drawing.Size(48, 27)
        Me.tbPARminus.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(577, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 20)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "decrease"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbPARplus
        '
        Me.tbPARplus.Enabled = False
        Me.tbPARplus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbPARplus.Location = New System.Drawing.Point(521, 258)
        Me.tbPARplus.Name = "tbPARplus"
        Me.tbPARplus.Size = New System.Drawing.Size(48, 27)
        Me.tbPARplus.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(431, 265)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 20)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "increase"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(6, 327)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(800, 20)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "CO2 reference will be set to: 'Approximate reference air'"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(6, 350)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(800, 20)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "H2O reference will be set to: 'Fixed % of reference'"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tcScripts
        '
        Me.tcScripts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcScripts.Controls.Add(Me.tpGX)
        Me.tcScripts.Controls.Add(Me.tpCFM)
        Me.tcScripts.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcScripts.Location = New System.Drawing.Point(3, 3)
        Me.tcScripts.Name = "tcScripts"
        Me.tcScripts.SelectedIndex = 0
        Me.tcScripts.Size = New System.Drawing.Size(844, 659)
        Me.tcScripts.TabIndex = 0
        '
        'tpGX
        '
        Me.tpGX.Controls.Add(Me.Label17)
        Me.tpGX.Controls.Add(Me.tbSlope)
        Me.tpGX.Controls.Add(Me.Label16)
        Me.tpGX.Controls.Add(Me.Label14)
        Me.tpGX.Controls.Add(Me.tbRampTime)
        Me.tpGX.Controls.Add(Me.CalculateBtn)
        Me.tpGX.Controls.Add(Me.Label15)
        Me.tpGX.Controls.Add(Me.lblStopSize)
        Me.tpGX.Controls.Add(Me.lblCO2Stop)
        Me.tpGX.Controls.Add(Me.tbCO2Stop)
        Me.tpGX.Controls.Add(Me.Label13)
        Me.tpGX.Controls.Add(Me.Label12)
        Me.tpGX.Controls.Add(Me.RampCheckBox)
        Me.tpGX.Controls.Add(Me.dgLevels)
        Me.tpGX.Controls.Add(Me.lblRecIntervalUnits)
        Me.tpGX.Controls.Add(Me.tbPARminus)
        Me.tpGX.Controls.Add(Me.lblAccIntUnits)
        Me.tpGX.Controls.Add(Me.Label10)
        Me.tpGX.Controls.Add(Me.tbRecordInterval)
        Me.tpGX.Controls.Add(Me.Label7)
        Me.tpGX.Controls.Add(Me.tbRecsPerLevel)
        Me.tpGX.Controls.Add(Me.Label9)
        Me.tpGX.Controls.Add(Me.tbACCInterval)
        Me.tpGX.Controls.Add(Me.tbPARplus)
        Me.tpGX.Controls.Add(Me.tbCurrentLevel)
        Me.tpGX.Controls.Add(Me.lblLeafTempUnits)
        Me.tpGX.Controls.Add(Me.tbTotalLevels)
        Me.tpGX.Controls.Add(Me.Label8)
        Me.tpGX.Controls.Add(Me.lblRecordInterval)
        Me.tpGX.Controls.Add(Me.lblCO2)
        Me.tpGX.Controls.Add(Me.lblRecsPerLevel)
        Me.tpGX.Controls.Add(Me.tbLTminus)
        Me.tpGX.Controls.Add(Me.lblAcclimateInterval)
        Me.tpGX.Controls.Add(Me.lblH2O)
        Me.tpGX.Controls.Add(Me.lblCurrentLevel)
        Me.tpGX.Controls.Add(Me.Label5)
        Me.tpGX.Controls.Add(Me.lblLevels)
        Me.tpGX.Controls.Add(Me.lblPAR)
        Me.tpGX.Controls.Add(Me.cbDescription)
        Me.tpGX.Controls.Add(Me.lblDecsription)
        Me.tpGX.Controls.Add(Me.tbLTplus)
        Me.tpGX.Controls.Add(Me.lblRGBW)
        Me.tpGX.Controls.Add(Me.Label6)
        Me.tpGX.Controls.Add(Me.lblGreen)
        Me.tpGX.Controls.Add(Me.tbH2Ominus)
        Me.tpGX.Controls.Add(Me.lblBlue)
        Me.tpGX.Controls.Add(Me.Label3)
        Me.tpGX.Controls.Add(Me.lblWhite)
        Me.tpGX.Controls.Add(Me.tbH2Oplus)
        Me.tpGX.Controls.Add(Me.lblPC)
        Me.tpGX.Controls.Add(Me.Label4)
        Me.tpGX.Controls.Add(Me.lblLeafTemp)
        Me.tpGX.Controls.Add(Me.tbCO2minus)
        Me.tpGX.Controls.Add(Me.lblTotalTime)
        Me.tpGX.Controls.Add(Me.Label2)
        Me.tpGX.Controls.Add(Me.tbCO2)
        Me.tpGX.Controls.Add(Me.tbCO2plus)
        Me.tpGX.Controls.Add(Me.tbH2O)
        Me.tpGX.Controls.Add(Me.Label1)
        Me.tpGX.Controls.Add(Me.tbPAR)
        Me.tpGX.Controls.Add(Me.tbRed)
        Me.tpGX.Controls.Add(Me.tbGreen)
        Me.tpGX.Controls.Add(Me.tbBlue)
        Me.tpGX.Controls.Add(Me.tbWhite)
        Me.tpGX.Controls.Add(Me.lblCO2Units)
        Me.tpGX.Controls.Add(Me.lblH2OUnits)
        Me.tpGX.Controls.Add(Me.tbLeafTemp)
        Me.tpGX.Controls.Add(Me.lblPARUnits)
        Me.tpGX.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpGX.Location = New System.Drawing.Point(4, 25)
        Me.tpGX.Name = "tpGX"
        Me.tpGX.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGX.Size = New System.Drawing.Size(836, 630)
        Me.tpGX.TabIndex = 0
        Me.tpGX.Text = "Gas exchange"
        Me.tpGX.UseVisualStyleBackColor = True
        '
        'tbSlope
        '
        Me.tbSlope.Enabled = False
        Me.tbSlope.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbSlope.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbSlope.Location = New System.Drawing.Point(720, 190)
        Me.tbSlope.Name = "tbSlope"
        Me.tbSlope.Size = New System.Drawing.Size(77, 27)
        Me.tbSlope.TabIndex = 63
        Me.tbSlope.Text = "1"
        Me.tbSlope.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(587, 195)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(127, 20)
        Me.Label16.TabIndex = 62
        Me.Label16.Text = "Slope"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label16.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(800, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(129, 20)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "(minutes)"
        Me.Label14.Visible = False
        '
        'tbRampTime
        '
        Me.tbRampTime.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbRampTime.Location = New System.Drawing.Point(720, 152)
        Me.tbRampTime.Name = "tbRampTime"
        Me.tbRampTime.Size = New System.Drawing.Size(77, 27)
        Me.tbRampTime.TabIndex = 8
        Me.tbRampTime.Visible = False
        '
        'CalculateBtn
        '
        Me.CalculateBtn.BackColor = System.Drawing.Color.Transparent
        Me.CalculateBtn.Enabled = False
        Me.CalculateBtn.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CalculateBtn.Location = New System.Drawing.Point(375, 192)
        Me.CalculateBtn.Name = "CalculateBtn"
        Me.CalculateBtn.Size = New System.Drawing.Size(207, 35)
        Me.CalculateBtn.TabIndex = 10
        Me.CalculateBtn.Text = "Update Levels"
        Me.CalculateBtn.UseVisualStyleBackColor = False
        Me.CalculateBtn.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(460, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(129, 20)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "(umol mol-1)"
        Me.Label15.Visible = False
        '
        'lblStopSize
        '
        Me.lblStopSize.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblStopSize.Location = New System.Drawing.Point(587, 160)
        Me.lblStopSize.Name = "lblStopSize"
        Me.lblStopSize.Size = New System.Drawing.Size(127, 20)
        Me.lblStopSize.TabIndex = 56
        Me.lblStopSize.Text = "Ramp Time"
        Me.lblStopSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStopSize.Visible = False
        '
        'lblCO2Stop
        '
        Me.lblCO2Stop.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCO2Stop.Location = New System.Drawing.Point(271, 160)
        Me.lblCO2Stop.Name = "lblCO2Stop"
        Me.lblCO2Stop.Size = New System.Drawing.Size(98, 20)
        Me.lblCO2Stop.TabIndex = 55
        Me.lblCO2Stop.Text = "CO2 Stop"
        Me.lblCO2Stop.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCO2Stop.Visible = False
        '
        'tbCO2Stop
        '
        Me.tbCO2Stop.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tbCO2Stop.Location = New System.Drawing.Point(375, 153)
        Me.tbCO2Stop.Name = "tbCO2Stop"
        Me.tbCO2Stop.Size = New System.Drawing.Size(77, 27)
        Me.tbCO2Stop.TabIndex = 7
        Me.tbCO2Stop.Text = "0"
        Me.tbCO2Stop.Visible = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(673, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 20)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "1.6 (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label13.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(668, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 20)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "1"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label12.Visible = False
        '
        'RampCheckBox
        '
        Me.RampCheckBox.AutoSize = True
        Me.RampCheckBox.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RampCheckBox.Location = New System.Drawing.Point(9, 17)
        Me.RampCheckBox.Name = "RampCheckBox"
        Me.RampCheckBox.Size = New System.Drawing.Size(78, 22)
        Me.RampCheckBox.TabIndex = 1
        Me.RampCheckBox.Text = "Ramp"
        Me.RampCheckBox.UseVisualStyleBackColor = True
        '
        'tpCFM
        '
        Me.tpCFM.Controls.Add(Me.Label46)
        Me.tpCFM.Controls.Add(Me.tbStep1Intensity)
        Me.tpCFM.Controls.Add(Me.Label45)
        Me.tpCFM.Controls.Add(Me.Label43)
        Me.tpCFM.Controls.Add(Me.tbStep5Intensity)
        Me.tpCFM.Controls.Add(Me.Label44)
        Me.tpCFM.Controls.Add(Me.Label41)
        Me.tpCFM.Controls.Add(Me.tbStep4Intensity)
        Me.tpCFM.Controls.Add(Me.Label42)
        Me.tpCFM.Controls.Add(Me.Label39)
        Me.tpCFM.Controls.Add(Me.tbStep3Intensity)
        Me.tpCFM.Controls.Add(Me.Label40)
        Me.tpCFM.Controls.Add(Me.Label25)
        Me.tpCFM.Controls.Add(Me.tbStep2Intensity)
        Me.tpCFM.Controls.Add(Me.Label38)
        Me.tpCFM.Controls.Add(Me.Label23)
        Me.tpCFM.Controls.Add(Me.tbMultiDuration)
        Me.tpCFM.Controls.Add(Me.Label24)
        Me.tpCFM.Controls.Add(Me.cbInitialCfm)
        Me.tpCFM.Controls.Add(Me.Label33)
        Me.tpCFM.Controls.Add(Me.tbModLightLevel)
        Me.tpCFM.Controls.Add(Me.Label34)
        Me.tpCFM.Controls.Add(Me.Label35)
        Me.tpCFM.Controls.Add(Me.tbModLightGain)
        Me.tpCFM.Controls.Add(Me.Label36)
        Me.tpCFM.Controls.Add(Me.Label37)
        Me.tpCFM.Controls.Add(Me.Label32)
        Me.tpCFM.Controls.Add(Me.tbSatPulseIntensity)
        Me.tpCFM.Controls.Add(Me.Label31)
        Me.tpCFM.Controls.Add(Me.Label30)
        Me.tpCFM.Controls.Add(Me.tbSatPulseDuration)
        Me.tpCFM.Controls.Add(Me.Label29)
        Me.tpCFM.Controls.Add(Me.Label28)
        Me.tpCFM.Controls.Add(Me.tbTerminalDarkPeriod)
        Me.tpCFM.Controls.Add(Me.Label27)
        Me.tpCFM.Controls.Add(Me.cbTerminalCfm)
        Me.tpCFM.Controls.Add(Me.Label26)
        Me.tpCFM.Controls.Add(Me.cbRepeatedCfm)
        Me.tpCFM.Controls.Add(Me.Label22)
        Me.tpCFM.Controls.Add(Me.Label21)
        Me.tpCFM.Controls.Add(Me.tbDarkPeriod)
        Me.tpCFM.Controls.Add(Me.Label20)
        Me.tpCFM.Controls.Add(Me.Label19)
        Me.tpCFM.Controls.Add(Me.chkbxPhotosynth)
        Me.tpCFM.Controls.Add(Me.chkbxCfmRaw)
        Me.tpCFM.Controls.Add(Me.chkbxCfmCalc)
        Me.tpCFM.Controls.Add(Me.Label11)
        Me.tpCFM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpCFM.Location = New System.Drawing.Point(4, 25)
        Me.tpCFM.Name = "tpCFM"
        Me.tpCFM.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCFM.Size = New System.Drawing.Size(836, 630)
        Me.tpCFM.TabIndex = 1
        Me.tpCFM.Text = "CFM"
        Me.tpCFM.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(676, 385)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(160, 23)
        Me.Label46.TabIndex = 34
        Me.Label46.Text = "(umol m-2 s-1)"
        '
        'tbStep1Intensity
        '
        Me.tbStep1Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep1Intensity.Location = New System.Drawing.Point(596, 383)
        Me.tbStep1Intensity.Name = "tbStep1Intensity"
        Me.tbStep1Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep1Intensity.TabIndex = 33
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(526, 385)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(72, 23)
        Me.Label45.TabIndex = 32
        Me.Label45.Text = "Step 1"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(676, 509)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(160, 23)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "(umol m-2 s-1)"
        '
        'tbStep5Intensity
        '
        Me.tbStep5Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep5Intensity.Location = New System.Drawing.Point(596, 507)
        Me.tbStep5Intensity.Name = "tbStep5Intensity"
        Me.tbStep5Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep5Intensity.TabIndex = 45
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(526, 509)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(72, 23)
        Me.Label44.TabIndex = 44
        Me.Label44.Text = "Step 5"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(676, 478)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(160, 23)
        Me.Label41.TabIndex = 43
        Me.Label41.Text = "(umol m-2 s-1)"
        '
        'tbStep4Intensity
        '
        Me.tbStep4Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep4Intensity.Location = New System.Drawing.Point(596, 476)
        Me.tbStep4Intensity.Name = "tbStep4Intensity"
        Me.tbStep4Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep4Intensity.TabIndex = 42
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(526, 478)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 23)
        Me.Label42.TabIndex = 41
        Me.Label42.Text = "Step 4"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(676, 447)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 23)
        Me.Label39.TabIndex = 40
        Me.Label39.Text = "(umol m-2 s-1)"
        '
        'tbStep3Intensity
        '
        Me.tbStep3Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep3Intensity.Location = New System.Drawing.Point(596, 445)
        Me.tbStep3Intensity.Name = "tbStep3Intensity"
        Me.tbStep3Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep3Intensity.TabIndex = 39
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(526, 447)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 23)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Step 3"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(676, 416)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 23)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "(umol m-2 s-1)"
        '
        'tbStep2Intensity
        '
        Me.tbStep2Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep2Intensity.Location = New System.Drawing.Point(596, 414)
        Me.tbStep2Intensity.Name = "tbStep2Intensity"
        Me.tbStep2Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep2Intensity.TabIndex = 36
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(526, 416)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 23)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "Step 2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(317, 385)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 23)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "(s)"
        '
        'tbMultiDuration
        '
        Me.tbMultiDuration.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMultiDuration.Location = New System.Drawing.Point(239, 383)
        Me.tbMultiDuration.Name = "tbMultiDuration"
        Me.tbMultiDuration.Size = New System.Drawing.Size(72, 27)
        Me.tbMultiDuration.TabIndex = 30
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(22, 385)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(204, 23)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Multi Pulse Duration"
        '
        'cbInitialCfm
        '
        Me.cbInitialCfm.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbInitialCfm.FormattingEnabled = True
        Me.cbInitialCfm.Items.AddRange(New Object() {"phiPSII-SP", "phiPSII-MP", "Fv/Fm"})
        Me.cbInitialCfm.Location = New System.Drawing.Point(460, 51)
        Me.cbInitialCfm.Name = "cbInitialCfm"
        Me.cbInitialCfm.Size = New System.Drawing.Size(224, 31)
        Me.cbInitialCfm.TabIndex = 5
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(690, 216)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 23)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "(min)"
        '
        'tbModLightLevel
        '
        Me.tbModLightLevel.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModLightLevel.Location = New System.Drawing.Point(644, 261)
        Me.tbModLightLevel.Name = "tbModLightLevel"
        Me.tbModLightLevel.Size = New System.Drawing.Size(100, 31)
        Me.tbModLightLevel.TabIndex = 21
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(508, 265)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(133, 23)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "Level 1 to 4:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(443, 265)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 23)
        Me.Label35.TabIndex = 19
        Me.Label35.Text = "(%)"
        '
        'tbModLightGain
        '
        Me.tbModLightGain.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModLightGain.Location = New System.Drawing.Point(337, 261)
        Me.tbModLightGain.Name = "tbModLightGain"
        Me.tbModLightGain.Size = New System.Drawing.Size(100, 31)
        Me.tbModLightGain.TabIndex = 18
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(272, 265)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 23)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "Gain:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(19, 265)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(180, 23)
        Me.Label37.TabIndex = 16
        Me.Label37.Text = "Modulating Light:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(676, 339)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 23)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "(umol m-2 s-1)"
        '
        'tbSatPulseIntensity
        '
        Me.tbSatPulseIntensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSatPulseIntensity.Location = New System.Drawing.Point(596, 337)
        Me.tbSatPulseIntensity.Name = "tbSatPulseIntensity"
        Me.tbSatPulseIntensity.Size = New System.Drawing.Size(72, 27)
        Me.tbSatPulseIntensity.TabIndex = 27
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(376, 339)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(218, 23)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Single Pulse Intensity"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(317, 339)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 23)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "(s)"
        '
        'tbSatPulseDuration
        '
        Me.tbSatPulseDuration.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSatPulseDuration.Location = New System.Drawing.Point(239, 337)
        Me.tbSatPulseDuration.Name = "tbSatPulseDuration"
        Me.tbSatPulseDuration.Size = New System.Drawing.Size(72, 27)
        Me.tbSatPulseDuration.TabIndex = 24
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(21, 339)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(217, 23)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Single Pulse Duration"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(19, 300)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(173, 23)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "Saturating Light:"
        '
        'tbTerminalDarkPeriod
        '
        Me.tbTerminalDarkPeriod.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTerminalDarkPeriod.Location = New System.Drawing.Point(584, 216)
        Me.tbTerminalDarkPeriod.Name = "tbTerminalDarkPeriod"
        Me.tbTerminalDarkPeriod.Size = New System.Drawing.Size(100, 31)
        Me.tbTerminalDarkPeriod.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(246, 220)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(307, 23)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Concluding Dark Adapt Period:"
        '
        'cbTerminalCfm
        '
        Me.cbTerminalCfm.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTerminalCfm.FormattingEnabled = True
        Me.cbTerminalCfm.Items.AddRange(New Object() {"None", "FoP", "Fv/Fm"})
        Me.cbTerminalCfm.Location = New System.Drawing.Point(460, 174)
        Me.cbTerminalCfm.Name = "cbTerminalCfm"
        Me.cbTerminalCfm.Size = New System.Drawing.Size(224, 31)
        Me.cbTerminalCfm.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(19, 178)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(393, 23)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Concluding Fluorescence measurement:"
        '
        'cbRepeatedCfm
        '
        Me.cbRepeatedCfm.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepeatedCfm.FormattingEnabled = True
        Me.cbRepeatedCfm.Items.AddRange(New Object() {"None", "phiPSII-SP", "phiPSII-MP", "phiPSII-FoP", "Fs"})
        Me.cbRepeatedCfm.Location = New System.Drawing.Point(460, 128)
        Me.cbRepeatedCfm.Name = "cbRepeatedCfm"
        Me.cbRepeatedCfm.Size = New System.Drawing.Size(224, 31)
        Me.cbRepeatedCfm.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(19, 132)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(374, 23)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Repeated Fluorescence measurement:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(690, 91)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 23)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "(min)"
        '
        'tbDarkPeriod
        '
        Me.tbDarkPeriod.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDarkPeriod.Location = New System.Drawing.Point(584, 92)
        Me.tbDarkPeriod.Name = "tbDarkPeriod"
        Me.tbDarkPeriod.Size = New System.Drawing.Size(100, 31)
        Me.tbDarkPeriod.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(295, 91)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(256, 23)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Initial Dark Adapt Period:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(19, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(342, 23)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Initial Fluorescence measurement:"
        '
        'chkbxPhotosynth
        '
        Me.chkbxPhotosynth.AutoSize = True
        Me.chkbxPhotosynth.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbxPhotosynth.Location = New System.Drawing.Point(596, 15)
        Me.chkbxPhotosynth.Name = "chkbxPhotosynth"
        Me.chkbxPhotosynth.Size = New System.Drawing.Size(162, 27)
        Me.chkbxPhotosynth.TabIndex = 3
        Me.chkbxPhotosynth.Text = "Gas exchange"
        Me.chkbxPhotosynth.UseVisualStyleBackColor = True
        '
        'chkbxCfmRaw
        '
        Me.chkbxCfmRaw.AutoSize = True
        Me.chkbxCfmRaw.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbxCfmRaw.Location = New System.Drawing.Point(392, 15)
        Me.chkbxCfmRaw.Name = "chkbxCfmRaw"
        Me.chkbxCfmRaw.Size = New System.Drawing.Size(200, 27)
        Me.chkbxCfmRaw.TabIndex = 2
        Me.chkbxCfmRaw.Text = "Raw Fluorescence"
        Me.chkbxCfmRaw.UseVisualStyleBackColor = True
        '
        'chkbxCfmCalc
        '
        Me.chkbxCfmCalc.AutoSize = True
        Me.chkbxCfmCalc.Checked = True
        Me.chkbxCfmCalc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkbxCfmCalc.Enabled = False
        Me.chkbxCfmCalc.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbxCfmCalc.Location = New System.Drawing.Point(188, 15)
        Me.chkbxCfmCalc.Name = "chkbxCfmCalc"
        Me.chkbxCfmCalc.Size = New System.Drawing.Size(200, 27)
        Me.chkbxCfmCalc.TabIndex = 1
        Me.chkbxCfmCalc.Text = "Calc Fluorescence"
        Me.chkbxCfmCalc.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Record to File:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(800, 195)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 20)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "(ppm/min)"
        Me.Label17.Visible = False
        '
        'ScriptsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.tcScripts)
        Me.Name = "ScriptsControl"
        Me.Size = New System.Drawing.Size(859, 676)
        CType(Me.dgLevels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcScripts.ResumeLayout(False)
        Me.tpGX.ResumeLayout(False)
        Me.tpGX.PerformLayout()
        Me.tpCFM.ResumeLayout(False)
        Me.tpCFM.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
