' Keeps the settings object in step with the settings screen and checks typed values before they
' are stored. Each list handler copies the user's choice into mSettings, marks the settings as
' modified and then refills or disables the dependent text boxes. While it does this, the handler
' holds mProgramEditting True, the same flag every handler tests first, so only user changes are
' acted on. Validation is chosen by accessory id and checks each field in a fixed order, writing
' each accepted value straight into mSettings. Focus and function-key handlers support entry and
' trigger validation or a reload.
Imports System.IO
Imports System.Management
Imports System.Threading.Thread
Imports CirCDataFileBase
Imports CPySdkCLI

Partial Public Class SettingsControl
    Inherits System.Windows.Forms.UserControl

#Region " Public Domain "
#Region " Control Change"

#Region " Lists " 'All Settings
    Private Sub cbZeroMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbZeroMode.SelectedIndexChanged
        ' The mProgramEditting test ignores changes made while the code itself is filling the
        ' controls. The comparison skips a reselection of the current value, so the settings are
        ' not marked as modified for no change.
        If Not mProgramEditting AndAlso cbZeroMode.SelectedItem <> mSettings.ZeroMode Then
            mSettings.ZeroMode = cbZeroMode.SelectedItem
            SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' The AO list writes the same ZeroMode setting as cbZeroMode, so both lists edit one stored
    ''' value.
    ''' </summary>
    Private Sub cbZeroModeAO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbZeroModeAO.SelectedIndexChanged
        If Not mProgramEditting AndAlso cbZeroModeAO.SelectedItem <> mSettings.ZeroMode Then
            mSettings.ZeroMode = cbZeroModeAO.SelectedItem
            SettingsModified()
        End If
    End Sub

    Private Sub cbCO2rMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCO2rMode.SelectedIndexChanged
        ' The body runs only for a real user change, so reselecting the current mode does not
        ' reset the text box the user may have edited.
        If (Not mProgramEditting) AndAlso (cbCO2rMode.SelectedItem <> mSettings.CO2ReferenceMode) Then
            mSettings.CO2ReferenceMode = cbCO2rMode.SelectedItem
            SettingsModified()
            ' The flag is raised while the option box and label are rewritten below, so any
            ' handler that tests mProgramEditting treats those writes as program changes rather
            ' than user edits.
            mProgramEditting = True
            ' Both reference-air modes show and edit CO2FixedRefValue, and the analysis-air mode
            ' edits CO2FixedAValue. Ambient blanks and disables the box, and PlcValidated skips
            ' the CO2 check for that mode. A mode not listed here leaves the box and label as they
            ' were.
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
            ' The flag is cleared only at the end, after every control write is done.
            mProgramEditting = False
        End If
    End Sub

    Private Sub cbCO2rModeAO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCO2rModeAO.SelectedIndexChanged
        ' This mirrors cbCO2rMode_SelectedIndexChanged for the AO controls and shares the same
        ' CO2ReferenceMode setting.
        If (Not mProgramEditting) AndAlso (cbCO2rModeAO.SelectedItem <> mSettings.CO2ReferenceMode) Then
            mSettings.CO2ReferenceMode = cbCO2rModeAO.SelectedItem
            SettingsModified()
            mProgramEditting = True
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
            mProgramEditting = False
        End If
    End Sub

    Private Sub cbH2OrMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbH2OrMode.SelectedIndexChanged
        If Not mProgramEditting AndAlso cbH2OrMode.SelectedItem <> mSettings.H2OReferenceMode Then
            mSettings.H2OReferenceMode = cbH2OrMode.SelectedItem
            SettingsModified()
            mProgramEditting = True
            ' Each H2O mode has its own stored value and unit label, and no listed mode disables
            ' the box. PlcValidated applies 0 to 100 to the percentage and 0 to 50 to the other
            ' two modes.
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
            mProgramEditting = False
        End If
    End Sub

    Private Sub cbH2OrModeAO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbH2OrModeAO.SelectedIndexChanged
        ' This mirrors cbH2OrMode_SelectedIndexChanged for the AO controls and writes the same
        ' H2OReferenceMode setting.
        If Not mProgramEditting AndAlso cbH2OrModeAO.SelectedItem <> mSettings.H2OReferenceMode Then
            mSettings.H2OReferenceMode = cbH2OrModeAO.SelectedItem
            SettingsModified()
            mProgramEditting = True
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
            mProgramEditting = False
        End If
    End Sub

    Private Sub cbLightSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLightSource.SelectedIndexChanged
        If Not mProgramEditting AndAlso cbLightSource.SelectedItem <> mSettings.LightSourceMode Then
            mSettings.LightSourceMode = cbLightSource.SelectedItem
            SettingsModified()
            mProgramEditting = True
            ' Only CFM-3 and LED enable the four colour-share boxes and reload them from the
            ' stored LED values. This matches PlcValidated, which checks those shares only for
            ' these two modes. The intensity text itself is cleared only for Ambient, and a mode
            ' not listed leaves every box untouched.
            Select Case mSettings.LightSourceMode
                Case "CFM-3", "LED"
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
                ' User keeps intensity entry but blanks and disables the colour boxes, so their
                ' empty text is never parsed.
                Case "User"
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
            End Select
            mProgramEditting = False
        End If
    End Sub

    Private Sub cbTpSensor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTpSensor.SelectedIndexChanged
        ' The sensor choice has no dependent controls, so only the setting and the modified flag
        ' change.
        If Not mProgramEditting AndAlso cbTpSensor.SelectedItem <> mSettings.TpSensorMode Then
            mSettings.TpSensorMode = cbTpSensor.SelectedItem
            SettingsModified()
        End If
    End Sub

    Private Sub cbTpControlType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTpControlType.SelectedIndexChanged
        If Not mProgramEditting AndAlso cbTpControlType.SelectedItem <> mSettings.TpControlMode Then
            mSettings.TpControlMode = cbTpControlType.SelectedItem
            SettingsModified()
            mProgramEditting = True
            ' The set-temperature box is enabled only for the two named control modes.
            ' PlcValidated checks that box only while it is enabled, so the blank text from the
            ' Else branch is never parsed.
            If mSettings.TpControlMode = "Leaf temperature" OrElse mSettings.TpControlMode = "Cuvette temperature" Then
                tbSetTemp.Enabled = True
                tbSetTemp.Text = mSettings.SetTpValue
            Else
                tbSetTemp.Enabled = False
                tbSetTemp.Text = ""
            End If
            mProgramEditting = False
        End If
    End Sub

    Private Sub cbSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSettings.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected. The same index is used on mSetInfoList, so
        ' that list must keep its entries in the combo's order.
        If Not mProgramEditting AndAlso cbSettings.SelectedIndex <> -1 Then
            If mSettings.SettingsFilePath <> CType(mSetInfoList.Item(cbSettings.SelectedIndex), DescFileInfo).Location Then
                mSettings.SettingsFilePath = CType(mSetInfoList.Item(cbSettings.SelectedIndex), DescFileInfo).Location
                ' A different settings file causes SetupControls(True). This path does not call
                ' SettingsModified, so choosing a file does not mark it as modified.
                SetupControls(True)
            End If
        End If
    End Sub

    Private Sub cbAccessories_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessories.SelectedIndexChanged
        If Not mProgramEditting AndAlso cbAccessories.SelectedIndex <> -1 Then
            ' SelectedItem is assigned to AccessoryObject without an explicit cast, so the combo
            ' must hold only AccessoryObject items.
            Dim ao As AccessoryObject = cbAccessories.SelectedItem
            If ao.AccId <> mSettings.AccessoryId Then
                ' The flag is set directly instead of through SettingsModified, so the main form
                ' title is not updated here. ApplyDefaults must run before SetupControls(False) so
                ' that the rebuilt controls show the new accessory's defaults.
                mSettings.Modified = True
                mSettings.AccessoryId = ao.AccId
                mSettings.ApplyDefaults()
                SetupControls(False)
            End If
        End If
    End Sub
#End Region

#End Region

#Region " Form and Control Validation "
    Private Function FormValidated() As Boolean
        Dim valid As Boolean = True
        ' The check is chosen by id range: for example, 120 uses PlcValidated, 540 uses
        ' ClosedValidated, 650 uses ProbeValidated, and 700 or any negative id passes with no
        ' checks.
        Select Case mSettings.AccessoryId
            Case 0 To 499
                valid = PlcValidated()
            Case 500 To 599
                valid = ClosedValidated()
            Case 600 To 699
                valid = ProbeValidated()
            Case Else
                valid = True
        End Select

        Return valid
    End Function

    ''' <summary>
    ''' Each block runs only while valid is still True, so the first bad field shows one message,
    ''' takes focus and stops the remaining checks. Values that pass are stored at once, so fields
    ''' before a failure are already updated. Text that does not parse becomes -1, which is below
    ''' every lower bound used here.
    ''' </summary>
    Private Function PlcValidated() As Boolean
        Dim valid As Boolean = True
        Dim tempVal As Double = 0
        'Validate all values. If they work, set things. If not set error and stop.
        If valid Then
            ' In ambient mode the CO2 box is blank and disabled, so both the parse and the range
            ' check are skipped.
            If mSettings.CO2ReferenceMode = "Ambient (remove chemicals)" Then GoTo SkipCO2rValidate
            Try
                tempVal = Double.Parse(tbCO2rOption.Text)
                ' The parsed value is stored before the range test, unlike the other fields. For
                ' example, 2500 is written to the setting and then reported as out of range.
                Select Case mSettings.CO2ReferenceMode
                    Case "Exact reference air", "Approximate reference air"
                        mSettings.CO2FixedRefValue = tempVal
                    Case "Fixed analysis air"
                        mSettings.CO2FixedAValue = tempVal
                End Select
            Catch ex As Exception
                ' This -1 stores nothing here because the exception skips the Select, and it then
                ' fails the range test below.
                tempVal = -1
            End Try
            If tempVal < 0 OrElse tempVal > 2000 Then
                MessageBox.Show("CO2 value must be between 0 and 2000", "CIRAS-3")
                tbCO2rOption.Focus()
                valid = False
            End If
        End If
SkipCO2rValidate:
        If valid Then
            Try
                tempVal = Double.Parse(tbH2OrOption.Text)
            Catch ex As Exception
                tempVal = -1
            End Try
            ' An H2O mode not listed here stores nothing and leaves valid unchanged.
            Select Case mSettings.H2OReferenceMode
                Case "Fixed % of reference"
                    If tempVal >= 0 AndAlso tempVal <= 100 Then
                        mSettings.H2OFixedFraction = tempVal
                    Else
                        MessageBox.Show("H2O percent must be between 0 and 100", "CIRAS-3")
                        tbH2OrOption.Focus()
                        valid = False
                    End If
                Case "Fixed reference mb"
                    If tempVal >= 0 AndAlso tempVal <= 50 Then
                        mSettings.H2OFixedMb = tempVal
                    Else
                        MessageBox.Show("H2O reference must be between 0 and 50", "CIRAS-3")
                        tbH2OrOption.Focus()
                        valid = False
                    End If
                Case "Constant VPD"
                    If tempVal >= 0 AndAlso tempVal <= 50 Then
                        mSettings.H2OConstantVPD = tempVal
                    Else
                        MessageBox.Show("VPD must be between 0 and 50", "CIRAS-3")
                        tbH2OrOption.Focus()
                        valid = False
                    End If
            End Select
        End If
        If valid Then
            Try
                tempVal = Double.Parse(tbAnFlow.Text)
            Catch ex As Exception
                tempVal = -1
            End Try
            ' The allowed range depends on probe type. For example, 40 is accepted for type 0 but
            ' rejected for any other type, whose minimum is 50.
            Select Case mSettings.ProbeType
                Case 0
                    If tempVal >= 0 AndAlso tempVal <= 100 Then
                        mSettings.FlowRateAnalyser = tempVal
                    Else
                        MessageBox.Show("Analyzer flow must be between 0 and 100", "CIRAS-3")
                        tbAnFlow.Focus()
                        valid = False
                    End If
                Case Else
                    If tempVal >= 50 AndAlso tempVal <= 100 Then
                        mSettings.FlowRateAnalyser = tempVal
                    Else
                        MessageBox.Show("Analyzer flow must be between 50 and 100", "CIRAS-3")
                        tbAnFlow.Focus()
                        valid = False
                    End If
            End Select
        End If
        ' For the AO accessory every remaining field is skipped, so only the CO2, H2O and analyser
        ' flow values are checked and stored.
        If mSettings.AccessoryId <> CirasLcsSettings.EAccId.eAO Then
            If valid Then
                Try
                    tempVal = Double.Parse(tbCuvFlow.Text)
                Catch ex As Exception
                    tempVal = -1
                End Try
                ' The cuvette flow must be 150 to 500 inclusive. A blank box parses to -1 and
                ' fails.
                If tempVal >= 150 AndAlso tempVal <= 500 Then
                    mSettings.FlowRateCuvette = tempVal
                Else
                    MessageBox.Show("Cuvette flow must be between 150 and 500", "CIRAS-3")
                    tbCuvFlow.Focus()
                    valid = False
                End If
            End If
            If valid Then
                Try
                    tempVal = Double.Parse(tbLightIntensityOption.Text)
                Catch ex As Exception
                    tempVal = -1
                End Try
                ' Each light mode stores the intensity in its own setting, all with the same 0 to
                ' 2500 range. Ambient and any unlisted mode store nothing, so their blank box is
                ' not reported.
                Select Case mSettings.LightSourceMode
                    Case "LED", "CFM-3"
                        If tempVal >= 0 AndAlso tempVal <= 2500 Then
                            mSettings.LEDValue = tempVal
                        Else
                            MessageBox.Show("Intensity must be between 0 and 2500", "CIRAS-3")
                            tbLightIntensityOption.Focus()
                            valid = False
                        End If
                    Case "User"
                        If tempVal >= 0 AndAlso tempVal <= 2500 Then
                            mSettings.UserPARValue = tempVal
                        Else
                            MessageBox.Show("Intensity must be between 0 and 2500", "CIRAS-3")
                            tbLightIntensityOption.Focus()
                            valid = False
                        End If
                    Case "Halogen"
                        If tempVal >= 0 AndAlso tempVal <= 2500 Then
                            mSettings.HalogenValue = tempVal
                        Else
                            MessageBox.Show("Intensity must be between 0 and 2500", "CIRAS-3")
                            tbLightIntensityOption.Focus()
                            valid = False
                        End If
                End Select
            End If
            ' The colour shares are checked only when they are enabled, which is for LED and
            ' CFM-3. Each share must be 0 to 100 on its own before the sum test below.
            If mSettings.LightSourceMode = "LED" OrElse mSettings.LightSourceMode = "CFM-3" Then
                If valid Then
                    Try
                        tempVal = Double.Parse(tbRedPc.Text)
                    Catch ex As Exception
                        tempVal = -1
                    End Try
                    If tempVal < 0 OrElse tempVal > 100 Then
                        MessageBox.Show("Red must be between 0 and 100", "CIRAS-3")
                        tbRedPc.Focus()
                        valid = False
                    Else
                        mSettings.LEDRedValue = tempVal
                    End If
                End If
                If valid Then
                    Try
                        tempVal = Double.Parse(tbGreenPc.Text)
                    Catch ex As Exception
                        tempVal = -1
                    End Try
                    If tempVal < 0 OrElse tempVal > 100 Then
                        MessageBox.Show("Green must be between 0 and 100", "CIRAS-3")
                        tbGreenPc.Focus()
                        valid = False
                    Else
                        mSettings.LEDGreenValue = tempVal
                    End If
                End If
                If valid Then
                    Try
                        tempVal = Double.Parse(tbBluePc.Text)
                    Catch ex As Exception
                        tempVal = -1
                    End Try
                    If tempVal < 0 OrElse tempVal > 100 Then
                        MessageBox.Show("Blue must be between 0 and 100", "CIRAS-3")
                        tbBluePc.Focus()
                        valid = False
                    Else
                        mSettings.LEDBlueValue = tempVal
                    End If
                End If
                If valid Then
                    Try
                        tempVal = Double.Parse(tbWhitePc.Text)
                    Catch ex As Exception
                        tempVal = -1
                    End Try
                    If tempVal < 0 OrElse tempVal > 100 Then
                        MessageBox.Show("White must be between 0 and 100", "CIRAS-3")
                        tbWhitePc.Focus()
                        valid = False
                    Else
                        mSettings.LEDWhiteValue = tempVal
                    End If
                End If
                ' The sum is rounded before it is compared, so fractional shares whose binary sum
                ' misses 100 by a rounding step are accepted. The check reads the values just
                ' stored, so it runs only after all four boxes have passed.
                If valid AndAlso Math.Round(mSettings.LEDRedValue + mSettings.LEDGreenValue + mSettings.LEDBlueValue + mSettings.LEDWhiteValue, 6) <> 100 Then
                    MessageBox.Show("Sum of red, green, blue and white must be exactly 100%", "CIRAS-3")
                    ' Focus goes to the red box whichever share is off. For example, 30, 30, 30
                    ' and 5 sum to 95 and are rejected, while 25 each passes.
                    tbRedPc.Focus()
                    valid = False
                End If
            End If
            ' The set temperature is required for probe types 5, 7 and 8 when its box is enabled;
            ' for other control modes the box is blank and disabled.
            If (mSettings.ProbeType = 5 OrElse mSettings.ProbeType = 7 OrElse mSettings.ProbeType = 8) AndAlso tbSetTemp.Enabled Then
                If valid Then
                    Try
                        tempVal = Double.Parse(tbSetTemp.Text)
                    Catch ex As Exception
                        tempVal = -1
                    End Try
                    ' Values from 0 to 45 inclusive are accepted. Empty or non-numeric text
                    ' becomes -1 and is rejected.
                    If tempVal < 0 OrElse tempVal > 45 Then
                        MessageBox.Show("Leaf temperature must be between 0 and 45", "CIRAS-3")
                        tbSetTemp.Focus()
                        valid = False
                    Else
                        mSettings.SetTpValue = tempVal
                    End If
                End If
            End If
            If valid Then
                Try
                    tempVal = Double.Parse(tbLeafArea.Text)
                Catch ex As Exception
                    tempVal = -1
                End Try
                ' The accepted range is 0 to 50 inclusive, as tested here.
                If tempVal < 0 OrElse tempVal > 50 Then
                    MessageBox.Show("Leaf area must be between 0 and ?", "CIRAS-3")
                    tbLeafArea.Focus()
                    valid = False
                Else
                    mSettings.LeafArea = tempVal
                End If
            End If
            If valid Then
                Try
                    tempVal = Double.Parse(tbBoundResistance.Text)
                Catch ex As Exception
                    tempVal = -1
                End Try
                ' For example, 0.5 is stored, while 1 or a blank box is rejected.
                If tempVal < 0 OrElse tempVal > 0.999 Then
                    MessageBox.Show("Resistance must be between 0 and .999", "CIRAS-3")
                    tbBoundResistance.Focus()
                    valid = False
                Else
                    mSettings.BoundaryResistance = tempVal
                End If
            End If
            If valid Then
                Try
                    tempVal = Double.Parse(tbStomata.Text)
                Catch ex As Exception
                    tempVal = -1
                End Try
                ' The stomatal percentage must be 0 to 100 inclusive before it is stored.
                If tempVal < 0 OrElse tempVal > 100 Then
                    MessageBox.Show("Stomatal percent must be between 0 and 100", "CIRAS-3")
                    tbStomata.Focus()
                    valid = False
                Else
                    mSettings.StomataPc = tempVal
                End If
            End If
        End If
        Return valid
    End Function

    Private Function ClosedValidated() As Boolean
        ' Always True, so ids 500 to 599 pass with nothing parsed or stored.
        Return True
    End Function

    Private Function ProbeValidated() As Boolean
        ' Always True, so ids 600 to 699 pass with nothing parsed or stored.
        Return True
    End Function

    'Key handling
    Private Function AllKeyDown(ByVal aKey As Keys) As Boolean
        ' The function returns True for every function key listed, so the caller treats the key as
        ' handled, and False for any other key. F2, F5 and F7 run FormValidated, which shows any
        ' message, moves focus and stores accepted values. F3 reloads the controls with
        ' SetupControls(True), and the other listed keys are consumed with no action.
        Dim stopProcessing = True

        Select Case aKey
            Case Keys.F2
                If FormValidated() Then
                End If
            Case Keys.F1
            Case Keys.F3
                SetupControls(True)
            Case Keys.F5
                If FormValidated() Then
                End If
            Case Keys.F4
            Case Keys.F7
                If FormValidated() Then
                End If
            Case Keys.F6
            Case Keys.F8
            Case Else
                stopProcessing = False
        End Select

        Return stopProcessing
    End Function
#End Region

#Region " Got Focus Select All "
    'GotFocus for public controls.
    Private Sub tbCO2rOption_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCO2rOption.GotFocus
        ' Selecting all the text on focus lets the user's first keystroke replace the old value
        ' instead of adding to it. The same applies to each GotFocus handler below.
        tbCO2rOption.SelectAll()
    End Sub

    Private Sub tbH2OrOption_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbH2OrOption.GotFocus
        tbH2OrOption.SelectAll()
    End Sub

    Private Sub tbLeafArea_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLeafArea.GotFocus
        tbLeafArea.SelectAll()
    End Sub

    Private Sub tbBoundResistance_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBoundResistance.GotFocus
        tbBoundResistance.SelectAll()
    End Sub

    Private Sub tbStomata_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbStomata.GotFocus
        tbStomata.SelectAll()
    End Sub

    Private Sub tbLightIntensityOption_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLightIntensityOption.GotFocus
        tbLightIntensityOption.SelectAll()
    End Sub

    Private Sub tbRedPc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRedPc.GotFocus
        tbRedPc.SelectAll()
    End Sub

    Private Sub tbGreenPc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbGreenPc.GotFocus
        tbGreenPc.SelectAll()
    End Sub

    Private Sub tbBluePc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBluePc.GotFocus
        tbBluePc.SelectAll()
    End Sub

    Private Sub tbWhitePc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbWhitePc.GotFocus
        tbWhitePc.SelectAll()
    End Sub

    Private Sub tbSetTemp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbSetTemp.GotFocus
        tbSetTemp.SelectAll()
    End Sub

    Private Sub tbAnFlow_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAnFlow.GotFocus
        tbAnFlow.SelectAll()
    End Sub
#End Region

    Public Sub SettingsModified()
        ' The title shows only the file name part of the path. For example, a path ending in
        ' folder\leaf.set shows "Settings file: leaf.set - Modified".
        mSettings.Modified = True
        Dim setFile = Path.GetFileName(Settings.SettingsFilePath)
        gMainForm.Text = "Settings file: " & setFile & " - Modified"
    End Sub

#Region " Unit Radio Buttons "

    Private Sub rbFCO2zero_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFCO2zero.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so the Checked test keeps only
        ' the newly selected button. The index goes to a different setting for the CPY4 and SRC1
        ' accessory groups. For any other accessory nothing is stored, but the settings are still
        ' marked as modified.
        If (Not mProgramEditting) AndAlso rbFCO2zero.Checked Then
            Select Case mSettings.AccessoryId
                Case CirasLcsSettings.EAccId.eCPY4, CirasLcsSettings.EAccId.eCPY4STP1
                    mSettings.AsimRspUnitIndex = 0
                Case CirasLcsSettings.EAccId.eSRC1, CirasLcsSettings.EAccId.eSRC1STP1
                    mSettings.FCO2UnitIndex = 0
            End Select
            SettingsModified()
        End If
    End Sub

    Private Sub rbFCO2one_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFCO2one.CheckedChanged
        ' This matches rbFCO2zero_CheckedChanged but stores index 1, so the two buttons switch the
        ' same setting between 0 and 1.
        If (Not mProgramEditting) AndAlso rbFCO2one.Checked Then
            Select Case mSettings.AccessoryId
                Case CirasLcsSettings.EAccId.eCPY4, CirasLcsSettings.EAccId.eCPY4STP1
                    mSettings.AsimRspUnitIndex = 1
                Case CirasLcsSettings.EAccId.eSRC1, CirasLcsSettings.EAccId.eSRC1STP1
                    mSettings.FCO2UnitIndex = 1
            End Select
            SettingsModified()
        End If
    End Sub

#End Region
#End Region


End Class
