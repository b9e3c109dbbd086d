' These are the event handlers of SettingsControl that copy user edits from radio buttons, text
' boxes, combo boxes and check boxes into mSettings, and two small structures used alongside them.
' Every handler first returns when mProgramEditting is True, so code that fills the controls from
' mSettings can set that flag and keep the changes it makes from being written back. The text
' handlers come in two groups. Those from chamber volume to cuvette flow call SettingsModified
' even when parsing fails. Those from light intensity onward call it only after a successful
' parse. Boxes whose meaning depends on a mode string are routed by exact comparison with the
' current mode name, so a mode spelled any other way stores nothing.
#Region "   Imports   "
Imports System.IO
Imports System.Xml.XPath
#End Region


Partial Public Class SettingsControl
    Inherits System.Windows.Forms.UserControl


#Region "   Class Variables   "
    'Records the settings for display
    'tell subroutines if they are based on user input or part of transmitting data into the program

    'Structure for storing file info
    Private Structure DescFileInfo
        Implements IComparable
        ''' <summary>
        ''' These are the backing fields for Location and Description. Because this is a structure,
        ''' a new DescFileInfo starts with both fields set to Nothing until they are assigned.
        ''' </summary>
        Private mLocation As String
        Private mDesc As String
        ''' <summary>
        ''' Instances are ordered by Description alone, using String.CompareTo, which compares by
        ''' the current culture. Sorting an array or list of these therefore orders them by
        ''' description and ignores Location. This instance's Description must be set first, because
        ''' calling CompareTo on Nothing throws.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer _
           Implements IComparable.CompareTo

            ' The TypeOf test is False for Nothing and for any other type, so both fall through to
            ' the ArgumentException.
            If TypeOf obj Is DescFileInfo Then
                Dim lInfo As DescFileInfo = CType(obj, DescFileInfo)
                ' When the other item's Description is Nothing, String.CompareTo returns a
                ' positive number, so items without a description sort first.
                Return Me.Description.CompareTo(lInfo.Description)
            Else
                Throw New ArgumentException("object is not a DescFileInfo")
            End If
        End Function
        Public Property Location() As String
            Get
                Return mLocation
            End Get
            Set(ByVal Value As String)
                mLocation = Value
            End Set
        End Property
        Public Property Description() As String
            Get
                Return mDesc
            End Get
            Set(ByVal Value As String)
                mDesc = Value
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' This structure pairs a display name with an accessory id. Both are set only through the
    ''' constructor and exposed read-only, so an instance never changes after it is built.
    ''' </summary>
    Private Structure AccessoryObject
        Private mName As String
        Private mAccId As CirasLcsSettings.EAccId
        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property
        Public ReadOnly Property AccId() As CirasLcsSettings.EAccId
            Get
                Return mAccId
            End Get
        End Property
        Public Sub New(ByVal aName As String, ByVal aId As CirasLcsSettings.EAccId)
            mName = aName
            mAccId = aId
        End Sub
        ''' <summary>
        ''' Returning Name means a WinForms list or combo box holding these shows the name, while
        ''' the selected item still carries its AccId.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Structure

#End Region


#Region "   Data Input   "

    ''' <summary>
    ''' One radio pair feeds a different setting depending on the accessory. The CPY4 variants write
    ''' TranspirationUnitIndex and the SRC1 variants write SoilEvapIndex. For any other accessory id
    ''' nothing is stored, yet SettingsModified is still called.
    ''' </summary>
    Private Sub rbSoilUnitone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSoilUnitone.CheckedChanged
        If mProgramEditting = True Then Exit Sub

        ' CheckedChanged fires for both buttons when the selection moves. Only the button that
        ' became checked writes, so one click stores one value.
        If (rbSoilUnitone.Checked = True) Then
            Select Case mSettings.AccessoryId
                Case CirasLcsSettings.EAccId.eCPY4, CirasLcsSettings.EAccId.eCPY4STP1
                    mSettings.TranspirationUnitIndex = 1
                Case CirasLcsSettings.EAccId.eSRC1, CirasLcsSettings.EAccId.eSRC1STP1
                    mSettings.SoilEvapIndex = 1
            End Select
            SettingsModified()
        End If

    End Sub

    ''' <summary>
    ''' This mirrors rbSoilUnitone_CheckedChanged and writes index 0 into the same field that the
    ''' accessory selects.
    ''' </summary>
    Private Sub rbSoilUnitzero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSoilUnitzero.CheckedChanged
        If mProgramEditting = True Then Exit Sub

        If (rbSoilUnitzero.Checked = True) Then
            Select Case mSettings.AccessoryId
                Case CirasLcsSettings.EAccId.eCPY4, CirasLcsSettings.EAccId.eCPY4STP1
                    mSettings.TranspirationUnitIndex = 0
                Case CirasLcsSettings.EAccId.eSRC1, CirasLcsSettings.EAccId.eSRC1STP1
                    mSettings.SoilEvapIndex = 0
            End Select
            SettingsModified()
        End If

    End Sub

    ''' <summary>
    ''' Double.Parse follows the current culture, so the decimal separator it expects depends on the
    ''' regional settings. An empty or unparseable box keeps the previous value. SettingsModified
    ''' sits outside the Try, so the settings are marked modified even then. The same holds through
    ''' tbAnFlow_TextChanged.
    ''' </summary>
    Private Sub tbChamberVolume_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbChamberVolume.TextChanged
        ' This guard stops values pushed into the box by code from being parsed and marking the
        ' settings modified.
        If mProgramEditting Then Exit Sub

        Try
            mSettings.ChamberVolume = Double.Parse(tbChamberVolume.Text)
        Catch ex As Exception
            'Do nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbChamberArea_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbChamberArea.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.ChamberArea = Double.Parse(tbChamberArea.Text)
        Catch ex As Exception
            'Do nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbCollarVolume_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCollarVolume.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.CollarVolume = Double.Parse(tbCollarVolume.Text)
        Catch ex As Exception
            'Do nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbCollarArea_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCollarArea.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.CollarArea = Double.Parse(tbCollarArea.Text)
        Catch ex As Exception
            'Do nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbDeltaCO2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDeltaCO2.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.MaxDeltaCO2 = Double.Parse(tbDeltaCO2.Text)
        Catch ex As Exception
            'Do nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbDeltaTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDeltaTime.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The text is parsed as a Double and then converted with CInt, which rounds half to
            ' even. For example, "2.5" stores 2 and "3.5" stores 4. A value outside the Integer
            ' range throws OverflowException, which is caught, so the previous value stays.
            mSettings.MaxDeltaTime = CInt(Double.Parse(tbDeltaTime.Text))
        Catch ex As Exception
            'Do nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbSurfaceTemperature_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSurfaceTemperature.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.TemperatureSurface = Double.Parse(tbSurfaceTemperature.Text)
        Catch ex As Exception
            'Do nothing
        End Try
        SettingsModified()
    End Sub

    ''' <summary>
    ''' This box and tbCO2rOption use the same routing and write the same fields, so whichever box
    ''' was edited last sets the value.
    ''' </summary>
    Private Sub tbCO2rOptionAO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCO2rOptionAO.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' Both exact and approximate reference air store into CO2FixedRefValue. Ambient, and
            ' any mode not listed, store nothing, but SettingsModified below still runs.
            Select Case mSettings.CO2ReferenceMode
                Case "Exact reference air", "Approximate reference air"
                    mSettings.CO2FixedRefValue = Double.Parse(tbCO2rOptionAO.Text)
                Case "Fixed analysis air"
                    mSettings.CO2FixedAValue = Double.Parse(tbCO2rOptionAO.Text)
                Case "Ambient (remove chemicals)" 'Do Nothing
            End Select
        Catch ex As Exception
        End Try
        SettingsModified()
    End Sub

    Private Sub tbH2OrOptionAO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbH2OrOptionAO.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' Each of the three H2O modes has its own field. Under any other mode the text is not
            ' parsed at all, so even bad text raises no exception.
            Select Case mSettings.H2OReferenceMode
                Case "Fixed % of reference"
                    mSettings.H2OFixedFraction = Double.Parse(tbH2OrOptionAO.Text)
                Case "Fixed reference mb"
                    mSettings.H2OFixedMb = Double.Parse(tbH2OrOptionAO.Text)
                Case "Constant VPD"
                    mSettings.H2OConstantVPD = Double.Parse(tbH2OrOptionAO.Text)
            End Select
        Catch ex As Exception
        End Try
        SettingsModified()
    End Sub

    ''' <summary>
    ''' FlowRateAnalyser is also written from tbAnFlow, so the two boxes overwrite each other.
    ''' </summary>
    Private Sub tbAnFlowAO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAnFlowAO.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.FlowRateAnalyser = Double.Parse(tbAnFlowAO.Text)
        Catch ex As Exception
            'Do Nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbCO2rOption_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCO2rOption.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            Select Case mSettings.CO2ReferenceMode
                Case "Exact reference air", "Approximate reference air"
                    mSettings.CO2FixedRefValue = Double.Parse(tbCO2rOption.Text)
                Case "Fixed analysis air"
                    mSettings.CO2FixedAValue = Double.Parse(tbCO2rOption.Text)
                Case "Ambient (remove chemicals)" 'Do Nothing
            End Select
        Catch ex As Exception
        End Try
        SettingsModified()
    End Sub

    Private Sub tbH2OrOption_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbH2OrOption.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            Select Case mSettings.H2OReferenceMode
                Case "Fixed % of reference"
                    mSettings.H2OFixedFraction = Double.Parse(tbH2OrOption.Text)
                Case "Fixed reference mb"
                    mSettings.H2OFixedMb = Double.Parse(tbH2OrOption.Text)
                Case "Constant VPD"
                    mSettings.H2OConstantVPD = Double.Parse(tbH2OrOption.Text)
            End Select
        Catch ex As Exception
        End Try
        SettingsModified()
    End Sub

    ''' <summary>
    ''' Writes the same field as tbAnFlowAO_TextChanged.
    ''' </summary>
    Private Sub tbAnFlow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAnFlow.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.FlowRateAnalyser = Double.Parse(tbAnFlow.Text)
        Catch ex As Exception
            'Do Nothing
        End Try
        SettingsModified()
    End Sub

    Private Sub tbCuvFlow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCuvFlow.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' This follows the same pattern as the other flow box. An empty or unparseable entry
            ' leaves FlowRateCuvette unchanged.
            mSettings.FlowRateCuvette = Double.Parse(tbCuvFlow.Text)
        Catch ex As Exception
            'Do Nothing
        End Try
        SettingsModified()
    End Sub

    ''' <summary>
    ''' From here on, SettingsModified sits inside the Try. A failed parse therefore neither stores
    ''' a value nor marks the settings modified.
    ''' </summary>
    Private Sub tbLightIntensityOption_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLightIntensityOption.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The text is parsed before the mode is checked, so bad text is rejected whatever the
            ' mode. For a mode with no matching Case, valid text is parsed and discarded.
            Dim lValue As Double = Double.Parse(tbLightIntensityOption.Text)
            Select Case mSettings.LightSourceMode
                ' LED and CFM-3 share LEDValue, while User writes UserPARValue. Any other light
                ' source mode stores nothing, but SettingsModified is still called.
                Case "LED", "CFM-3"
                    mSettings.LEDValue = lValue
                Case "User"
                    mSettings.UserPARValue = lValue
            End Select
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each LED colour channel is stored on its own. This handler does no range check and does not
    ''' balance the channel against the others.
    ''' </summary>
    Private Sub tbRedPc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRedPc.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.LEDRedValue = Double.Parse(tbRedPc.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbGreenPc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGreenPc.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.LEDGreenValue = Double.Parse(tbGreenPc.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbBluePc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBluePc.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.LEDBlueValue = Double.Parse(tbBluePc.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbWhitePc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbWhitePc.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.LEDWhiteValue = Double.Parse(tbWhitePc.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The set temperature is stored as typed. An unparseable entry leaves the old value and the
    ''' modified state as they were.
    ''' </summary>
    Private Sub tbSetTemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSetTemp.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.SetTpValue = Double.Parse(tbSetTemp.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same store-then-mark pattern as the set temperature box. No bounds are
    ''' applied to the leaf area here.
    ''' </summary>
    Private Sub tbLeafArea_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLeafArea.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            mSettings.LeafArea = Double.Parse(tbLeafArea.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbBoundResistance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBoundResistance.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The boundary resistance is stored as entered. Zero and negative values are accepted
            ' here as well.
            mSettings.BoundaryResistance = Double.Parse(tbBoundResistance.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbStomata_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStomata.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The stomata value is parsed as a Double, so a fractional entry such as 45.5 is kept
            ' as is.
            mSettings.StomataPc = Double.Parse(tbStomata.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbInitialCfm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInitialCfm.SelectedIndexChanged
        If mProgramEditting Then Exit Sub
        ' Comparing the selection with the stored index skips re-selecting the current entry, so
        ' that does not mark the settings modified. A SelectedIndex of -1 (no selection) is stored
        ' if it differs.
        If cbInitialCfm.SelectedIndex = mSettings.CfmInitialCalc Then Exit Sub

        mSettings.CfmInitialCalc = cbInitialCfm.SelectedIndex
        SettingsModified()

        ' mProgramEditting is raised around the Enabled change so that any handler fired meanwhile
        ' returns early. It is cleared without a Try, so an exception between the two assignments
        ' would leave every input handler disabled.
        mProgramEditting = True
        ' Only calculation index 2 makes the dark period box editable. With index 0 or 1 the box
        ' is greyed out, but its stored CfmDarkPeriod is kept.
        If mSettings.CfmInitialCalc = 2 Then
            tbDarkPeriod.Enabled = True
        Else
            tbDarkPeriod.Enabled = False
        End If
        mProgramEditting = False
    End Sub

    Private Sub cbRepeatedCfm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRepeatedCfm.SelectedIndexChanged
        If mProgramEditting Then Exit Sub
        ' The repeated calculation has no dependent box, so no Enabled change is needed after
        ' storing it.
        If cbRepeatedCfm.SelectedIndex = mSettings.CfmRepeatedCalc Then Exit Sub

        mSettings.CfmRepeatedCalc = cbRepeatedCfm.SelectedIndex
        SettingsModified()
    End Sub

    Private Sub cbTerminalCfm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTerminalCfm.SelectedIndexChanged
        If mProgramEditting Then Exit Sub
        ' Reselecting the same terminal calculation stops here, so SettingsModified is not called.
        If cbTerminalCfm.SelectedIndex = mSettings.CfmTerminalCalc Then Exit Sub

        mSettings.CfmTerminalCalc = cbTerminalCfm.SelectedIndex
        SettingsModified()

        mProgramEditting = True
        ' The terminal dark period box is editable only for terminal calculation index 2. This
        ' mirrors the initial dark period rule.
        If mSettings.CfmTerminalCalc = 2 Then
            tbTerminalDarkPeriod.Enabled = True
        Else
            tbTerminalDarkPeriod.Enabled = False
        End If
        mProgramEditting = False
    End Sub

    Private Sub chkbxCfmRaw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkbxCfmRaw.CheckedChanged
        If mProgramEditting Then Exit Sub

        ' The check box state is copied straight into SaveRawCfm, and every toggle marks the
        ' settings modified.
        If chkbxCfmRaw.Checked Then
            mSettings.SaveRawCfm = True
        Else
            mSettings.SaveRawCfm = False
        End If
        SettingsModified()

    End Sub

    Private Sub chkbxPhotosynth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkbxPhotosynth.CheckedChanged
        If mProgramEditting Then Exit Sub

        ' This follows the same pattern as the raw CFM box, with the state copied into
        ' SavePhotosynthesis.
        If chkbxPhotosynth.Checked Then
            mSettings.SavePhotosynthesis = True
        Else
            mSettings.SavePhotosynthesis = False
        End If
        SettingsModified()
    End Sub

    Private Sub tbDarkPeriod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDarkPeriod.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The value is stored even though the box may be disabled under the current
            ' calculation. That only stops user edits, not the stored setting.
            mSettings.CfmDarkPeriod = Double.Parse(tbDarkPeriod.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbTerminalDarkPeriod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTerminalDarkPeriod.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' This has the same behaviour as tbDarkPeriod_TextChanged, but writes the terminal
            ' field.
            mSettings.CfmTerminalDarkPeriod = Double.Parse(tbTerminalDarkPeriod.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbModLightGain_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbModLightGain.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The gain is parsed as a Double, unlike the level box below, which accepts only whole
            ' numbers.
            mSettings.CfmModGain = Double.Parse(tbModLightGain.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbModLightLevel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbModLightLevel.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' Integer.Parse rejects text with a decimal part, such as "3.0". The old level then
            ' stays and the settings are not marked modified.
            mSettings.CfmModLevel = Integer.Parse(tbModLightLevel.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbSatPulseDuration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSatPulseDuration.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The saturation pulse duration accepts fractions, while its intensity below must be a
            ' whole number.
            mSettings.CfmSatPulseDuration = Double.Parse(tbSatPulseDuration.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbSatPulseIntensity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSatPulseIntensity.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' Text that overflows Integer, or holds a fraction, is rejected silently and leaves
            ' the old intensity.
            mSettings.CfmSatPulseIntensity = Integer.Parse(tbSatPulseIntensity.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbMultiDuration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMultiDuration.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The multi-pulse duration is a single value shared by all five step intensities
            ' below.
            mSettings.CfmMultiPulseDuration = Double.Parse(tbMultiDuration.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbStep1Intensity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStep1Intensity.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' Step boxes 1 to 5 map to CfmMultiPulseIntensity indexes 0 to 4. Only whole numbers are
            ' accepted.
            mSettings.CfmMultiPulseIntensity(0) = Integer.Parse(tbStep1Intensity.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbStep2Intensity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStep2Intensity.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The second step box writes index 1.
            mSettings.CfmMultiPulseIntensity(1) = Integer.Parse(tbStep2Intensity.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbStep3Intensity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStep3Intensity.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The third step box writes index 2.
            mSettings.CfmMultiPulseIntensity(2) = Integer.Parse(tbStep3Intensity.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbStep4Intensity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStep4Intensity.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The fourth step box writes index 3.
            mSettings.CfmMultiPulseIntensity(3) = Integer.Parse(tbStep4Intensity.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbStep5Intensity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbStep5Intensity.TextChanged
        If mProgramEditting Then Exit Sub

        Try
            ' The fifth step box writes index 4. If the array holds fewer than five elements, the
            ' index exception is caught here and nothing is marked modified.
            mSettings.CfmMultiPulseIntensity(4) = Integer.Parse(tbStep5Intensity.Text)
            SettingsModified()
        Catch ex As Exception
        End Try
    End Sub

#End Region  'Data Input

End Class
