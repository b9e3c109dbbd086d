' Fills the settings user control's combo boxes, text boxes, check boxes and tab pages from the
' current settings object, and can first rescan the setup folder for XML files. When asked to use
' files, it builds two sorted lists from that folder: settings files and accessory files. It then
' chooses and reads a settings file and puts its name in the main form title. It then branches on
' the accessory id to fill only the controls for that accessory. Where a stored mode is not
' offered, it falls back to the first option and writes that back into mSettings. Finally it
' rebuilds the visible tabs and replaces the shared graphs control, with mProgramEditting raised
' from start to finish.
Imports System.Xml
Imports System.IO
Partial Public Class SettingsControl
    Inherits UserControl


    ''' <summary>
    ''' With aUseFile False the folder scan, file read and title update are all skipped, and the
    ''' controls are refilled from mSettings as it already stands.
    ''' </summary>
    Public Sub SetupControls(ByVal aUseFile As Boolean)
        Dim bReadResult As Boolean = False
        Dim sDescription As String = ""
        ' Raised on entry and cleared only as the last step, so it stays True while every control
        ' below is being set.
        mProgramEditting = True

        '*****Setup the combobox with the list of settings files from the Settings folder******
        If aUseFile Then
            Dim filename As String
            Dim fd As DescFileInfo
            Dim index As Integer = 0
            mSetInfoList.Clear()
            ' This call is outside any Try, so a missing SetupFolder throws out of the method. The
            ' same Files array is reused for the accessory scan further down.
            Dim Files As String() = Directory.GetFiles(SetupFolder, "*.xml")
            For Each filename In Files
                bReadResult = False
                ' Because this is non-empty, the description test below always passes in this
                ' loop, and a settings entry is kept on the XML check alone.
                sDescription = "unexpected"
                Try
                    ' From a fresh reader, ReadToDescendant can match PelreZoCiras3 as the root or
                    ' any deeper element, and Ciras3Settings must then be nested inside it. A file
                    ' that is not well-formed XML throws, and the empty Catch skips it without a
                    ' message.
                    Using ofile As XmlReader = XmlReader.Create(filename)
                        'Read down the file checking for valid elements
                        If ofile.ReadToDescendant("PelreZoCiras3") Then
                            If ofile.ReadToDescendant("Ciras3Settings") Then
                                bReadResult = True
                            End If
                        End If
                    End Using

                    'Sees if it matches then adds it to the list
                    If bReadResult AndAlso sDescription <> "" Then
                        fd = New DescFileInfo
                        fd.Location = filename
                        ' A settings entry is named from its file name, for example a file
                        ' Leaf.xml in the folder is listed as "Leaf".
                        fd.Description = IO.Path.GetFileNameWithoutExtension(filename)
                        mSetInfoList.Add(fd)
                    End If
                Catch ex As Exception
                End Try

            Next

            ' The order comes from DescFileInfo's own comparison. The combo is filled in this
            ' sorted order, so combo index i matches list index i, and the selection loop below
            ' relies on that.
            mSetInfoList.Sort()
            cbSettings.Items.Clear()

            Dim aFileInfo As DescFileInfo

            For Each aFileInfo In mSetInfoList
                cbSettings.Items.Add(aFileInfo.Description)
            Next


            Dim tf As String
            Dim fdEntry As DescFileInfo
            Dim msgstr As String

            '*****Does some error checking to see if settings is nothing*****
            If mSetInfoList.Count = 0 Then
                'Create a settings file located in setup folder if selects accessory
                'before ever going thru the new settings file method
                mSettings.SettingsFilePath = IO.Path.Combine(Application.StartupPath, "tempsettings.xml")


                ' With no settings files found, a tempsettings.xml path in the startup folder and
                ' the analyser-only accessory are used. Otherwise an existing path is kept as is,
                ' even one not in the list, and only an empty path falls back to the first sorted
                ' file.
                mSettings.AccessoryId = CirasLcsSettings.EAccId.eAO
            Else : If mSettings.SettingsFilePath = "" Then mSettings.SettingsFilePath = CType(mSetInfoList.Item(0), DescFileInfo).Location
            End If

            '*****Reads the settings file and generates appropriate error message
            If Not mSettings.ReadSettingsFile(mSettings.SettingsFilePath) Then
                ' On a failed read the error is logged and shown, and no combo entry is selected.
                ' The title below is still updated from the path that failed.
                msgstr = "Error reading settings file."
                LogFile.DebugLogWriteLine(msgstr, Globals.ETrace.eNone)
                MessageBox.Show(msgstr, "CIRAS-3 ERROR")
            Else
                '******Modifies settings if comparing strings to see if they are equal*****
                For index = 0 To mSetInfoList.Count - 1
                    fdEntry = CType(mSetInfoList.Item(index), DescFileInfo)

                    ' Plain string equality, so a path written with different case or separators
                    ' matches no entry and the combo keeps no selection.
                    If fdEntry.Location = mSettings.SettingsFilePath Then
                        cbSettings.SelectedIndex = index
                        mSettings.Description = CType(mSetInfoList.Item(index), DescFileInfo).Description
                    End If
                Next
            End If
            ' Only the file name part is shown, for example a modified Leaf.xml gives the title
            ' "Settings file: Leaf.xml - Modified".
            tf = IO.Path.GetFileName(Settings.SettingsFilePath)
            If mSettings.Modified Then
                Globals.gMainForm.Text = "Settings file: " & tf & " - Modified"
            Else
                Globals.gMainForm.Text = "Settings file: " & tf
            End If


            '****Setup the combobox with the list of settings files****
            mPlcInfoList.Clear()

            ' Second pass over the same files, this time for accessory definitions. sDescription
            ' is reset to empty, so only files that yield a non-empty FileDescription are kept.
            For Each filename In Files
                bReadResult = False
                sDescription = ""
                Try
                    Using ofile As XmlReader = XmlReader.Create(filename)
                        'Read down the file checking for valid elements
                        If ofile.ReadToDescendant("PelreZoCiras3") Then
                            If ofile.ReadToDescendant("Ciras3Accessory") Then
                                bReadResult = True
                            End If
                        End If
                    End Using
                    If bReadResult Then
                        ' A new reader is opened because the first one has already been disposed.
                        ' The search starts again from the document start, so FileDescription need
                        ' not sit inside Ciras3Accessory.
                        Using ofile2 As XmlReader = XmlReader.Create(filename)
                            If ofile2.ReadToDescendant("FileDescription") Then
                                ' ReadElementString throws if the element has child elements; the
                                ' Catch then drops the file. An empty element gives "" and is also
                                ' not added.
                                sDescription = ofile2.ReadElementString
                            End If
                        End Using
                    End If
                    'Sees if it matches then adds it to the list
                    If sDescription <> "" Then
                        fd = New DescFileInfo
                        fd.Location = filename
                        fd.Description = sDescription

                        mPlcInfoList.Add(fd)
                    End If
                Catch ex As Exception
                End Try

            Next

            ' Sorted for later use; no control is filled from this list here.
            mPlcInfoList.Sort()

        End If

        '*****Sets accessory combo*******
        For Each o As Object In cbAccessories.Items
            ' Every item in the accessory combo must be an AccessoryObject or this cast throws. If
            ' no id matches, the earlier selection is left in place.
            Dim ao As AccessoryObject = CType(o, AccessoryObject)
            If ao.AccId = mSettings.AccessoryId Then cbAccessories.SelectedItem = ao
        Next

        '*****Sets what it looks like in the configuration settings*****

        cbZeroMode.Items.Clear()
        ' Both zero-mode combos get the same option list; which one is used depends on the
        ' accessory branch below.
        cbZeroModeAO.Items.Clear()
        For Each s As String In Settings.mZeroModeOptions
            cbZeroMode.Items.Add(s)
            cbZeroModeAO.Items.Add(s)
        Next

        ' Accessory ids not named in any case, such as the STP-1 probes, fill no
        ' accessory-specific controls here but still get tabs further down.
        Select Case mSettings.AccessoryId
            Case CirasLcsSettings.EAccId.eAO
                ' Analyser-only accessory: the AO copies of the zero, CO2 and H2O controls are
                ' used, and only the analyser flow is shown.
                cbZeroModeAO.SelectedItem = mSettings.ZeroMode
                cbCO2rModeAO.Items.Clear()
                For Each s As String In mSettings.mCO2RefModeOptions
                    cbCO2rModeAO.Items.Add(s)
                Next
                cbCO2rModeAO.SelectedItem = mSettings.CO2ReferenceMode
                ' The mode string must match one of these literals exactly. Both reference-air
                ' modes edit CO2FixedRefValue, while fixed analysis air edits CO2FixedAValue. Any
                ' other string leaves the text box as it was.
                Select Case mSettings.CO2ReferenceMode
                    Case "Exact reference air", "Approximate reference air"
                        tbCO2rOptionAO.Text = mSettings.CO2FixedRefValue
                        tbCO2rOptionAO.Enabled = True
                        lblCO2rUnitsAO.Text = "(umol mol-1)"
                    Case "Fixed analysis air"
                        tbCO2rOptionAO.Enabled = True
                        tbCO2rOptionAO.Text = mSettings.CO2FixedAValue
                        lblCO2rUnitsAO.Text = "(umol mol-1)"
                    Case "Ambient (remove chemicals)"
                        tbCO2rOptionAO.Enabled = False
                        tbCO2rOptionAO.Text = ""
                        lblCO2rUnitsAO.Text = ""
                End Select

                cbH2OrModeAO.Items.Clear()
                For Each s As String In mSettings.mH2ORefModeOptions
                    cbH2OrModeAO.Items.Add(s)
                Next
                cbH2OrModeAO.SelectedItem = mSettings.H2OReferenceMode
                ' Each H2O mode edits a different setting in the same text box, with the unit
                ' label switched to match.
                Select Case mSettings.H2OReferenceMode
                    Case "Fixed % of reference"
                        tbH2OrOptionAO.Text = mSettings.H2OFixedFraction
                        tbH2OrOptionAO.Enabled = True
                        lblH2OrUnitsAO.Text = "(%)"
                    Case "Fixed reference mb"
                        tbH2OrOptionAO.Enabled = True
                        tbH2OrOptionAO.Text = mSettings.H2OFixedMb
                        lblH2OrUnitsAO.Text = "(mb)"
                    Case "Constant VPD"
                        tbH2OrOptionAO.Text = mSettings.H2OConstantVPD
                        tbH2OrOptionAO.Enabled = True
                        lblH2OrUnitsAO.Text = "kPa"
                End Select

                tbAnFlowAO.Text = mSettings.FlowRateAnalyser
            ' Nothing is filled for this accessory; its tab is still shown further down.
            Case CirasLcsSettings.EAccId.eAO2T
            ' Leaf chamber heads, with and without the CFM. They share the non-AO CO2 and H2O
            ' controls and follow the same mode rules as the analyser-only branch.
            Case CirasLcsSettings.EAccId.eCFM, _
                 CirasLcsSettings.EAccId.ePLC318CFM, _
                 CirasLcsSettings.EAccId.ePLC318x25CFM, _
                 CirasLcsSettings.EAccId.ePLC37x25CFM, _
                 CirasLcsSettings.EAccId.ePLC3B7x25CFM, _
                 CirasLcsSettings.EAccId.ePLC3B18CFM, _
                 CirasLcsSettings.EAccId.ePLC3B18x25CFM, _
                CirasLcsSettings.EAccId.ePLC318, _
                 CirasLcsSettings.EAccId.ePLC318x25, _
                 CirasLcsSettings.EAccId.ePLC37x25, _
                 CirasLcsSettings.EAccId.ePLC3B7x25, _
                 CirasLcsSettings.EAccId.ePLC3B18, _
                 CirasLcsSettings.EAccId.ePLC3B18x25, _
                 CirasLcsSettings.EAccId.ePLC3C, _
                 CirasLcsSettings.EAccId.ePLC3N, _
                 CirasLcsSettings.EAccId.ePLC3WP, _
                 CirasLcsSettings.EAccId.eBLC403, _
                 CirasLcsSettings.EAccId.eBLC403x25, _
                 CirasLcsSettings.EAccId.eBLC425Halo3, _
                 CirasLcsSettings.EAccId.eBLC3B18, _
                 CirasLcsSettings.EAccId.eBLC3B18x25

                cbZeroMode.SelectedItem = mSettings.ZeroMode
                cbCO2rMode.Items.Clear()
                For Each s As String In mSettings.mCO2RefModeOptions
                    cbCO2rMode.Items.Add(s)
                Next
                cbCO2rMode.SelectedItem = mSettings.CO2ReferenceMode
                Select Case mSettings.CO2ReferenceMode
                    Case "Exact reference air", "Approximate reference air"
                        tbCO2rOption.Text = mSettings.CO2FixedRefValue
                        tbCO2rOption.Enabled = True
                        lblCO2rUnits.Text = "(umol mol-1)"
                    Case "Fixed analysis air"
                        tbCO2rOption.Enabled = True
                        tbCO2rOption.Text = mSettings.CO2FixedAValue
                        lblCO2rUnits.Text = "(umol mol-1)"
                    Case "Ambient (remove chemicals)"
                        tbCO2rOption.Enabled = False
                        tbCO2rOption.Text = ""
                        lblCO2rUnits.Text = ""
                End Select

                cbH2OrMode.Items.Clear()
                For Each s As String In mSettings.mH2ORefModeOptions
                    cbH2OrMode.Items.Add(s)
                Next
                cbH2OrMode.SelectedItem = mSettings.H2OReferenceMode

                Select Case mSettings.H2OReferenceMode
                    Case "Fixed % of reference"
                        tbH2OrOption.Text = mSettings.H2OFixedFraction
                        tbH2OrOption.Enabled = True
                        lblH2OrUnits.Text = "(%)"
                    Case "Fixed reference mb"
                        tbH2OrOption.Enabled = True
                        tbH2OrOption.Text = mSettings.H2OFixedMb
                        lblH2OrUnits.Text = "(mb)"
                    Case "Constant VPD"
                        tbH2OrOption.Text = mSettings.H2OConstantVPD
                        tbH2OrOption.Enabled = True
                        lblH2OrUnits.Text = "kPa"
                End Select

                tbAnFlow.Text = mSettings.FlowRateAnalyser
                tbCuvFlow.Text = mSettings.FlowRateCuvette
                tbLeafArea.Text = mSettings.LeafArea
                tbBoundResistance.Text = mSettings.BoundaryResistance
                tbStomata.Text = mSettings.StomataPc

                '*******Light Source Initialization*******
                'Set the supported modes from the available options
                cbLightSource.Items.Clear()
                ' For the CFM-equipped heads the mode is forced to "CFM-3", but no item is added
                ' to the cleared combo. The fallback below then tries index 0 on an empty list,
                ' which throws and is caught, so the combo stays blank. The mode keeps "CFM-3",
                ' and the LED fields are enabled by the light source cases that follow.
                If mSettings.AccessoryId = CirasLcsSettings.EAccId.eCFM Or _
                    mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC318CFM Or _
                    mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC318x25CFM Or _
                    mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC37x25CFM Or _
                    mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC3B18CFM Or _
                    mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC3B18x25CFM Or _
                    mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC3B7x25CFM Then
                    mSettings.LightSourceMode = "CFM-3"
                    cbLightSource.Enabled = False
                ElseIf mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC3WP Then
                    cbLightSource.Items.Add("User")
                    cbLightSource.Enabled = False
                    mSettings.LightSourceMode = "User"
                Else

                    ' All other heads can switch between ambient and LED light. A stored mode
                    ' other than these two is replaced by the fallback below.
                    cbLightSource.Items.Add("Ambient")
                    cbLightSource.Items.Add("LED")
                    cbLightSource.Enabled = True
                End If
                'for the UI select the current mode from the available options
                cbLightSource.SelectedItem = mSettings.LightSourceMode
                'if there was no item selected then select the first one and take it as the mode
                'if that fails set the current mode to '' as a last resort
                If cbLightSource.SelectedIndex = -1 Then
                    ' Example: a stored mode "User" on a head offering Ambient and LED matches
                    ' nothing. Index 0 is selected and the mode becomes "Ambient".
                    Try
                        cbLightSource.SelectedIndex = 0
                        mSettings.LightSourceMode = cbLightSource.SelectedItem

                    Catch ex As Exception
                        ' Reached only when the combo has no items. The mode itself is left
                        ' unchanged here, unlike the sensor fallback below.
                        cbLightSource.SelectedIndex = -1
                        cbLightSource.Text = ""
                    End Try
                End If

                '*******Light Source*******
                Select Case mSettings.LightSourceMode
                    ' Ambient light needs no intensity or colour split, so all of those fields are
                    ' blanked and locked.
                    Case "Ambient"
                        tbLightIntensityOption.Enabled = False
                        tbLightIntensityOption.Text = ""
                        lblLightIntensityUnits.Text = ""
                        tbRedPc.Enabled = False
                        tbGreenPc.Enabled = False
                        tbBluePc.Enabled = False
                        tbWhitePc.Enabled = False
                        tbRedPc.Text = ""
                        tbGreenPc.Text = ""
                        tbBluePc.Text = ""
                        tbWhitePc.Text = ""
                    ' User mode edits a single PAR value; the colour percentages do not apply and
                    ' are blanked.
                    Case "User"
                        tbLightIntensityOption.Text = mSettings.UserPARValue
                        tbLightIntensityOption.Enabled = True
                        lblLightIntensityUnits.Text = "(umol m-2 s-1)"
                        tbRedPc.Enabled = False
                        tbGreenPc.Enabled = False
                        tbBluePc.Enabled = False
                        tbWhitePc.Enabled = False
                        tbRedPc.Text = ""
                        tbGreenPc.Text = ""
                        tbBluePc.Text = ""
                        tbWhitePc.Text = ""
                    ' Both the CFM and the LED source use the LED intensity plus a red, green,
                    ' blue and white split.
                    Case "CFM-3", "LED"
                        tbLightIntensityOption.Text = mSettings.LEDValue
                        tbLightIntensityOption.Enabled = True
                        lblLightIntensityUnits.Text = "(umol m-2 s-1)"
                        tbRedPc.Enabled = True
                        tbGreenPc.Enabled = True
                        tbBluePc.Enabled = True
                        tbWhitePc.Enabled = True
                        tbRedPc.Text = mSettings.LEDRedValue
                        tbGreenPc.Text = mSettings.LEDGreenValue
                        tbBluePc.Text = mSettings.LEDBlueValue
                        tbWhitePc.Text = mSettings.LEDWhiteValue
                End Select

                '*****Leaf Temperature Tab*****
                cbTpSensor.Items.Clear()
                For Each s As String In mSettings.mTpSensorOptions
                    cbTpSensor.Items.Add(s)
                Next
                ' If the stored sensor is not among the options, the first option becomes the
                ' mode. With no options at all, the mode is set to "" rather than kept.
                cbTpSensor.SelectedItem = mSettings.TpSensorMode
                'if there was no item selected then select the first one 
                'if that fails set the current mode to '' as a last resort
                If cbTpSensor.SelectedIndex = -1 Then
                    Try
                        cbTpSensor.SelectedIndex = 0
                        mSettings.TpSensorMode = cbTpSensor.SelectedItem
                    Catch ex As Exception
                        cbTpSensor.SelectedIndex = -1
                        mSettings.TpSensorMode = ""
                    End Try
                End If


                '*****Temperature Control Tab*****
                cbTpControlType.Items.Clear()

                ' Every id in this branch lands in one of three cases, and each case adds at least
                ' one option, so the index-0 fallback below always has an item to pick.
                Select Case mSettings.AccessoryId
                    Case CirasLcsSettings.EAccId.eCFM, _
                         CirasLcsSettings.EAccId.ePLC318, _
                         CirasLcsSettings.EAccId.ePLC318CFM, _
                         CirasLcsSettings.EAccId.ePLC318x25, _
                         CirasLcsSettings.EAccId.ePLC318x25CFM, _
                         CirasLcsSettings.EAccId.ePLC37x25, _
                         CirasLcsSettings.EAccId.ePLC37x25CFM
                        ' Only these heads can control leaf temperature; the other heads are
                        ' limited to cuvette-based modes.
                        cbTpControlType.Enabled = True
                        cbTpControlType.Items.Add("Leaf temperature")
                        cbTpControlType.Items.Add("Track leaf to ambient")
                        cbTpControlType.Items.Add("Cuvette temperature")
                        cbTpControlType.Items.Add("Track cuvette to ambient")
                        cbTpControlType.Items.Add("Disable temperature control")
                    Case CirasLcsSettings.EAccId.ePLC3WP
                        cbTpControlType.Enabled = False
                        cbTpControlType.Items.Add("User")
                    Case CirasLcsSettings.EAccId.ePLC3B18, _
                         CirasLcsSettings.EAccId.ePLC3N, _
                         CirasLcsSettings.EAccId.ePLC3C, _
                         CirasLcsSettings.EAccId.ePLC3B18CFM, _
                         CirasLcsSettings.EAccId.ePLC3B18x25, _
                         CirasLcsSettings.EAccId.ePLC3B18x25CFM, _
                         CirasLcsSettings.EAccId.ePLC3B7x25, _
                         CirasLcsSettings.EAccId.ePLC3B7x25CFM, _
                         CirasLcsSettings.EAccId.eBLC403, _
                         CirasLcsSettings.EAccId.eBLC403x25, _
                         CirasLcsSettings.EAccId.eBLC425Halo3, _
                         CirasLcsSettings.EAccId.eBLC3B18, _
                         CirasLcsSettings.EAccId.eBLC3B18x25
                        cbTpControlType.Enabled = True
                        cbTpControlType.Items.Add("Cuvette temperature")
                        cbTpControlType.Items.Add("Track cuvette to ambient")
                        cbTpControlType.Items.Add("Disable temperature control")
                End Select
                ' Example: a stored "Leaf temperature" on a PLC3B18 head is not offered, so the
                ' mode becomes "Cuvette temperature".
                cbTpControlType.SelectedItem = mSettings.TpControlMode
                If cbTpControlType.SelectedIndex = -1 Then
                    Try
                        cbTpControlType.SelectedIndex = 0
                        mSettings.TpControlMode = cbTpControlType.SelectedItem
                    Catch ex As Exception
                        cbTpControlType.SelectedIndex = -1

                        mSettings.TpControlMode = ""
                    End Try

                End If

                ' A set temperature applies only to the two fixed-target modes, and to PLC3WP,
                ' whose only mode is "User".
                If mSettings.TpControlMode = "Leaf temperature" OrElse _
                    mSettings.TpControlMode = "Cuvette temperature" OrElse _
                        mSettings.AccessoryId = CirasLcsSettings.EAccId.ePLC3WP Then
                    tbSetTemp.Enabled = True
                    tbSetTemp.Text = mSettings.SetTpValue
                Else
                    tbSetTemp.Enabled = False
                    tbSetTemp.Text = ""
                End If
                '*****Assimilation and Flux*****
                If mSettings.SaveCalcCfm Then
                    '*****Assimilation and Flux Display Tab*****
                    '****Open Chamber View Tab****
                    If mSettings.SaveRawCfm Then
                        chkbxCfmRaw.Checked = True
                    Else
                        chkbxCfmRaw.Checked = False
                    End If

                    If mSettings.SavePhotosynthesis Then
                        chkbxPhotosynth.Checked = True
                    Else
                        chkbxPhotosynth.Checked = False
                        ' Only the plain CFM accessory locks the photosynthesis box, and only when
                        ' the stored setting is off.
                        If mSettings.AccessoryId = CirasLcsSettings.EAccId.eCFM Then chkbxPhotosynth.Enabled = False
                    End If

                    ' The stored values are used directly as combo indexes, so item order must
                    ' match them. A value outside the item range throws and is not caught here.
                    cbInitialCfm.SelectedIndex = mSettings.CfmInitialCalc

                    tbDarkPeriod.Text = mSettings.CfmDarkPeriod
                    cbRepeatedCfm.SelectedIndex = mSettings.CfmRepeatedCalc

                    ' The terminal dark period is editable only for a terminal CFM calculation;
                    ' other values leave its Enabled state unchanged.
                    Select Case mSettings.CfmTerminalCalc
                        Case Globals.ECfmTerminalCalc.eNone, Globals.ECfmTerminalCalc.eLast
                            tbTerminalDarkPeriod.Enabled = False
                        Case Globals.ECfmTerminalCalc.eTerminalCfm
                            tbTerminalDarkPeriod.Enabled = True
                    End Select
                    cbTerminalCfm.SelectedIndex = mSettings.CfmTerminalCalc

                    tbTerminalDarkPeriod.Text = mSettings.CfmTerminalDarkPeriod
                    '****Saturation Pulse Tab****

                    tbSatPulseDuration.Text = mSettings.CfmSatPulseDuration
                    tbSatPulseIntensity.Text = mSettings.CfmSatPulseIntensity
                    tbModLightGain.Text = mSettings.CfmModGain
                    tbModLightLevel.Text = mSettings.CfmModLevel

                    '*****Multiphase Flash*****
                    tbMultiDuration.Text = mSettings.CfmMultiPulseDuration
                    ' CfmMultiPulseIntensity must hold at least five entries, indexes 0 to 4, one
                    ' per flash step.
                    tbStep1Intensity.Text = mSettings.CfmMultiPulseIntensity(0)
                    tbStep2Intensity.Text = mSettings.CfmMultiPulseIntensity(1)
                    tbStep3Intensity.Text = mSettings.CfmMultiPulseIntensity(2)
                    tbStep4Intensity.Text = mSettings.CfmMultiPulseIntensity(3)
                    tbStep5Intensity.Text = mSettings.CfmMultiPulseIntensity(4)

                End If

            ' Closed-chamber accessories share one tab of chamber, collar and CO2 limit fields.
            ' The two unit groups are relabelled per chamber type.
            Case CirasLcsSettings.EAccId.eCPY4, _
                 CirasLcsSettings.EAccId.eCPY4STP1, _
                 CirasLcsSettings.EAccId.eSRC1, _
                 CirasLcsSettings.EAccId.eSRC1STP1
                tbChamberVolume.Text = mSettings.ChamberVolume
                tbChamberArea.Text = mSettings.ChamberArea
                tbCollarVolume.Text = mSettings.CollarVolume
                tbCollarArea.Text = mSettings.CollarArea
                tbDeltaCO2.Text = mSettings.MaxDeltaCO2
                tbDeltaTime.Text = mSettings.MaxDeltaTime
                Select Case mSettings.AccessoryId
                    Case CirasLcsSettings.EAccId.eSRC1, _
                        CirasLcsSettings.EAccId.eSRC1STP1
                        'Surface Temperature
                        lblSurfaceTemp.Show()
                        lblSurTempUnits.Show()
                        ' SRC-1 shows surface temperature. A unit index of 0 checks the first
                        ' radio button, and any other value checks the second.
                        tbSurfaceTemperature.Text = mSettings.TemperatureSurface
                        tbSurfaceTemperature.Show()
                        'FCO2 unit radio buttons 
                        lblFCO2orAR.Text = "FCO2 units"
                        rbFCO2zero.Text = mSettings.FCO2Units(0)
                        rbFCO2one.Text = mSettings.FCO2Units(1)
                        If (mSettings.FCO2UnitIndex = 0) Then
                            rbFCO2zero.Checked = True
                        Else
                            rbFCO2one.Checked = True
                        End If
                        'Soil Evaporation

                        lblSoilorE.Text = "Soil Evaporation units"
                        rbSoilUnitzero.Text = mSettings.SoilEvapUnits(0)
                        rbSoilUnitone.Text = mSettings.SoilEvapUnits(1)
                        If (mSettings.SoilEvapIndex = 0) Then
                            rbSoilUnitzero.Checked = True
                        Else
                            rbSoilUnitone.Checked = True
                        End If
                        'SRC-1 Chamber

                    Case CirasLcsSettings.EAccId.eCPY4, _
                        CirasLcsSettings.EAccId.eCPY4STP1
                        'Surface temperature
                        lblSurfaceTemp.Hide()
                        ' CPY-4 hides surface temperature and reuses the same two radio groups and
                        ' unit lists. It reads the assimilation/respiration and transpiration
                        ' indexes instead of the soil indexes.
                        lblSurTempUnits.Hide()
                        tbSurfaceTemperature.Hide()
                        'Assilimation and Respiration Units radio buttons
                        lblFCO2orAR.Text = "Assimilation, Respiration units"
                        rbFCO2zero.Text = mSettings.FCO2Units(0)
                        rbFCO2one.Text = mSettings.FCO2Units(1)
                        If (mSettings.AsimRspUnitIndex = 0) Then
                            rbFCO2zero.Checked = True
                        Else
                            rbFCO2one.Checked = True
                        End If
                        'CPY-4 Chamber
                        'Transpiation units
                        lblSoilorE.Text = "Transpiration units"
                        rbSoilUnitzero.Text = mSettings.SoilEvapUnits(0)
                        rbSoilUnitone.Text = mSettings.SoilEvapUnits(1)
                        If (mSettings.TranspirationUnitIndex = 0) Then
                            rbSoilUnitzero.Checked = True
                        Else
                            rbSoilUnitone.Checked = True
                        End If
                End Select
            Case CirasLcsSettings.EAccId.eEXT6K

                ' The probe accessory only changes a stored setting here; no probe controls are
                ' filled.
                mSettings.ProbeType = 1
        End Select


        '****Showing and Hiding Tabs****
        tcSettings.TabPages.Clear()

        ' Tabs are cleared and rebuilt on every call. Each listed accessory gets its own tab
        ' followed by the graph tab, and an unlisted id ends with no tabs at all.
        Select Case mSettings.AccessoryId
            Case CirasLcsSettings.EAccId.eAO
                tcSettings.TabPages.Add(tpAOnly)
                tcSettings.TabPages.Add(tpGraphView)
            Case CirasLcsSettings.EAccId.eAO2T
                tcSettings.TabPages.Add(tpAOnly2T)
                tcSettings.TabPages.Add(tpGraphView)
            Case CirasLcsSettings.EAccId.eCFM, _
                            CirasLcsSettings.EAccId.ePLC318, _
                            CirasLcsSettings.EAccId.ePLC3N, _
                            CirasLcsSettings.EAccId.ePLC3C, _
                            CirasLcsSettings.EAccId.ePLC318CFM, _
                            CirasLcsSettings.EAccId.ePLC318x25, _
                             CirasLcsSettings.EAccId.ePLC318x25CFM, _
                             CirasLcsSettings.EAccId.ePLC37x25, _
                              CirasLcsSettings.EAccId.ePLC37x25CFM, _
                             CirasLcsSettings.EAccId.ePLC3B7x25, _
                             CirasLcsSettings.EAccId.ePLC3B7x25CFM, _
                             CirasLcsSettings.EAccId.ePLC3B18, _
                             CirasLcsSettings.EAccId.ePLC3B18CFM, _
                             CirasLcsSettings.EAccId.ePLC3B18x25, _
                             CirasLcsSettings.EAccId.ePLC3B18x25CFM, _
                             CirasLcsSettings.EAccId.ePLC3WP, _
                             CirasLcsSettings.EAccId.eBLC403, _
                             CirasLcsSettings.EAccId.eBLC403x25, _
                             CirasLcsSettings.EAccId.eBLC425Halo3, _
                             CirasLcsSettings.EAccId.eBLC3B18, _
                             CirasLcsSettings.EAccId.eBLC3B18x25
                tcSettings.TabPages.Add(tpPlc)
                ' The CFM tab appears only when CFM calculations are saved, matching the guarded
                ' block above.
                If mSettings.SaveCalcCfm Then tcSettings.TabPages.Add(tpCfm)
                tcSettings.TabPages.Add(tpGraphView)
            Case CirasLcsSettings.EAccId.eCPY4, _
                 CirasLcsSettings.EAccId.eCPY4STP1, _
                CirasLcsSettings.EAccId.eSRC1, _
                 CirasLcsSettings.EAccId.eSRC1STP1
                tcSettings.TabPages.Add(tpClosed)
                tcSettings.TabPages.Add(tpGraphView)
            Case CirasLcsSettings.EAccId.eEXT6K, _
                 CirasLcsSettings.EAccId.eSTP1x3, _
                 CirasLcsSettings.EAccId.eSTP1
                tcSettings.TabPages.Add(tpProbes)
                tcSettings.TabPages.Add(tpGraphView)
        End Select

        ' The shared graphs control is removed and disposed before a new one takes its place, so
        ' each call leaves exactly one on the graph tab.
        If Not Globals.gGraphsControl Is Nothing Then
            tpGraphView.Controls.Remove(Globals.gGraphsControl)
            Globals.gGraphsControl.Dispose()
        End If
        ' The new control is built from the settings as they stand now, after any fallback modes
        ' written above, and it is added even when the graph tab is not shown.
        Globals.gGraphsControl = New UserVarsControl(Settings)
        Globals.gGraphsControl.Dock = DockStyle.Fill
        tpGraphView.Controls.Add(Globals.gGraphsControl)
        ' Cleared only here, so an exception thrown earlier in the method leaves the flag set.
        mProgramEditting = False

    End Sub

End Class
