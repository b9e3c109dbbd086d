''' <summary>
''' One settings file: the accessory in use and its values, read from and written to
''' PelreZoCiras3/Ciras3Settings in the file. Values are stored with invariant number formats, so a
''' file reads back the same on any machine.
''' </summary>
Public Class CirasLcsSettings

    ''' <summary>
    ''' Numbered in bands that SettingsControl.FormValidated relies on: 0–499 analyzer and leaf
    ''' heads, 500–599 closed chambers, 600–699 probes.
    ''' </summary>
    Public Enum EAccId
        ''' <summary>
        ''' Members without an explicit value count on from the one before, so eAO2T is 1,
        ''' eBLC3B18x25 is 22, eCPY4STP1 is 501, eSRC1STP1 is 503 and eTRP2 is 604. Files store the
        ''' member name, so renaming a member stops older files from loading. Inserting a member
        ''' inside a band shifts the numbers after it.
        ''' </summary>
        eAO = 0
        eAO2T
        eCFM
        ePLC3C
        ePLC3N
        ePLC318
        ePLC318CFM
        ePLC318x25
        ePLC318x25CFM
        ePLC37x25
        ePLC37x25CFM
        ePLC3B18
        ePLC3B18CFM
        ePLC3B18x25
        ePLC3B18x25CFM
        ePLC3B7x25
        ePLC3B7x25CFM
        ePLC3WP
        eBLC403
        eBLC403x25
        eBLC425Halo3
        eBLC3B18
        eBLC3B18x25
        eCPY4 = 500
        eCPY4STP1
        eSRC1
        eSRC1STP1
        eEXT6K = 600
        eSTP1
        eSTP1x3
        ePAR
        eTRP2
    End Enum

    ''' <summary>
    ''' ApplyDefaults reads this field to choose the accessory-specific defaults, so it must be set
    ''' before ApplyDefaults is called, as ReadSettingsFile does.
    ''' </summary>
    Public AccessoryId As EAccId = EAccId.eAO
    Public Description As String = ""
    Public SettingsFilePath As String = ""
    ''' <summary>
    ''' A successful ReadSettingsFile or WriteSettingsFile clears it, and nothing in this class sets
    ''' it to True. A failed read or write leaves it as it was.
    ''' </summary>
    Public Modified As Boolean

    ''' <summary>
    ''' Filled by SettingsControl when it loads.
    ''' </summary>
    Public mZeroModeOptions As List(Of String)
    ''' <summary>
    ''' ApplyDefaults and ValidateSettings use these exact texts, and files store the chosen text.
    ''' Changing an entry's wording makes older files' modes match no case in ValidateSettings.
    ''' </summary>
    Public mCO2RefModeOptions As New List(Of String)(New String() {"Exact reference air", "Approximate reference air", "Fixed analysis air", "Ambient (remove chemicals)"})
    Public mH2ORefModeOptions As New List(Of String)(New String() {"Fixed % of reference", "Fixed reference mb", "Constant VPD"})
    Public mTpSensorOptions As New List(Of String)(New String() {"Energy Balance", "Thermistor", "IR Thermometry"})

    ''' <summary>
    ''' The mode fields hold the option text itself rather than an index, and TransferAll stores
    ''' that text as it stands.
    ''' </summary>
    Public ZeroMode As String
    Public CO2ReferenceMode As String
    Public CO2FixedRefValue As Double
    Public CO2FixedAValue As Double
    Public H2OReferenceMode As String
    Public H2OFixedFraction As Double
    Public H2OFixedMb As Double
    Public H2OConstantVPD As Double
    Public FlowRateAnalyser As Double
    Public FlowRateCuvette As Double
    Public LeafArea As Double
    Public BoundaryResistance As Double
    Public StomataPc As Double
    Public LightSourceMode As String
    Public LEDValue As Double
    Public UserPARValue As Double
    Public HalogenValue As Double
    Public LEDRedValue As Double
    Public LEDGreenValue As Double
    Public LEDBlueValue As Double
    Public LEDWhiteValue As Double
    Public TpSensorMode As String
    Public TpControlMode As String
    Public SetTpValue As Double
    ''' <summary>
    ''' ValidateSettings treats 0 as allowing an analyzer flow of 0 to 100 and any other value as 50
    ''' to 100. It checks the set temperature only for 5, 7 and 8.
    ''' </summary>
    Public ProbeType As Integer

    Public SaveCalcCfm As Boolean
    Public SaveRawCfm As Boolean
    Public SavePhotosynthesis As Boolean
    Public CfmInitialCalc As Integer
    Public CfmRepeatedCalc As Integer
    ''' <summary>
    ''' An ECfmTerminalCalc value, kept as the combo index it selects.
    ''' </summary>
    Public CfmTerminalCalc As Integer
    Public CfmDarkPeriod As Double
    Public CfmTerminalDarkPeriod As Double
    Public CfmModGain As Double
    Public CfmModLevel As Integer
    Public CfmSatPulseDuration As Double
    Public CfmSatPulseIntensity As Integer
    Public CfmMultiPulseDuration As Double
    ''' <summary>
    ''' Five intensities, indices 0 to 4, stored as CfmMultiPulseIntensity0 to
    ''' CfmMultiPulseIntensity4. ApplyDefaults replaces the array itself, so a reference taken
    ''' earlier keeps the old values.
    ''' </summary>
    Public CfmMultiPulseIntensity(4) As Integer

    Public ChamberVolume As Double
    Public ChamberArea As Double
    Public CollarVolume As Double
    Public CollarArea As Double
    Public MaxDeltaCO2 As Double
    Public MaxDeltaTime As Integer
    Public TemperatureSurface As Double
    ''' <summary>
    ''' Two entries each, indices 0 and 1, saved as FCO2Units0, FCO2Units1, SoilEvapUnits0 and
    ''' SoilEvapUnits1. ApplyDefaults replaces both arrays, and a file's text then overwrites these
    ''' defaults.
    ''' </summary>
    Public FCO2Units(1) As String
    Public FCO2UnitIndex As Integer
    Public SoilEvapUnits(1) As String
    Public SoilEvapIndex As Integer
    Public AsimRspUnitIndex As Integer
    Public TranspirationUnitIndex As Integer

    ''' <summary>
    ''' Five numeric readouts and three graphs; each index is a slot of gUVN_Y1 or gUVN_G1X.
    ''' </summary>
    Public mUserVarNI(4) As Integer
    ''' <summary>
    ''' Three graphs, each saved as seven elements, from Graph0YIndex to Graph2XSpanIndex.
    ''' ApplyDefaults never replaces these objects.
    ''' </summary>
    Public mUserVarGD() As CirasUserVarGraphData = {New CirasUserVarGraphData, New CirasUserVarGraphData, New CirasUserVarGraphData}

    ''' <summary>
    ''' True while ReadSettingsFile runs, so Transfer reads each value instead of writing it.
    ''' </summary>
    Private mReading As Boolean

    ''' <summary>
    ''' AccessoryId still holds eAO here, so a new instance starts with eAO's defaults, such as LED
    ''' light and a chamber volume of 1170.
    ''' </summary>
    Public Sub New()
        ApplyDefaults()
    End Sub

    ''' <summary>
    ''' Sets every value to the defaults of the current AccessoryId, all within the lists and
    ''' ranges the settings editor offers. The graph view choices are kept.
    ''' </summary>
    Public Sub ApplyDefaults()
        ' The shared values come first. The Select and If below then overwrite only what depends
        ' on the accessory.
        ZeroMode = "Automatic"
        CO2ReferenceMode = "Exact reference air"
        CO2FixedRefValue = 400
        CO2FixedAValue = 400
        H2OReferenceMode = "Fixed % of reference"
        H2OFixedFraction = 75
        H2OFixedMb = 10
        H2OConstantVPD = 1
        FlowRateAnalyser = 50
        FlowRateCuvette = 300
        LeafArea = 2.5
        BoundaryResistance = 0.3
        StomataPc = 50
        UserPARValue = 1000
        HalogenValue = 1000
        LEDValue = 1000
        LEDRedValue = 21
        LEDGreenValue = 40
        LEDBlueValue = 39
        LEDWhiteValue = 0
        TpSensorMode = "Energy Balance"
        TpControlMode = "Cuvette temperature"
        SetTpValue = 25
        ProbeType = 0

        Select Case AccessoryId
            ' The seven CFM accessories get the CFM-3 light source and turn SaveCalcCfm on. Every
            ' other accessory except ePLC3WP, chambers and probes included, gets LED.
            Case EAccId.eCFM, EAccId.ePLC318CFM, EAccId.ePLC318x25CFM, EAccId.ePLC37x25CFM, _
                 EAccId.ePLC3B18CFM, EAccId.ePLC3B18x25CFM, EAccId.ePLC3B7x25CFM
                LightSourceMode = "CFM-3"
                SaveCalcCfm = True
            Case EAccId.ePLC3WP
                LightSourceMode = "User"
                ' This replaces the Cuvette temperature set above, which is why the shared values
                ' must be assigned before this Select.
                TpControlMode = "User"
                SaveCalcCfm = False
            Case Else
                LightSourceMode = "LED"
                SaveCalcCfm = False
        End Select
        SaveRawCfm = False
        SavePhotosynthesis = True
        CfmInitialCalc = 2
        CfmRepeatedCalc = 1
        CfmTerminalCalc = Globals.ECfmTerminalCalc.eLast
        CfmDarkPeriod = 5
        CfmTerminalDarkPeriod = 30
        CfmModGain = 50
        CfmModLevel = 4
        CfmSatPulseDuration = 1
        CfmSatPulseIntensity = 9000
        CfmMultiPulseDuration = 0.3
        ' Each call creates a new five-element array, so a file read later fills a fresh array.
        CfmMultiPulseIntensity = New Integer() {9000, 9000, 9000, 0, 0}

        ' Only the two CPY4 accessories get the larger chamber, with volume 2400 and area 170. The
        ' SRC1 chambers and all others get 1170 and 78.
        If AccessoryId = EAccId.eCPY4 OrElse AccessoryId = EAccId.eCPY4STP1 Then
            ChamberVolume = 2400
            ChamberArea = 170
        Else
            ChamberVolume = 1170
            ChamberArea = 78
        End If
        CollarVolume = 0
        CollarArea = 0
        MaxDeltaCO2 = 50
        MaxDeltaTime = 120
        TemperatureSurface = 20
        FCO2Units = New String() {"g m-2 h-1", "umol m-2 s-1"}
        SoilEvapUnits = New String() {"g m-2 h-1", "mmol m-2 s-1"}
        FCO2UnitIndex = 0
        SoilEvapIndex = 0
        AsimRspUnitIndex = 0
        TranspirationUnitIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the file's accessory, then that accessory's defaults, then every value the file
    ''' holds. Returns False when the file can't be read or has no Ciras3Settings element.
    ''' </summary>
    Public Function ReadSettingsFile(ByVal aPath As String) As Boolean
        Try
            Dim doc As New Xml.XmlDocument
            doc.Load(aPath)
            ' The path is absolute from the document root, so a file whose root element is not
            ' PelreZoCiras3 returns False here without changing any value.
            Dim node As Xml.XmlElement = doc.SelectSingleNode("/PelreZoCiras3/Ciras3Settings")
            If node Is Nothing Then Return False
            ' Parse matches the stored member name and also accepts a number. A missing
            ' AccessoryId element or an unknown name throws, so the Catch returns False with
            ' AccessoryId unchanged.
            AccessoryId = [Enum].Parse(GetType(EAccId), node.Item("AccessoryId").InnerText)
            ' Defaults are applied after the accessory is known and before the file's values. An
            ' element the file lacks therefore takes this accessory's default rather than a value
            ' left from an earlier file.
            ApplyDefaults()
            ' Finally clears this flag on every exit, so a later write cannot run in read mode. If
            ' a value fails to parse part-way, the values already read stay applied and Modified
            ' keeps its old value.
            mReading = True
            TransferAll(node)
            Modified = False
            Return True
        Catch ex As Exception
            LogFile.DebugLogWriteLine("Exception reading settings file= " & aPath & ": " & ex.Message, ETrace.eNone)
            Return False
        Finally
            mReading = False
        End Try
    End Function

    ''' <summary>
    ''' Builds a new document holding the accessory name, then each value through TransferAll in
    ''' write mode, and saves it over aPath. Returns False after logging when building or saving
    ''' throws.
    ''' </summary>
    Public Function WriteSettingsFile(ByVal aPath As String) As Boolean
        Try
            Dim doc As New Xml.XmlDocument
            ' AppendChild returns the node it appended, so the chain yields the Ciras3Settings
            ' element under the new root.
            Dim node As Xml.XmlElement = doc.AppendChild(doc.CreateElement("PelreZoCiras3")).AppendChild(doc.CreateElement("Ciras3Settings"))
            node.AppendChild(doc.CreateElement("AccessoryId")).InnerText = AccessoryId.ToString()
            TransferAll(node)
            doc.Save(aPath)
            Modified = False
            Return True
        Catch ex As Exception
            LogFile.DebugLogWriteLine("Exception writing settings file= " & aPath & ": " & ex.Message, ETrace.eNone)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' One message for each stored value outside the ranges the settings editor states
    ''' (SettingsControl.PlcValidated), for the accessories it checks (0–499). Empty when all pass.
    ''' </summary>
    Public Function ValidateSettings() As List(Of String)
        Dim errors As New List(Of String)
        ' Closed chambers and probes, 500 and above, get no checks and always an empty list.
        If AccessoryId >= 500 Then Return errors

        ' A mode text outside these cases, such as Ambient (remove chemicals), checks no CO2
        ' value.
        Select Case CO2ReferenceMode
            Case "Exact reference air", "Approximate reference air"
                CheckRange(errors, CO2FixedRefValue, 0, 2000, "CO2 value must be between 0 and 2000")
            Case "Fixed analysis air"
                CheckRange(errors, CO2FixedAValue, 0, 2000, "CO2 value must be between 0 and 2000")
        End Select
        Select Case H2OReferenceMode
            Case "Fixed % of reference"
                CheckRange(errors, H2OFixedFraction, 0, 100, "H2O percent must be between 0 and 100")
            Case "Fixed reference mb"
                CheckRange(errors, H2OFixedMb, 0, 50, "H2O reference must be between 0 and 50")
            Case "Constant VPD"
                CheckRange(errors, H2OConstantVPD, 0, 50, "VPD must be between 0 and 50")
        End Select
        ' For example, an analyzer flow of 40 passes with ProbeType 0 and fails with any other
        ' probe type.
        If ProbeType = 0 Then
            CheckRange(errors, FlowRateAnalyser, 0, 100, "Analyzer flow must be between 0 and 100")
        Else
            CheckRange(errors, FlowRateAnalyser, 50, 100, "Analyzer flow must be between 50 and 100")
        End If
        ' eAO stops after the CO2, H2O and analyzer flow checks. Everything below applies only to
        ' accessories 1 to 499.
        If AccessoryId = EAccId.eAO Then Return errors

        CheckRange(errors, FlowRateCuvette, 150, 500, "Cuvette flow must be between 150 and 500")
        Select Case LightSourceMode
            Case "LED", "CFM-3"
                CheckRange(errors, LEDValue, 0, 2500, "Intensity must be between 0 and 2500")
                ' The count taken before the four colour checks lets the sum test run only when
                ' every colour is in range. One bad colour then gives one message, not two.
                Dim count As Integer = errors.Count
                CheckRange(errors, LEDRedValue, 0, 100, "Red must be between 0 and 100")
                CheckRange(errors, LEDGreenValue, 0, 100, "Green must be between 0 and 100")
                CheckRange(errors, LEDBlueValue, 0, 100, "Blue must be between 0 and 100")
                CheckRange(errors, LEDWhiteValue, 0, 100, "White must be between 0 and 100")
                ' Rounding to six places absorbs binary error in sums such as 33.3 + 33.3 + 33.4.
                ' The defaults 21 + 40 + 39 + 0 make exactly 100 and pass.
                If errors.Count = count AndAlso Math.Round(LEDRedValue + LEDGreenValue + LEDBlueValue + LEDWhiteValue, 6) <> 100 Then
                    errors.Add("Sum of red, green, blue and white must be exactly 100%")
                End If
            ' Only the intensity of the chosen light source is checked. The other intensity fields
            ' are not checked.
            Case "User"
                CheckRange(errors, UserPARValue, 0, 2500, "Intensity must be between 0 and 2500")
            Case "Halogen"
                CheckRange(errors, HalogenValue, 0, 2500, "Intensity must be between 0 and 2500")
        End Select
        ' Only where the editor offers the set temperature: leaf or cuvette control, or PLC3WP.
        If (ProbeType = 5 OrElse ProbeType = 7 OrElse ProbeType = 8) AndAlso (TpControlMode = "Leaf temperature" OrElse _
            TpControlMode = "Cuvette temperature" OrElse AccessoryId = EAccId.ePLC3WP) Then
            ' For example, with ProbeType 5 and Leaf temperature control, 50 fails here. With
            ' ProbeType 0 the value is not checked at all.
            CheckRange(errors, SetTpValue, 0, 45, "Leaf temperature must be between 0 and 45")
        End If
        CheckRange(errors, LeafArea, 0, 50, "Leaf area must be between 0 and 50")
        CheckRange(errors, BoundaryResistance, 0, 0.999, "Resistance must be between 0 and .999")
        CheckRange(errors, StomataPc, 0, 100, "Stomatal percent must be between 0 and 100")
        Return errors
    End Function

    Private Sub CheckRange(ByVal aErrors As List(Of String), ByVal aValue As Double, ByVal aMin As Double, ByVal aMax As Double, ByVal aMessage As String)
        ' Both bounds are inclusive, so 0 and 0.999 pass for BoundaryResistance while 1 fails.
        If aValue < aMin OrElse aValue > aMax Then aErrors.Add(aMessage)
    End Sub

    ''' <summary>
    ''' Lists every stored value once, so reading and writing always cover the same elements.
    ''' </summary>
    Private Sub TransferAll(ByVal aNode As Xml.XmlElement)
        ' Reading looks each element up by name, so the order here only sets the order in written
        ' files. Renaming a key makes older files fall back to the default for that value.
        Transfer(aNode, "ZeroMode", ZeroMode)
        Transfer(aNode, "CO2ReferenceMode", CO2ReferenceMode)
        Transfer(aNode, "CO2FixedRefValue", CO2FixedRefValue)
        Transfer(aNode, "CO2FixedAValue", CO2FixedAValue)
        Transfer(aNode, "H2OReferenceMode", H2OReferenceMode)
        Transfer(aNode, "H2OFixedFraction", H2OFixedFraction)
        Transfer(aNode, "H2OFixedMb", H2OFixedMb)
        Transfer(aNode, "H2OConstantVPD", H2OConstantVPD)
        Transfer(aNode, "FlowRateAnalyser", FlowRateAnalyser)
        Transfer(aNode, "FlowRateCuvette", FlowRateCuvette)
        Transfer(aNode, "LeafArea", LeafArea)
        Transfer(aNode, "BoundaryResistance", BoundaryResistance)
        Transfer(aNode, "StomataPc", StomataPc)
        Transfer(aNode, "LightSourceMode", LightSourceMode)
        Transfer(aNode, "LEDValue", LEDValue)
        Transfer(aNode, "UserPARValue", UserPARValue)
        Transfer(aNode, "HalogenValue", HalogenValue)
        Transfer(aNode, "LEDRedValue", LEDRedValue)
        Transfer(aNode, "LEDGreenValue", LEDGreenValue)
        Transfer(aNode, "LEDBlueValue", LEDBlueValue)
        Transfer(aNode, "LEDWhiteValue", LEDWhiteValue)
        Transfer(aNode, "TpSensorMode", TpSensorMode)
        Transfer(aNode, "TpControlMode", TpControlMode)
        Transfer(aNode, "SetTpValue", SetTpValue)
        Transfer(aNode, "ProbeType", ProbeType)

        Transfer(aNode, "SaveCalcCfm", SaveCalcCfm)
        Transfer(aNode, "SaveRawCfm", SaveRawCfm)
        Transfer(aNode, "SavePhotosynthesis", SavePhotosynthesis)
        Transfer(aNode, "CfmInitialCalc", CfmInitialCalc)
        Transfer(aNode, "CfmRepeatedCalc", CfmRepeatedCalc)
        Transfer(aNode, "CfmTerminalCalc", CfmTerminalCalc)
        Transfer(aNode, "CfmDarkPeriod", CfmDarkPeriod)
        Transfer(aNode, "CfmTerminalDarkPeriod", CfmTerminalDarkPeriod)
        Transfer(aNode, "CfmModGain", CfmModGain)
        Transfer(aNode, "CfmModLevel", CfmModLevel)
        Transfer(aNode, "CfmSatPulseDuration", CfmSatPulseDuration)
        Transfer(aNode, "CfmSatPulseIntensity", CfmSatPulseIntensity)
        Transfer(aNode, "CfmMultiPulseDuration", CfmMultiPulseDuration)
        ' The fixed bounds match the five-element array that ApplyDefaults creates.
        For i As Integer = 0 To 4
            Transfer(aNode, "CfmMultiPulseIntensity" & i, CfmMultiPulseIntensity(i))
        Next

        Transfer(aNode, "ChamberVolume", ChamberVolume)
        Transfer(aNode, "ChamberArea", ChamberArea)
        Transfer(aNode, "CollarVolume", CollarVolume)
        Transfer(aNode, "CollarArea", CollarArea)
        Transfer(aNode, "MaxDeltaCO2", MaxDeltaCO2)
        Transfer(aNode, "MaxDeltaTime", MaxDeltaTime)
        Transfer(aNode, "TemperatureSurface", TemperatureSurface)
        ' Both unit arrays hold exactly two entries after ApplyDefaults, matching these bounds.
        For i As Integer = 0 To 1
            Transfer(aNode, "FCO2Units" & i, FCO2Units(i))
            Transfer(aNode, "SoilEvapUnits" & i, SoilEvapUnits(i))
        Next
        Transfer(aNode, "FCO2UnitIndex", FCO2UnitIndex)
        Transfer(aNode, "SoilEvapIndex", SoilEvapIndex)
        Transfer(aNode, "AsimRspUnitIndex", AsimRspUnitIndex)
        Transfer(aNode, "TranspirationUnitIndex", TranspirationUnitIndex)

        For i As Integer = 0 To 4
            ' The five readout slots are saved as UserVar0 to UserVar4.
            Transfer(aNode, "UserVar" & i, mUserVarNI(i))
        Next
        For i As Integer = 0 To 2
            Dim name As String = "Graph" & i
            Transfer(aNode, name & "YIndex", mUserVarGD(i).YIndex)
            Transfer(aNode, name & "YMin", mUserVarGD(i).YMin)
            Transfer(aNode, name & "YMax", mUserVarGD(i).YMax)
            Transfer(aNode, name & "XIndex", mUserVarGD(i).XIndex)
            Transfer(aNode, name & "XMin", mUserVarGD(i).XMin)
            Transfer(aNode, name & "XMax", mUserVarGD(i).XMax)
            Transfer(aNode, name & "XSpanIndex", mUserVarGD(i).XSpanIndex)
        Next
    End Sub

    ''' <summary>
    ''' While reading, takes the element's text when the file has it and leaves the value as it is
    ''' otherwise. While writing, adds the element.
    ''' </summary>
    Private Sub Transfer(ByVal aNode As Xml.XmlElement, ByVal aName As String, ByRef aValue As String)
        ' Item returns the first child with that name, so when elements are duplicated the first
        ' wins. An empty element reads as an empty string, which the numeric overloads then fail
        ' to parse, ending the read with False.
        If mReading Then
            If aNode.Item(aName) IsNot Nothing Then aValue = aNode.Item(aName).InnerText
        Else
            ' Each call appends a new element, so writing relies on TransferAll naming each
            ' element once.
            aNode.AppendChild(aNode.OwnerDocument.CreateElement(aName)).InnerText = aValue
        End If
    End Sub

    ''' <summary>
    ''' The value passes through the string overload as invariant text. When writing, that text is
    ''' saved and parsed straight back. When reading, it is replaced by the file's text if present,
    ''' and otherwise parses back to the same value. For example, 2.5 is always written as 2.5,
    ''' never with a comma.
    ''' </summary>
    Private Sub Transfer(ByVal aNode As Xml.XmlElement, ByVal aName As String, ByRef aValue As Double)
        Dim s As String = Xml.XmlConvert.ToString(aValue)
        Transfer(aNode, aName, s)
        aValue = Xml.XmlConvert.ToDouble(s)
    End Sub

    ''' <summary>
    ''' Text with a fraction, such as 1.5, or a number beyond the Int32 range throws, so the read
    ''' fails.
    ''' </summary>
    Private Sub Transfer(ByVal aNode As Xml.XmlElement, ByVal aName As String, ByRef aValue As Integer)
        Dim s As String = Xml.XmlConvert.ToString(aValue)
        Transfer(aNode, aName, s)
        aValue = Xml.XmlConvert.ToInt32(s)
    End Sub

    ''' <summary>
    ''' XmlConvert writes true or false and reads those or 1 and 0. Any other text, such as True
    ''' with a capital, throws.
    ''' </summary>
    Private Sub Transfer(ByVal aNode As Xml.XmlElement, ByVal aName As String, ByRef aValue As Boolean)
        Dim s As String = Xml.XmlConvert.ToString(aValue)
        Transfer(aNode, aName, s)
        aValue = Xml.XmlConvert.ToBoolean(s)
    End Sub

End Class
