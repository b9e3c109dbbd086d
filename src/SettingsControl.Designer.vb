Partial Public Class SettingsControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSettings = New System.Windows.Forms.Label
        Me.cbSettings = New System.Windows.Forms.ComboBox
        Me.lblAccessories = New System.Windows.Forms.Label
        Me.cbAccessories = New System.Windows.Forms.ComboBox
        Me.lblCO2r = New System.Windows.Forms.Label
        Me.lblH2Or = New System.Windows.Forms.Label
        Me.lblLightSource = New System.Windows.Forms.Label
        Me.cbLightSource = New System.Windows.Forms.ComboBox
        Me.lblTpSensor = New System.Windows.Forms.Label
        Me.cbTpSensor = New System.Windows.Forms.ComboBox
        Me.lblFlow = New System.Windows.Forms.Label
        Me.tbAnFlow = New System.Windows.Forms.TextBox
        Me.lblLeafArea = New System.Windows.Forms.Label
        Me.tbLeafArea = New System.Windows.Forms.TextBox
        Me.lblBR = New System.Windows.Forms.Label
        Me.tbBoundResistance = New System.Windows.Forms.TextBox
        Me.lblPCStomata = New System.Windows.Forms.Label
        Me.tbStomata = New System.Windows.Forms.TextBox
        Me.lblZeroMode = New System.Windows.Forms.Label
        Me.cbZeroMode = New System.Windows.Forms.ComboBox
        Me.lblTpSetUnits = New System.Windows.Forms.Label
        Me.tbSetTemp = New System.Windows.Forms.TextBox
        Me.lblLightIntensityUnits = New System.Windows.Forms.Label
        Me.tbLightIntensityOption = New System.Windows.Forms.TextBox
        Me.lblCO2rUnits = New System.Windows.Forms.Label
        Me.tbCO2rOption = New System.Windows.Forms.TextBox
        Me.lblH2OrUnits = New System.Windows.Forms.Label
        Me.tbH2OrOption = New System.Windows.Forms.TextBox
        Me.cbCO2rMode = New System.Windows.Forms.ComboBox
        Me.cbH2OrMode = New System.Windows.Forms.ComboBox
        Me.lblColorPC = New System.Windows.Forms.Label
        Me.tbRedPc = New System.Windows.Forms.TextBox
        Me.lblGPc = New System.Windows.Forms.Label
        Me.tbGreenPc = New System.Windows.Forms.TextBox
        Me.lblBPc = New System.Windows.Forms.Label
        Me.tbBluePc = New System.Windows.Forms.TextBox
        Me.lblSetTp = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblRPc = New System.Windows.Forms.Label
        Me.tbWhitePc = New System.Windows.Forms.TextBox
        Me.lblWPc = New System.Windows.Forms.Label
        Me.lblStomataUnits = New System.Windows.Forms.Label
        Me.lblBLUnits = New System.Windows.Forms.Label
        Me.lblLeafAreaUnits = New System.Windows.Forms.Label
        Me.lblAFlowUnits = New System.Windows.Forms.Label
        Me.tcSettings = New System.Windows.Forms.TabControl
        Me.tpAOnly = New System.Windows.Forms.TabPage
        Me.tpAOnly2T = New System.Windows.Forms.TabPage
        Me.cbCO2rModeAO = New System.Windows.Forms.ComboBox
        Me.lblAFowUnitsAO = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbAnFlowAO = New System.Windows.Forms.TextBox
        Me.tbH2OrOptionAO = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbH2OrModeAO = New System.Windows.Forms.ComboBox
        Me.lblCO2rUnitsAO = New System.Windows.Forms.Label
        Me.lblH2OrUnitsAO = New System.Windows.Forms.Label
        Me.tbCO2rOptionAO = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbZeroModeAO = New System.Windows.Forms.ComboBox
        Me.tpPlc = New System.Windows.Forms.TabPage
        Me.lblCuvFlowUnits = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.tbCuvFlow = New System.Windows.Forms.TextBox
        Me.cbTpControlType = New System.Windows.Forms.ComboBox
        Me.lblTpControl = New System.Windows.Forms.Label
        Me.tpCfm = New System.Windows.Forms.TabPage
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
        Me.Label5 = New System.Windows.Forms.Label
        Me.tpProbes = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpClosed = New System.Windows.Forms.TabPage
        Me.lblSurTempUnits = New System.Windows.Forms.Label
        Me.tbSurfaceTemperature = New System.Windows.Forms.TextBox
        Me.lblSurfaceTemp = New System.Windows.Forms.Label
        Me.lblSoilorE = New System.Windows.Forms.Label
        Me.lblFCO2orAR = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbDeltaTime = New System.Windows.Forms.TextBox
        Me.lblDeltaTime = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.tbDeltaCO2 = New System.Windows.Forms.TextBox
        Me.lblDeltaCO2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbCollarArea = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbCollarVolume = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbChamberArea = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbChamberVolume = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbSoilUnitone = New System.Windows.Forms.RadioButton
        Me.rbSoilUnitzero = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbFCO2one = New System.Windows.Forms.RadioButton
        Me.rbFCO2zero = New System.Windows.Forms.RadioButton
        Me.tpGraphView = New System.Windows.Forms.TabPage
        Me.tcSettings.SuspendLayout()
        Me.tpAOnly.SuspendLayout()
        Me.tpPlc.SuspendLayout()
        Me.tpCfm.SuspendLayout()
        Me.tpProbes.SuspendLayout()
        Me.tpClosed.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSettings
        '
        Me.lblSettings.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblSettings.Location = New System.Drawing.Point(3, 4)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Size = New System.Drawing.Size(132, 24)
        Me.lblSettings.TabIndex = 0
        Me.lblSettings.Text = "Settings File"
        '
        'cbSettings
        '
        Me.cbSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbSettings.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbSettings.Location = New System.Drawing.Point(152, 4)
        Me.cbSettings.Name = "cbSettings"
        Me.cbSettings.Size = New System.Drawing.Size(677, 31)
        Me.cbSettings.TabIndex = 1
        '
        'lblAccessories
        '
        Me.lblAccessories.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblAccessories.Location = New System.Drawing.Point(4, 39)
        Me.lblAccessories.Name = "lblAccessories"
        Me.lblAccessories.Size = New System.Drawing.Size(122, 29)
        Me.lblAccessories.TabIndex = 2
        Me.lblAccessories.Text = "Accessory"
        '
        'cbAccessories
        '
        Me.cbAccessories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbAccessories.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbAccessories.Items.AddRange(New Object() {"Analyzer only", "CFM-3", "CPY-4 Canopy Assimilation Chamber", "CPY-4 Canopy Assimilation Chamber w/ STP-1", "PAR Sensor", "PLC3(C) Conifer", "PLC3(N) Narrow", "PLC3(U) Universal, 18mm window", "PLC3(U) Universal, 18mm window, w/ CFM", "PLC3(U) Universal, 18x25mm window", "PLC3(U) Universal, 18x25mm window, w/ CFM", "PLC3(U) Universal, 7x25mm window", "PLC3(U) Universal, 7x25mm window, w/ CFM", "SRC-1 Soil Respiration Chamber", "SRC-1 Soil Respiration Chamber, w/ STP-1", "STP-1 Soil Temperature Probe", "TRP-2 Temperature / PAR Sensor"})
        Me.cbAccessories.Location = New System.Drawing.Point(152, 39)
        Me.cbAccessories.Name = "cbAccessories"
        Me.cbAccessories.Size = New System.Drawing.Size(677, 31)
        Me.cbAccessories.TabIndex = 3
        '
        'lblCO2r
        '
        Me.lblCO2r.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblCO2r.Location = New System.Drawing.Point(0, 41)
        Me.lblCO2r.Name = "lblCO2r"
        Me.lblCO2r.Size = New System.Drawing.Size(190, 29)
        Me.lblCO2r.TabIndex = 2
        Me.lblCO2r.Text = "CO2 Reference"
        '
        'lblH2Or
        '
        Me.lblH2Or.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblH2Or.Location = New System.Drawing.Point(0, 82)
        Me.lblH2Or.Name = "lblH2Or"
        Me.lblH2Or.Size = New System.Drawing.Size(190, 29)
        Me.lblH2Or.TabIndex = 6
        Me.lblH2Or.Text = "H2O Reference"
        '
        'lblLightSource
        '
        Me.lblLightSource.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblLightSource.Location = New System.Drawing.Point(0, 149)
        Me.lblLightSource.Name = "lblLightSource"
        Me.lblLightSource.Size = New System.Drawing.Size(190, 29)
        Me.lblLightSource.TabIndex = 16
        Me.lblLightSource.Text = "Light Source"
        '
        'cbLightSource
        '
        Me.cbLightSource.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbLightSource.Items.AddRange(New Object() {"LED", "Ambient", "Halogen"})
        Me.cbLightSource.Location = New System.Drawing.Point(201, 149)
        Me.cbLightSource.Name = "cbLightSource"
        Me.cbLightSource.Size = New System.Drawing.Size(321, 31)
        Me.cbLightSource.TabIndex = 17
        '
        'lblTpSensor
        '
        Me.lblTpSensor.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblTpSensor.Location = New System.Drawing.Point(0, 213)
        Me.lblTpSensor.Name = "lblTpSensor"
        Me.lblTpSensor.Size = New System.Drawing.Size(349, 29)
        Me.lblTpSensor.TabIndex = 30
        Me.lblTpSensor.Text = "Temperature Sensor Measurement"
        '
        'cbTpSensor
        '
        Me.cbTpSensor.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbTpSensor.Items.AddRange(New Object() {"Energy Balance", "Thermistor", "IR Thermomoetry"})
        Me.cbTpSensor.Location = New System.Drawing.Point(372, 213)
        Me.cbTpSensor.Name = "cbTpSensor"
        Me.cbTpSensor.Size = New System.Drawing.Size(332, 31)
        Me.cbTpSensor.TabIndex = 31
        '
        'lblFlow
        '
        Me.lblFlow.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblFlow.Location = New System.Drawing.Point(403, 115)
        Me.lblFlow.Name = "lblFlow"
        Me.lblFlow.Size = New System.Drawing.Size(162, 29)
        Me.lblFlow.TabIndex = 13
        Me.lblFlow.Text = "Analyzer Flow"
        '
        'tbAnFlow
        '
        Me.tbAnFlow.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnFlow.Location = New System.Drawing.Point(572, 114)
        Me.tbAnFlow.Name = "tbAnFlow"
        Me.tbAnFlow.Size = New System.Drawing.Size(57, 31)
        Me.tbAnFlow.TabIndex = 14
        Me.tbAnFlow.Text = "50"
        '
        'lblLeafArea
        '
        Me.lblLeafArea.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblLeafArea.Location = New System.Drawing.Point(0, 318)
        Me.lblLeafArea.Name = "lblLeafArea"
        Me.lblLeafArea.Size = New System.Drawing.Size(278, 29)
        Me.lblLeafArea.TabIndex = 37
        Me.lblLeafArea.Text = "Leaf Area"
        '
        'tbLeafArea
        '
        Me.tbLeafArea.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbLeafArea.Location = New System.Drawing.Point(372, 320)
        Me.tbLeafArea.Name = "tbLeafArea"
        Me.tbLeafArea.Size = New System.Drawing.Size(100, 30)
        Me.tbLeafArea.TabIndex = 38
        Me.tbLeafArea.Text = "0025"
        '
        'lblBR
        '
        Me.lblBR.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblBR.Location = New System.Drawing.Point(0, 351)
        Me.lblBR.Name = "lblBR"
        Me.lblBR.Size = New System.Drawing.Size(278, 29)
        Me.lblBR.TabIndex = 40
        Me.lblBR.Text = "Boundary Layer Resistance"
        '
        'tbBoundResistance
        '
        Me.tbBoundResistance.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbBoundResistance.Location = New System.Drawing.Point(372, 353)
        Me.tbBoundResistance.Name = "tbBoundResistance"
        Me.tbBoundResistance.Size = New System.Drawing.Size(100, 30)
        Me.tbBoundResistance.TabIndex = 41
        Me.tbBoundResistance.Text = "0"
        '
        'lblPCStomata
        '
        Me.lblPCStomata.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblPCStomata.Location = New System.Drawing.Point(0, 384)
        Me.lblPCStomata.Name = "lblPCStomata"
        Me.lblPCStomata.Size = New System.Drawing.Size(278, 29)
        Me.lblPCStomata.TabIndex = 43
        Me.lblPCStomata.Text = "Adaxial Stomata"
        '
        'tbStomata
        '
        Me.tbStomata.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbStomata.Location = New System.Drawing.Point(372, 386)
        Me.tbStomata.Name = "tbStomata"
        Me.tbStomata.Size = New System.Drawing.Size(100, 30)
        Me.tbStomata.TabIndex = 44
        Me.tbStomata.Text = "50"
        '
        'lblZeroMode
        '
        Me.lblZeroMode.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblZeroMode.Location = New System.Drawing.Point(0, 12)
        Me.lblZeroMode.Name = "lblZeroMode"
        Me.lblZeroMode.Size = New System.Drawing.Size(190, 29)
        Me.lblZeroMode.TabIndex = 0
        Me.lblZeroMode.Text = "Zero,Diff Bal Mode"
        '
        'cbZeroMode
        '
        Me.cbZeroMode.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbZeroMode.Location = New System.Drawing.Point(201, 12)
        Me.cbZeroMode.Name = "cbZeroMode"
        Me.cbZeroMode.Size = New System.Drawing.Size(321, 31)
        Me.cbZeroMode.TabIndex = 1
        '
        'lblTpSetUnits
        '
        Me.lblTpSetUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblTpSetUnits.Location = New System.Drawing.Point(486, 287)
        Me.lblTpSetUnits.Name = "lblTpSetUnits"
        Me.lblTpSetUnits.Size = New System.Drawing.Size(45, 29)
        Me.lblTpSetUnits.TabIndex = 36
        Me.lblTpSetUnits.Text = "(C)"
        '
        'tbSetTemp
        '
        Me.tbSetTemp.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbSetTemp.Location = New System.Drawing.Point(372, 287)
        Me.tbSetTemp.Name = "tbSetTemp"
        Me.tbSetTemp.Size = New System.Drawing.Size(100, 30)
        Me.tbSetTemp.TabIndex = 35
        Me.tbSetTemp.Text = "27"
        '
        'lblLightIntensityUnits
        '
        Me.lblLightIntensityUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblLightIntensityUnits.Location = New System.Drawing.Point(636, 152)
        Me.lblLightIntensityUnits.Name = "lblLightIntensityUnits"
        Me.lblLightIntensityUnits.Size = New System.Drawing.Size(167, 29)
        Me.lblLightIntensityUnits.TabIndex = 19
        Me.lblLightIntensityUnits.Text = "(umol m-2 s-1)"
        '
        'tbLightIntensityOption
        '
        Me.tbLightIntensityOption.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbLightIntensityOption.Location = New System.Drawing.Point(530, 149)
        Me.tbLightIntensityOption.Name = "tbLightIntensityOption"
        Me.tbLightIntensityOption.Size = New System.Drawing.Size(100, 30)
        Me.tbLightIntensityOption.TabIndex = 18
        Me.tbLightIntensityOption.Text = "1650"
        '
        'lblCO2rUnits
        '
        Me.lblCO2rUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblCO2rUnits.Location = New System.Drawing.Point(636, 47)
        Me.lblCO2rUnits.Name = "lblCO2rUnits"
        Me.lblCO2rUnits.Size = New System.Drawing.Size(142, 29)
        Me.lblCO2rUnits.TabIndex = 5
        Me.lblCO2rUnits.Text = "(umol mol-1)"
        '
        'tbCO2rOption
        '
        Me.tbCO2rOption.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCO2rOption.Location = New System.Drawing.Point(530, 47)
        Me.tbCO2rOption.Name = "tbCO2rOption"
        Me.tbCO2rOption.Size = New System.Drawing.Size(100, 31)
        Me.tbCO2rOption.TabIndex = 4
        Me.tbCO2rOption.Text = "383"
        '
        'lblH2OrUnits
        '
        Me.lblH2OrUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblH2OrUnits.Location = New System.Drawing.Point(636, 82)
        Me.lblH2OrUnits.Name = "lblH2OrUnits"
        Me.lblH2OrUnits.Size = New System.Drawing.Size(136, 29)
        Me.lblH2OrUnits.TabIndex = 9
        Me.lblH2OrUnits.Text = "(mb)"
        '
        'tbH2OrOption
        '
        Me.tbH2OrOption.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbH2OrOption.Location = New System.Drawing.Point(530, 82)
        Me.tbH2OrOption.Name = "tbH2OrOption"
        Me.tbH2OrOption.Size = New System.Drawing.Size(100, 31)
        Me.tbH2OrOption.TabIndex = 8
        Me.tbH2OrOption.Text = "75"
        '
        'cbCO2rMode
        '
        Me.cbCO2rMode.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbCO2rMode.Location = New System.Drawing.Point(201, 47)
        Me.cbCO2rMode.Name = "cbCO2rMode"
        Me.cbCO2rMode.Size = New System.Drawing.Size(321, 31)
        Me.cbCO2rMode.TabIndex = 3
        '
        'cbH2OrMode
        '
        Me.cbH2OrMode.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbH2OrMode.Location = New System.Drawing.Point(201, 82)
        Me.cbH2OrMode.Name = "cbH2OrMode"
        Me.cbH2OrMode.Size = New System.Drawing.Size(321, 31)
        Me.cbH2OrMode.TabIndex = 7
        '
        'lblColorPC
        '
        Me.lblColorPC.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblColorPC.Location = New System.Drawing.Point(0, 181)
        Me.lblColorPC.Name = "lblColorPC"
        Me.lblColorPC.Size = New System.Drawing.Size(190, 29)
        Me.lblColorPC.TabIndex = 20
        Me.lblColorPC.Text = "RGBW Control"
        '
        'tbRedPc
        '
        Me.tbRedPc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbRedPc.Location = New System.Drawing.Point(263, 181)
        Me.tbRedPc.Name = "tbRedPc"
        Me.tbRedPc.Size = New System.Drawing.Size(38, 30)
        Me.tbRedPc.TabIndex = 22
        Me.tbRedPc.Text = "100"
        '
        'lblGPc
        '
        Me.lblGPc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblGPc.Location = New System.Drawing.Point(316, 181)
        Me.lblGPc.Name = "lblGPc"
        Me.lblGPc.Size = New System.Drawing.Size(70, 29)
        Me.lblGPc.TabIndex = 23
        Me.lblGPc.Text = "Green"
        Me.lblGPc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbGreenPc
        '
        Me.tbGreenPc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbGreenPc.Location = New System.Drawing.Point(401, 181)
        Me.tbGreenPc.Name = "tbGreenPc"
        Me.tbGreenPc.Size = New System.Drawing.Size(38, 30)
        Me.tbGreenPc.TabIndex = 24
        Me.tbGreenPc.Text = "100"
        '
        'lblBPc
        '
        Me.lblBPc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblBPc.Location = New System.Drawing.Point(454, 181)
        Me.lblBPc.Name = "lblBPc"
        Me.lblBPc.Size = New System.Drawing.Size(61, 29)
        Me.lblBPc.TabIndex = 25
        Me.lblBPc.Text = "Blue"
        Me.lblBPc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbBluePc
        '
        Me.tbBluePc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbBluePc.Location = New System.Drawing.Point(530, 181)
        Me.tbBluePc.Name = "tbBluePc"
        Me.tbBluePc.Size = New System.Drawing.Size(38, 30)
        Me.tbBluePc.TabIndex = 26
        Me.tbBluePc.Text = "100"
        '
        'lblSetTp
        '
        Me.lblSetTp.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblSetTp.Location = New System.Drawing.Point(0, 285)
        Me.lblSetTp.Name = "lblSetTp"
        Me.lblSetTp.Size = New System.Drawing.Size(190, 29)
        Me.lblSetTp.TabIndex = 34
        Me.lblSetTp.Text = "Set Temperature"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label4.Location = New System.Drawing.Point(719, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 24)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "(%)"
        '
        'lblRPc
        '
        Me.lblRPc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblRPc.Location = New System.Drawing.Point(201, 181)
        Me.lblRPc.Name = "lblRPc"
        Me.lblRPc.Size = New System.Drawing.Size(60, 29)
        Me.lblRPc.TabIndex = 21
        Me.lblRPc.Text = "Red"
        '
        'tbWhitePc
        '
        Me.tbWhitePc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbWhitePc.Location = New System.Drawing.Point(666, 181)
        Me.tbWhitePc.Name = "tbWhitePc"
        Me.tbWhitePc.Size = New System.Drawing.Size(38, 30)
        Me.tbWhitePc.TabIndex = 28
        Me.tbWhitePc.Text = "100"
        '
        'lblWPc
        '
        Me.lblWPc.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblWPc.Location = New System.Drawing.Point(583, 181)
        Me.lblWPc.Name = "lblWPc"
        Me.lblWPc.Size = New System.Drawing.Size(68, 29)
        Me.lblWPc.TabIndex = 27
        Me.lblWPc.Text = "White"
        Me.lblWPc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStomataUnits
        '
        Me.lblStomataUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblStomataUnits.Location = New System.Drawing.Point(486, 387)
        Me.lblStomataUnits.Name = "lblStomataUnits"
        Me.lblStomataUnits.Size = New System.Drawing.Size(73, 29)
        Me.lblStomataUnits.TabIndex = 45
        Me.lblStomataUnits.Text = "(%)"
        '
        'lblBLUnits
        '
        Me.lblBLUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblBLUnits.Location = New System.Drawing.Point(486, 353)
        Me.lblBLUnits.Name = "lblBLUnits"
        Me.lblBLUnits.Size = New System.Drawing.Size(141, 29)
        Me.lblBLUnits.TabIndex = 42
        Me.lblBLUnits.Text = "(m2 s mol-1)"
        '
        'lblLeafAreaUnits
        '
        Me.lblLeafAreaUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblLeafAreaUnits.Location = New System.Drawing.Point(486, 320)
        Me.lblLeafAreaUnits.Name = "lblLeafAreaUnits"
        Me.lblLeafAreaUnits.Size = New System.Drawing.Size(87, 29)
        Me.lblLeafAreaUnits.TabIndex = 39
        Me.lblLeafAreaUnits.Text = "(cm2)"
        '
        'lblAFlowUnits
        '
        Me.lblAFlowUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblAFlowUnits.Location = New System.Drawing.Point(636, 115)
        Me.lblAFlowUnits.Name = "lblAFlowUnits"
        Me.lblAFlowUnits.Size = New System.Drawing.Size(142, 29)
        Me.lblAFlowUnits.TabIndex = 15
        Me.lblAFlowUnits.Text = "(cc min-1)"
        '
        'tcSettings
        '
        Me.tcSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcSettings.Controls.Add(Me.tpAOnly)
        Me.tcSettings.Controls.Add(Me.tpPlc)
        Me.tcSettings.Controls.Add(Me.tpCfm)
        Me.tcSettings.Controls.Add(Me.tpProbes)
        Me.tcSettings.Controls.Add(Me.tpClosed)
        Me.tcSettings.Controls.Add(Me.tpGraphView)
        Me.tcSettings.Location = New System.Drawing.Point(0, 76)
        Me.tcSettings.Name = "tcSettings"
        Me.tcSettings.SelectedIndex = 0
        Me.tcSettings.Size = New System.Drawing.Size(829, 606)
        Me.tcSettings.TabIndex = 4
        '
        'tpAOnly
        '
        Me.tpAOnly.Controls.Add(Me.cbCO2rModeAO)
        Me.tpAOnly.Controls.Add(Me.lblAFowUnitsAO)
        Me.tpAOnly.Controls.Add(Me.Label7)
        Me.tpAOnly.Controls.Add(Me.tbAnFlowAO)
        Me.tpAOnly.Controls.Add(Me.tbH2OrOptionAO)
        Me.tpAOnly.Controls.Add(Me.Label8)
        Me.tpAOnly.Controls.Add(Me.cbH2OrModeAO)
        Me.tpAOnly.Controls.Add(Me.lblCO2rUnitsAO)
        Me.tpAOnly.Controls.Add(Me.lblH2OrUnitsAO)
        Me.tpAOnly.Controls.Add(Me.tbCO2rOptionAO)
        Me.tpAOnly.Controls.Add(Me.Label11)
        Me.tpAOnly.Controls.Add(Me.Label3)
        Me.tpAOnly.Controls.Add(Me.cbZeroModeAO)
        Me.tpAOnly.Location = New System.Drawing.Point(4, 22)
        Me.tpAOnly.Name = "tpAOnly"
        Me.tpAOnly.Size = New System.Drawing.Size(821, 580)
        Me.tpAOnly.TabIndex = 0
        Me.tpAOnly.Text = "Analyzer"
        Me.tpAOnly.UseVisualStyleBackColor = True
        '
        'cbCO2rModeAO
        '
        Me.cbCO2rModeAO.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbCO2rModeAO.Location = New System.Drawing.Point(204, 183)
        Me.cbCO2rModeAO.Name = "cbCO2rModeAO"
        Me.cbCO2rModeAO.Size = New System.Drawing.Size(321, 31)
        Me.cbCO2rModeAO.TabIndex = 10
        Me.cbCO2rModeAO.Visible = False
        '
        'lblAFowUnitsAO
        '
        Me.lblAFowUnitsAO.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblAFowUnitsAO.Location = New System.Drawing.Point(309, 57)
        Me.lblAFowUnitsAO.Name = "lblAFowUnitsAO"
        Me.lblAFowUnitsAO.Size = New System.Drawing.Size(142, 29)
        Me.lblAFowUnitsAO.TabIndex = 4
        Me.lblAFowUnitsAO.Text = "(cc min-1)"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label7.Location = New System.Drawing.Point(3, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 29)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Analyzer Flow"
        '
        'tbAnFlowAO
        '
        Me.tbAnFlowAO.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnFlowAO.Location = New System.Drawing.Point(204, 55)
        Me.tbAnFlowAO.Name = "tbAnFlowAO"
        Me.tbAnFlowAO.Size = New System.Drawing.Size(100, 31)
        Me.tbAnFlowAO.TabIndex = 3
        Me.tbAnFlowAO.Text = "50"
        '
        'tbH2OrOptionAO
        '
        Me.tbH2OrOptionAO.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbH2OrOptionAO.Location = New System.Drawing.Point(533, 146)
        Me.tbH2OrOptionAO.Name = "tbH2OrOptionAO"
        Me.tbH2OrOptionAO.Size = New System.Drawing.Size(100, 31)
        Me.tbH2OrOptionAO.TabIndex = 7
        Me.tbH2OrOptionAO.Text = "75"
        Me.tbH2OrOptionAO.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label8.Location = New System.Drawing.Point(5, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(190, 29)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "CO2 Reference"
        Me.Label8.Visible = False
        '
        'cbH2OrModeAO
        '
        Me.cbH2OrModeAO.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbH2OrModeAO.Location = New System.Drawing.Point(204, 146)
        Me.cbH2OrModeAO.Name = "cbH2OrModeAO"
        Me.cbH2OrModeAO.Size = New System.Drawing.Size(321, 31)
        Me.cbH2OrModeAO.TabIndex = 6
        Me.cbH2OrModeAO.Visible = False
        '
        'lblCO2rUnitsAO
        '
        Me.lblCO2rUnitsAO.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblCO2rUnitsAO.Location = New System.Drawing.Point(639, 183)
        Me.lblCO2rUnitsAO.Name = "lblCO2rUnitsAO"
        Me.lblCO2rUnitsAO.Size = New System.Drawing.Size(142, 29)
        Me.lblCO2rUnitsAO.TabIndex = 12
        Me.lblCO2rUnitsAO.Text = "(umol mol-1)"
        Me.lblCO2rUnitsAO.Visible = False
        '
        'lblH2OrUnitsAO
        '
        Me.lblH2OrUnitsAO.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblH2OrUnitsAO.Location = New System.Drawing.Point(639, 146)
        Me.lblH2OrUnitsAO.Name = "lblH2OrUnitsAO"
        Me.lblH2OrUnitsAO.Size = New System.Drawing.Size(136, 29)
        Me.lblH2OrUnitsAO.TabIndex = 8
        Me.lblH2OrUnitsAO.Text = "(mb)"
        Me.lblH2OrUnitsAO.Visible = False
        '
        'tbCO2rOptionAO
        '
        Me.tbCO2rOptionAO.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCO2rOptionAO.Location = New System.Drawing.Point(533, 183)
        Me.tbCO2rOptionAO.Name = "tbCO2rOptionAO"
        Me.tbCO2rOptionAO.Size = New System.Drawing.Size(100, 31)
        Me.tbCO2rOptionAO.TabIndex = 11
        Me.tbCO2rOptionAO.Text = "383"
        Me.tbCO2rOptionAO.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label11.Location = New System.Drawing.Point(3, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(190, 29)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "H2O Reference"
        Me.Label11.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label3.Location = New System.Drawing.Point(3, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 29)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Zero,Diff Bal Mode"
        '
        'cbZeroModeAO
        '
        Me.cbZeroModeAO.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbZeroModeAO.Location = New System.Drawing.Point(204, 18)
        Me.cbZeroModeAO.Name = "cbZeroModeAO"
        Me.cbZeroModeAO.Size = New System.Drawing.Size(321, 31)
        Me.cbZeroModeAO.TabIndex = 1
        '
        'tpPlc
        '
        Me.tpPlc.Controls.Add(Me.lblCuvFlowUnits)
        Me.tpPlc.Controls.Add(Me.Label17)
        Me.tpPlc.Controls.Add(Me.tbCuvFlow)
        Me.tpPlc.Controls.Add(Me.cbTpControlType)
        Me.tpPlc.Controls.Add(Me.lblTpControl)
        Me.tpPlc.Controls.Add(Me.cbCO2rMode)
        Me.tpPlc.Controls.Add(Me.lblSetTp)
        Me.tpPlc.Controls.Add(Me.lblAFlowUnits)
        Me.tpPlc.Controls.Add(Me.lblStomataUnits)
        Me.tpPlc.Controls.Add(Me.Label4)
        Me.tpPlc.Controls.Add(Me.lblBLUnits)
        Me.tpPlc.Controls.Add(Me.lblFlow)
        Me.tpPlc.Controls.Add(Me.lblLeafAreaUnits)
        Me.tpPlc.Controls.Add(Me.lblBR)
        Me.tpPlc.Controls.Add(Me.lblZeroMode)
        Me.tpPlc.Controls.Add(Me.lblLeafArea)
        Me.tpPlc.Controls.Add(Me.lblRPc)
        Me.tpPlc.Controls.Add(Me.tbLeafArea)
        Me.tpPlc.Controls.Add(Me.tbAnFlow)
        Me.tpPlc.Controls.Add(Me.tbBoundResistance)
        Me.tpPlc.Controls.Add(Me.lblPCStomata)
        Me.tpPlc.Controls.Add(Me.tbWhitePc)
        Me.tpPlc.Controls.Add(Me.tbStomata)
        Me.tpPlc.Controls.Add(Me.tbH2OrOption)
        Me.tpPlc.Controls.Add(Me.lblWPc)
        Me.tpPlc.Controls.Add(Me.cbZeroMode)
        Me.tpPlc.Controls.Add(Me.lblCO2r)
        Me.tpPlc.Controls.Add(Me.tbBluePc)
        Me.tpPlc.Controls.Add(Me.cbH2OrMode)
        Me.tpPlc.Controls.Add(Me.lblBPc)
        Me.tpPlc.Controls.Add(Me.lblCO2rUnits)
        Me.tpPlc.Controls.Add(Me.lblH2OrUnits)
        Me.tpPlc.Controls.Add(Me.tbGreenPc)
        Me.tpPlc.Controls.Add(Me.tbCO2rOption)
        Me.tpPlc.Controls.Add(Me.lblGPc)
        Me.tpPlc.Controls.Add(Me.tbSetTemp)
        Me.tpPlc.Controls.Add(Me.lblLightSource)
        Me.tpPlc.Controls.Add(Me.lblTpSetUnits)
        Me.tpPlc.Controls.Add(Me.lblH2Or)
        Me.tpPlc.Controls.Add(Me.tbRedPc)
        Me.tpPlc.Controls.Add(Me.cbLightSource)
        Me.tpPlc.Controls.Add(Me.lblColorPC)
        Me.tpPlc.Controls.Add(Me.lblLightIntensityUnits)
        Me.tpPlc.Controls.Add(Me.lblTpSensor)
        Me.tpPlc.Controls.Add(Me.tbLightIntensityOption)
        Me.tpPlc.Controls.Add(Me.cbTpSensor)
        Me.tpPlc.Location = New System.Drawing.Point(4, 22)
        Me.tpPlc.Name = "tpPlc"
        Me.tpPlc.Size = New System.Drawing.Size(821, 580)
        Me.tpPlc.TabIndex = 1
        Me.tpPlc.Text = "PLC"
        Me.tpPlc.UseVisualStyleBackColor = True
        '
        'lblCuvFlowUnits
        '
        Me.lblCuvFlowUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblCuvFlowUnits.Location = New System.Drawing.Point(265, 117)
        Me.lblCuvFlowUnits.Name = "lblCuvFlowUnits"
        Me.lblCuvFlowUnits.Size = New System.Drawing.Size(120, 29)
        Me.lblCuvFlowUnits.TabIndex = 12
        Me.lblCuvFlowUnits.Text = "(cc min-1)"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label17.Location = New System.Drawing.Point(3, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(162, 29)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Cuvette Flow"
        '
        'tbCuvFlow
        '
        Me.tbCuvFlow.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCuvFlow.Location = New System.Drawing.Point(201, 116)
        Me.tbCuvFlow.Name = "tbCuvFlow"
        Me.tbCuvFlow.Size = New System.Drawing.Size(57, 31)
        Me.tbCuvFlow.TabIndex = 11
        Me.tbCuvFlow.Text = "50"
        '
        'cbTpControlType
        '
        Me.cbTpControlType.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.cbTpControlType.Location = New System.Drawing.Point(372, 253)
        Me.cbTpControlType.Name = "cbTpControlType"
        Me.cbTpControlType.Size = New System.Drawing.Size(332, 31)
        Me.cbTpControlType.TabIndex = 33
        '
        'lblTpControl
        '
        Me.lblTpControl.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblTpControl.Location = New System.Drawing.Point(0, 253)
        Me.lblTpControl.Name = "lblTpControl"
        Me.lblTpControl.Size = New System.Drawing.Size(349, 29)
        Me.lblTpControl.TabIndex = 32
        Me.lblTpControl.Text = "Temperature Control Type"
        '
        'tpCfm
        '
        Me.tpCfm.Controls.Add(Me.Label46)
        Me.tpCfm.Controls.Add(Me.tbStep1Intensity)
        Me.tpCfm.Controls.Add(Me.Label45)
        Me.tpCfm.Controls.Add(Me.Label43)
        Me.tpCfm.Controls.Add(Me.tbStep5Intensity)
        Me.tpCfm.Controls.Add(Me.Label44)
        Me.tpCfm.Controls.Add(Me.Label41)
        Me.tpCfm.Controls.Add(Me.tbStep4Intensity)
        Me.tpCfm.Controls.Add(Me.Label42)
        Me.tpCfm.Controls.Add(Me.Label39)
        Me.tpCfm.Controls.Add(Me.tbStep3Intensity)
        Me.tpCfm.Controls.Add(Me.Label40)
        Me.tpCfm.Controls.Add(Me.Label25)
        Me.tpCfm.Controls.Add(Me.tbStep2Intensity)
        Me.tpCfm.Controls.Add(Me.Label38)
        Me.tpCfm.Controls.Add(Me.Label23)
        Me.tpCfm.Controls.Add(Me.tbMultiDuration)
        Me.tpCfm.Controls.Add(Me.Label24)
        Me.tpCfm.Controls.Add(Me.cbInitialCfm)
        Me.tpCfm.Controls.Add(Me.Label33)
        Me.tpCfm.Controls.Add(Me.tbModLightLevel)
        Me.tpCfm.Controls.Add(Me.Label34)
        Me.tpCfm.Controls.Add(Me.Label35)
        Me.tpCfm.Controls.Add(Me.tbModLightGain)
        Me.tpCfm.Controls.Add(Me.Label36)
        Me.tpCfm.Controls.Add(Me.Label37)
        Me.tpCfm.Controls.Add(Me.Label32)
        Me.tpCfm.Controls.Add(Me.tbSatPulseIntensity)
        Me.tpCfm.Controls.Add(Me.Label31)
        Me.tpCfm.Controls.Add(Me.Label30)
        Me.tpCfm.Controls.Add(Me.tbSatPulseDuration)
        Me.tpCfm.Controls.Add(Me.Label29)
        Me.tpCfm.Controls.Add(Me.Label28)
        Me.tpCfm.Controls.Add(Me.tbTerminalDarkPeriod)
        Me.tpCfm.Controls.Add(Me.Label27)
        Me.tpCfm.Controls.Add(Me.cbTerminalCfm)
        Me.tpCfm.Controls.Add(Me.Label26)
        Me.tpCfm.Controls.Add(Me.cbRepeatedCfm)
        Me.tpCfm.Controls.Add(Me.Label22)
        Me.tpCfm.Controls.Add(Me.Label21)
        Me.tpCfm.Controls.Add(Me.tbDarkPeriod)
        Me.tpCfm.Controls.Add(Me.Label20)
        Me.tpCfm.Controls.Add(Me.Label19)
        Me.tpCfm.Controls.Add(Me.chkbxPhotosynth)
        Me.tpCfm.Controls.Add(Me.chkbxCfmRaw)
        Me.tpCfm.Controls.Add(Me.chkbxCfmCalc)
        Me.tpCfm.Controls.Add(Me.Label5)
        Me.tpCfm.Location = New System.Drawing.Point(4, 22)
        Me.tpCfm.Name = "tpCfm"
        Me.tpCfm.Size = New System.Drawing.Size(821, 580)
        Me.tpCfm.TabIndex = 5
        Me.tpCfm.Text = "CFM"
        Me.tpCfm.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(661, 379)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(160, 23)
        Me.Label46.TabIndex = 34
        Me.Label46.Text = "(umol m-2 s-1)"
        '
        'tbStep1Intensity
        '
        Me.tbStep1Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep1Intensity.Location = New System.Drawing.Point(586, 377)
        Me.tbStep1Intensity.Name = "tbStep1Intensity"
        Me.tbStep1Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep1Intensity.TabIndex = 33
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(516, 379)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(72, 23)
        Me.Label45.TabIndex = 32
        Me.Label45.Text = "Step 1"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(661, 507)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(160, 23)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "(umol m-2 s-1)"
        '
        'tbStep5Intensity
        '
        Me.tbStep5Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep5Intensity.Location = New System.Drawing.Point(586, 505)
        Me.tbStep5Intensity.Name = "tbStep5Intensity"
        Me.tbStep5Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep5Intensity.TabIndex = 45
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(516, 507)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(72, 23)
        Me.Label44.TabIndex = 44
        Me.Label44.Text = "Step 5"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(661, 475)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(160, 23)
        Me.Label41.TabIndex = 43
        Me.Label41.Text = "(umol m-2 s-1)"
        '
        'tbStep4Intensity
        '
        Me.tbStep4Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep4Intensity.Location = New System.Drawing.Point(586, 473)
        Me.tbStep4Intensity.Name = "tbStep4Intensity"
        Me.tbStep4Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep4Intensity.TabIndex = 42
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(516, 475)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 23)
        Me.Label42.TabIndex = 41
        Me.Label42.Text = "Step 4"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(661, 443)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 23)
        Me.Label39.TabIndex = 40
        Me.Label39.Text = "(umol m-2 s-1)"
        '
        'tbStep3Intensity
        '
        Me.tbStep3Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep3Intensity.Location = New System.Drawing.Point(586, 441)
        Me.tbStep3Intensity.Name = "tbStep3Intensity"
        Me.tbStep3Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep3Intensity.TabIndex = 39
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(516, 443)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 23)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Step 3"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(661, 411)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 23)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "(umol m-2 s-1)"
        '
        'tbStep2Intensity
        '
        Me.tbStep2Intensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStep2Intensity.Location = New System.Drawing.Point(586, 409)
        Me.tbStep2Intensity.Name = "tbStep2Intensity"
        Me.tbStep2Intensity.Size = New System.Drawing.Size(72, 27)
        Me.tbStep2Intensity.TabIndex = 36
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(516, 411)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 23)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "Step 2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(305, 379)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 23)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "(s)"
        '
        'tbMultiDuration
        '
        Me.tbMultiDuration.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMultiDuration.Location = New System.Drawing.Point(227, 377)
        Me.tbMultiDuration.Name = "tbMultiDuration"
        Me.tbMultiDuration.Size = New System.Drawing.Size(72, 27)
        Me.tbMultiDuration.TabIndex = 30
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(11, 379)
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
        Me.cbInitialCfm.Location = New System.Drawing.Point(450, 68)
        Me.cbInitialCfm.Name = "cbInitialCfm"
        Me.cbInitialCfm.Size = New System.Drawing.Size(224, 31)
        Me.cbInitialCfm.TabIndex = 5
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(680, 229)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 23)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "(min)"
        '
        'tbModLightLevel
        '
        Me.tbModLightLevel.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModLightLevel.Location = New System.Drawing.Point(634, 272)
        Me.tbModLightLevel.Name = "tbModLightLevel"
        Me.tbModLightLevel.Size = New System.Drawing.Size(100, 31)
        Me.tbModLightLevel.TabIndex = 21
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(498, 276)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(133, 23)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "Level 1 to 4:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(433, 276)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 23)
        Me.Label35.TabIndex = 19
        Me.Label35.Text = "(%)"
        '
        'tbModLightGain
        '
        Me.tbModLightGain.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbModLightGain.Location = New System.Drawing.Point(327, 272)
        Me.tbModLightGain.Name = "tbModLightGain"
        Me.tbModLightGain.Size = New System.Drawing.Size(100, 31)
        Me.tbModLightGain.TabIndex = 18
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(262, 276)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 23)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "Gain:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(9, 276)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(180, 23)
        Me.Label37.TabIndex = 16
        Me.Label37.Text = "Modulating Light:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(661, 342)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 23)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "(umol m-2 s-1)"
        '
        'tbSatPulseIntensity
        '
        Me.tbSatPulseIntensity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSatPulseIntensity.Location = New System.Drawing.Point(586, 340)
        Me.tbSatPulseIntensity.Name = "tbSatPulseIntensity"
        Me.tbSatPulseIntensity.Size = New System.Drawing.Size(72, 27)
        Me.tbSatPulseIntensity.TabIndex = 27
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(368, 342)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(218, 23)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Single Pulse Intensity"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(305, 342)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 23)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "(s)"
        '
        'tbSatPulseDuration
        '
        Me.tbSatPulseDuration.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSatPulseDuration.Location = New System.Drawing.Point(227, 340)
        Me.tbSatPulseDuration.Name = "tbSatPulseDuration"
        Me.tbSatPulseDuration.Size = New System.Drawing.Size(72, 27)
        Me.tbSatPulseDuration.TabIndex = 24
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(11, 342)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(217, 23)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Single Pulse Duration"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(9, 315)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(173, 23)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "Saturating Light:"
        '
        'tbTerminalDarkPeriod
        '
        Me.tbTerminalDarkPeriod.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTerminalDarkPeriod.Location = New System.Drawing.Point(574, 229)
        Me.tbTerminalDarkPeriod.Name = "tbTerminalDarkPeriod"
        Me.tbTerminalDarkPeriod.Size = New System.Drawing.Size(100, 31)
        Me.tbTerminalDarkPeriod.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(236, 226)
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
        Me.cbTerminalCfm.Location = New System.Drawing.Point(450, 187)
        Me.cbTerminalCfm.Name = "cbTerminalCfm"
        Me.cbTerminalCfm.Size = New System.Drawing.Size(224, 31)
        Me.cbTerminalCfm.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(9, 184)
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
        Me.cbRepeatedCfm.Location = New System.Drawing.Point(450, 141)
        Me.cbRepeatedCfm.Name = "cbRepeatedCfm"
        Me.cbRepeatedCfm.Size = New System.Drawing.Size(224, 31)
        Me.cbRepeatedCfm.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 140)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(374, 23)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Repeated Fluorescence measurement:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(680, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 23)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "(min)"
        '
        'tbDarkPeriod
        '
        Me.tbDarkPeriod.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDarkPeriod.Location = New System.Drawing.Point(574, 105)
        Me.tbDarkPeriod.Name = "tbDarkPeriod"
        Me.tbDarkPeriod.Size = New System.Drawing.Size(100, 31)
        Me.tbDarkPeriod.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(285, 104)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(256, 23)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Initial Dark Adapt Period:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 69)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(342, 23)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Initial Fluorescence measurement:"
        '
        'chkbxPhotosynth
        '
        Me.chkbxPhotosynth.AutoSize = True
        Me.chkbxPhotosynth.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbxPhotosynth.Location = New System.Drawing.Point(586, 28)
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
        Me.chkbxCfmRaw.Location = New System.Drawing.Point(382, 28)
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
        Me.chkbxCfmCalc.Location = New System.Drawing.Point(178, 28)
        Me.chkbxCfmCalc.Name = "chkbxCfmCalc"
        Me.chkbxCfmCalc.Size = New System.Drawing.Size(200, 27)
        Me.chkbxCfmCalc.TabIndex = 1
        Me.chkbxCfmCalc.Text = "Calc Fluorescence"
        Me.chkbxCfmCalc.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Record to File:"
        '
        'tpProbes
        '
        Me.tpProbes.Controls.Add(Me.Label1)
        Me.tpProbes.Location = New System.Drawing.Point(4, 22)
        Me.tpProbes.Name = "tpProbes"
        Me.tpProbes.Size = New System.Drawing.Size(821, 580)
        Me.tpProbes.TabIndex = 2
        Me.tpProbes.Text = "Probes"
        Me.tpProbes.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(63, 161)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(697, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "No user settable inputs."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tpClosed
        '
        Me.tpClosed.Controls.Add(Me.lblSurTempUnits)
        Me.tpClosed.Controls.Add(Me.tbSurfaceTemperature)
        Me.tpClosed.Controls.Add(Me.lblSurfaceTemp)
        Me.tpClosed.Controls.Add(Me.lblSoilorE)
        Me.tpClosed.Controls.Add(Me.lblFCO2orAR)
        Me.tpClosed.Controls.Add(Me.Label18)
        Me.tpClosed.Controls.Add(Me.tbDeltaTime)
        Me.tpClosed.Controls.Add(Me.lblDeltaTime)
        Me.tpClosed.Controls.Add(Me.Label16)
        Me.tpClosed.Controls.Add(Me.tbDeltaCO2)
        Me.tpClosed.Controls.Add(Me.lblDeltaCO2)
        Me.tpClosed.Controls.Add(Me.Label14)
        Me.tpClosed.Controls.Add(Me.tbCollarArea)
        Me.tpClosed.Controls.Add(Me.Label15)
        Me.tpClosed.Controls.Add(Me.Label12)
        Me.tpClosed.Controls.Add(Me.tbCollarVolume)
        Me.tpClosed.Controls.Add(Me.Label13)
        Me.tpClosed.Controls.Add(Me.Label9)
        Me.tpClosed.Controls.Add(Me.tbChamberArea)
        Me.tpClosed.Controls.Add(Me.Label10)
        Me.tpClosed.Controls.Add(Me.Label6)
        Me.tpClosed.Controls.Add(Me.tbChamberVolume)
        Me.tpClosed.Controls.Add(Me.Label2)
        Me.tpClosed.Controls.Add(Me.Panel2)
        Me.tpClosed.Controls.Add(Me.Panel1)
        Me.tpClosed.Location = New System.Drawing.Point(4, 22)
        Me.tpClosed.Name = "tpClosed"
        Me.tpClosed.Size = New System.Drawing.Size(821, 580)
        Me.tpClosed.TabIndex = 3
        Me.tpClosed.Text = "Closed"
        Me.tpClosed.UseVisualStyleBackColor = True
        '
        'lblSurTempUnits
        '
        Me.lblSurTempUnits.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblSurTempUnits.Location = New System.Drawing.Point(374, 216)
        Me.lblSurTempUnits.Name = "lblSurTempUnits"
        Me.lblSurTempUnits.Size = New System.Drawing.Size(142, 29)
        Me.lblSurTempUnits.TabIndex = 0
        Me.lblSurTempUnits.Text = "(C)"
        '
        'tbSurfaceTemperature
        '
        Me.tbSurfaceTemperature.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbSurfaceTemperature.Location = New System.Drawing.Point(268, 216)
        Me.tbSurfaceTemperature.Name = "tbSurfaceTemperature"
        Me.tbSurfaceTemperature.Size = New System.Drawing.Size(100, 30)
        Me.tbSurfaceTemperature.TabIndex = 6
        Me.tbSurfaceTemperature.Text = "383"
        '
        'lblSurfaceTemp
        '
        Me.lblSurfaceTemp.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblSurfaceTemp.Location = New System.Drawing.Point(0, 216)
        Me.lblSurfaceTemp.Name = "lblSurfaceTemp"
        Me.lblSurfaceTemp.Size = New System.Drawing.Size(226, 29)
        Me.lblSurfaceTemp.TabIndex = 7
        Me.lblSurfaceTemp.Text = "Surface Temperature"
        '
        'lblSoilorE
        '
        Me.lblSoilorE.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblSoilorE.Location = New System.Drawing.Point(0, 249)
        Me.lblSoilorE.Name = "lblSoilorE"
        Me.lblSoilorE.Size = New System.Drawing.Size(316, 29)
        Me.lblSoilorE.TabIndex = 8
        Me.lblSoilorE.Text = "Soil Evaporation units"
        '
        'lblFCO2orAR
        '
        Me.lblFCO2orAR.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblFCO2orAR.Location = New System.Drawing.Point(0, 286)
        Me.lblFCO2orAR.Name = "lblFCO2orAR"
        Me.lblFCO2orAR.Size = New System.Drawing.Size(316, 29)
        Me.lblFCO2orAR.TabIndex = 9
        Me.lblFCO2orAR.Text = "Assimilation, Respiration units"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label18.Location = New System.Drawing.Point(374, 174)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 29)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "(s)"
        '
        'tbDeltaTime
        '
        Me.tbDeltaTime.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbDeltaTime.Location = New System.Drawing.Point(268, 174)
        Me.tbDeltaTime.Name = "tbDeltaTime"
        Me.tbDeltaTime.Size = New System.Drawing.Size(100, 30)
        Me.tbDeltaTime.TabIndex = 5
        Me.tbDeltaTime.Text = "383"
        '
        'lblDeltaTime
        '
        Me.lblDeltaTime.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblDeltaTime.Location = New System.Drawing.Point(0, 174)
        Me.lblDeltaTime.Name = "lblDeltaTime"
        Me.lblDeltaTime.Size = New System.Drawing.Size(226, 29)
        Me.lblDeltaTime.TabIndex = 11
        Me.lblDeltaTime.Text = "Time Max"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label16.Location = New System.Drawing.Point(374, 137)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 29)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "(umol mol-1)"
        '
        'tbDeltaCO2
        '
        Me.tbDeltaCO2.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbDeltaCO2.Location = New System.Drawing.Point(268, 137)
        Me.tbDeltaCO2.Name = "tbDeltaCO2"
        Me.tbDeltaCO2.Size = New System.Drawing.Size(100, 30)
        Me.tbDeltaCO2.TabIndex = 4
        Me.tbDeltaCO2.Text = "383"
        '
        'lblDeltaCO2
        '
        Me.lblDeltaCO2.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblDeltaCO2.Location = New System.Drawing.Point(0, 137)
        Me.lblDeltaCO2.Name = "lblDeltaCO2"
        Me.lblDeltaCO2.Size = New System.Drawing.Size(226, 29)
        Me.lblDeltaCO2.TabIndex = 13
        Me.lblDeltaCO2.Text = "CO2 Max"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label14.Location = New System.Drawing.Point(374, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 29)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "(cm2)"
        '
        'tbCollarArea
        '
        Me.tbCollarArea.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbCollarArea.Location = New System.Drawing.Point(268, 102)
        Me.tbCollarArea.Name = "tbCollarArea"
        Me.tbCollarArea.Size = New System.Drawing.Size(100, 30)
        Me.tbCollarArea.TabIndex = 3
        Me.tbCollarArea.Text = "383"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label15.Location = New System.Drawing.Point(0, 102)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(226, 29)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Collar Area"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label12.Location = New System.Drawing.Point(374, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 29)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "(cc)"
        '
        'tbCollarVolume
        '
        Me.tbCollarVolume.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbCollarVolume.Location = New System.Drawing.Point(268, 67)
        Me.tbCollarVolume.Name = "tbCollarVolume"
        Me.tbCollarVolume.Size = New System.Drawing.Size(100, 30)
        Me.tbCollarVolume.TabIndex = 2
        Me.tbCollarVolume.Text = "383"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label13.Location = New System.Drawing.Point(0, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(226, 29)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Collar Volume"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label9.Location = New System.Drawing.Point(374, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 29)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "(cm2)"
        '
        'tbChamberArea
        '
        Me.tbChamberArea.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbChamberArea.Location = New System.Drawing.Point(268, 33)
        Me.tbChamberArea.Name = "tbChamberArea"
        Me.tbChamberArea.Size = New System.Drawing.Size(100, 30)
        Me.tbChamberArea.TabIndex = 1
        Me.tbChamberArea.Text = "383"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label10.Location = New System.Drawing.Point(0, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(226, 29)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Chamber Area"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label6.Location = New System.Drawing.Point(374, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 29)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "(cc)"
        '
        'tbChamberVolume
        '
        Me.tbChamberVolume.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.tbChamberVolume.Location = New System.Drawing.Point(268, 0)
        Me.tbChamberVolume.Name = "tbChamberVolume"
        Me.tbChamberVolume.Size = New System.Drawing.Size(100, 30)
        Me.tbChamberVolume.TabIndex = 0
        Me.tbChamberVolume.Text = "383"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(226, 29)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Chamber Volume"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbSoilUnitone)
        Me.Panel2.Controls.Add(Me.rbSoilUnitzero)
        Me.Panel2.Location = New System.Drawing.Point(322, 248)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(475, 30)
        Me.Panel2.TabIndex = 22
        '
        'rbSoilUnitone
        '
        Me.rbSoilUnitone.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.rbSoilUnitone.Location = New System.Drawing.Point(157, 0)
        Me.rbSoilUnitone.Name = "rbSoilUnitone"
        Me.rbSoilUnitone.Size = New System.Drawing.Size(160, 29)
        Me.rbSoilUnitone.TabIndex = 1
        Me.rbSoilUnitone.Text = "unit one"
        '
        'rbSoilUnitzero
        '
        Me.rbSoilUnitzero.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.rbSoilUnitzero.Location = New System.Drawing.Point(0, 0)
        Me.rbSoilUnitzero.Name = "rbSoilUnitzero"
        Me.rbSoilUnitzero.Size = New System.Drawing.Size(150, 29)
        Me.rbSoilUnitzero.TabIndex = 0
        Me.rbSoilUnitzero.Text = "unit zero"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbFCO2one)
        Me.Panel1.Controls.Add(Me.rbFCO2zero)
        Me.Panel1.Location = New System.Drawing.Point(322, 284)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(475, 32)
        Me.Panel1.TabIndex = 23
        '
        'rbFCO2one
        '
        Me.rbFCO2one.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.rbFCO2one.Location = New System.Drawing.Point(157, 3)
        Me.rbFCO2one.Name = "rbFCO2one"
        Me.rbFCO2one.Size = New System.Drawing.Size(160, 29)
        Me.rbFCO2one.TabIndex = 1
        Me.rbFCO2one.Text = "unit one"
        '
        'rbFCO2zero
        '
        Me.rbFCO2zero.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.rbFCO2zero.Location = New System.Drawing.Point(0, 3)
        Me.rbFCO2zero.Name = "rbFCO2zero"
        Me.rbFCO2zero.Size = New System.Drawing.Size(150, 29)
        Me.rbFCO2zero.TabIndex = 0
        Me.rbFCO2zero.Text = "unit zero"
        '
        'tpGraphView
        '
        Me.tpGraphView.Location = New System.Drawing.Point(4, 22)
        Me.tpGraphView.Name = "tpGraphView"
        Me.tpGraphView.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGraphView.Size = New System.Drawing.Size(821, 580)
        Me.tpGraphView.TabIndex = 4
        Me.tpGraphView.Text = "Graph View"
        Me.tpGraphView.UseVisualStyleBackColor = True
        '
        'SettingsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.tcSettings)
        Me.Controls.Add(Me.cbAccessories)
        Me.Controls.Add(Me.lblAccessories)
        Me.Controls.Add(Me.lblSettings)
        Me.Controls.Add(Me.cbSettings)
        Me.Name = "SettingsControl"
        Me.Size = New System.Drawing.Size(837, 685)
        Me.tcSettings.ResumeLayout(False)
        Me.tpAOnly.ResumeLayout(False)
        Me.tpAOnly.PerformLayout()
        Me.tpPlc.ResumeLayout(False)
        Me.tpPlc.PerformLayout()
        Me.tpCfm.ResumeLayout(False)
        Me.tpCfm.PerformLayout()
        Me.tpProbes.ResumeLayout(False)
        Me.tpClosed.ResumeLayout(False)
        Me.tpClosed.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
