''' <summary>
''' Drives the settings editor and CirasLcsSettings: the editor tests copy Settings templates into
''' gDefaultSettingsFolder, show a new SettingsControl from gSettingsControl, change controls and
''' check the Settings object, the visible tab pages and the form title, and several save with
''' WriteSettingsFile and read the file into a fresh CirasLcsSettings. The remaining tests call
''' CirasLcsSettings directly to check the order and conditions of ValidateSettings messages and
''' that ReadSettingsFile returns False for a missing file or a script file.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Opens a folder the way File > Open Settings Folder does and returns the editor.
    ''' </summary>
    Private Function OpenSettingsFolder(ByVal p As StartedProgram, ByVal ParamArray aTemplates() As String) As SettingsControl
        ' The folder global is set before the control is constructed and shown, as in the scripts
        ' tests.
        gDefaultSettingsFolder = StartedProgram.TemplateCopies("Settings", aTemplates)
        gSettingsControl = New SettingsControl()
        p.ShowEditor(gSettingsControl)
        Return gSettingsControl
    End Function

    <Fact>
    Public Sub OpenEditSaveAndReadBack()
        Using p As New StartedProgram
            Dim editor As SettingsControl = OpenSettingsFolder(p, "PLC3-CFM3", "PLC3")
            ' The list holds the file names without .xml in sorted order, while the title shows
            ' the loaded file's full name.
            Assert.Equal(New String() {"PLC3", "PLC3-CFM3"}, editor.cbSettings.Items.Cast(Of String)().ToArray())
            Assert.Equal(CirasLcsSettings.EAccId.ePLC318, editor.Settings.AccessoryId)
            Assert.Equal("Settings file: PLC3.xml", p.Form.Text)

            editor.cbSettings.SelectedIndex = 1
            Assert.Equal(CirasLcsSettings.EAccId.ePLC318CFM, editor.Settings.AccessoryId)
            Assert.Contains(editor.tpCfm, editor.tcSettings.TabPages.Cast(Of TabPage)())

            editor.tbCuvFlow.Text = "250"
            ' The fourth step's box maps to CfmMultiPulseIntensity(3), an index counted from 0.
            editor.tbStep4Intensity.Text = "4000"
            editor.tbCO2rOption.Text = "650"
            Assert.True(editor.Settings.Modified)
            Assert.Equal("Settings file: PLC3-CFM3.xml - Modified", p.Form.Text)
            Assert.Empty(editor.Settings.ValidateSettings())

            Dim saved As String = Path.Combine(gDefaultSettingsFolder, "saved.xml")
            ' WriteSettingsFile and ReadSettingsFile report success as True.
            Assert.True(editor.Settings.WriteSettingsFile(saved))
            Dim back As New CirasLcsSettings
            Assert.True(back.ReadSettingsFile(saved))
            Assert.Equal(CirasLcsSettings.EAccId.ePLC318CFM, back.AccessoryId)
            Assert.Equal(250.0, back.FlowRateCuvette)
            Assert.Equal(4000, back.CfmMultiPulseIntensity(3))
            Assert.Equal(650.0, back.CO2FixedRefValue)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAnotherAccessoryAppliesItsDefaults()
        Using p As New StartedProgram
            Dim editor As SettingsControl = OpenSettingsFolder(p, "AnalyzerOnly")
            Assert.Contains(editor.tpAOnly, editor.tcSettings.TabPages.Cast(Of TabPage)())

            editor.cbAccessories.SelectedIndex = 1 ' CFM-3
            Assert.Equal(CirasLcsSettings.EAccId.eCFM, editor.Settings.AccessoryId)
            Assert.True(editor.Settings.Modified)
            ' A new accessory swaps the tab pages and loads its defaults into the boxes, and
            ' counts as a modification.
            Assert.Equal(New TabPage() {editor.tpPlc, editor.tpCfm, editor.tpGraphView}, editor.tcSettings.TabPages.Cast(Of TabPage)().ToArray())
            Assert.Equal("Fv/Fm", editor.cbInitialCfm.SelectedItem)
            Assert.Equal("9000", editor.tbStep1Intensity.Text)
            Assert.Equal("Cuvette temperature", editor.cbTpControlType.SelectedItem)

            editor.cbAccessories.SelectedIndex = 20 ' SRC-1
            Assert.Equal(New TabPage() {editor.tpClosed, editor.tpGraphView}, editor.tcSettings.TabPages.Cast(Of TabPage)().ToArray())
            ' For SRC-1 the flux button carries mass units and is the one checked.
            Assert.Equal("g m-2 h-1", editor.rbFCO2zero.Text)
            Assert.True(editor.rbFCO2zero.Checked)
            Assert.Empty(editor.Settings.ValidateSettings())
        End Using
    End Sub

    <Fact>
    Public Sub GraphViewChoicesSurviveSaveAndRead()
        Using p As New StartedProgram
            Dim editor As SettingsControl = OpenSettingsFolder(p, "PLC3")
            ' The graph tab is selected and messages pumped before the test reaches the graph
            ' controls through gGraphsControl.
            editor.tcSettings.SelectedTab = editor.tpGraphView
            Application.DoEvents()
            gGraphsControl.cbVar1.SelectedIndex = CInt(EVars.e_A)
            gGraphsControl.cbG1Y.SelectedIndex = CInt(EVars.e_CO2a)
            gGraphsControl.cbG1X.SelectedIndex = CInt(EVars.e_TpLeaf)
            gGraphsControl.tbG1XMax.Text = "35"
            ' Another X quantity keeps the typed limit in the box.
            gGraphsControl.cbG1X.SelectedIndex = CInt(EVars.e_TpCuv)
            Assert.Equal("35", gGraphsControl.tbG1XMax.Text)

            Dim saved As String = Path.Combine(gDefaultSettingsFolder, "PLC3.xml")
            Assert.True(editor.Settings.WriteSettingsFile(saved))
            Dim back As New CirasLcsSettings
            Assert.True(back.ReadSettingsFile(saved))
            ' Graph 1 is index 0 of mUserVarGD; graph 2 was not touched and keeps Auto as its Y
            ' limit.
            Assert.Equal(CInt(EVars.e_A), back.mUserVarNI(0))
            Assert.Equal(CInt(EVars.e_CO2a), back.mUserVarGD(0).YIndex)
            Assert.Equal(CInt(EVars.e_TpCuv), back.mUserVarGD(0).XIndex)
            Assert.Equal("35", back.mUserVarGD(0).XMax)
            Assert.Equal("Auto", back.mUserVarGD(1).YMax)
        End Using
    End Sub

    <Fact>
    Public Sub LightModeTheHeadDoesNotOfferBecomesTheFirstOffered()
        Using p As New StartedProgram
            gDefaultSettingsFolder = StartedProgram.TemplateCopies("Settings", "PLC3")
            Dim file As String = Path.Combine(gDefaultSettingsFolder, "PLC3.xml")
            ' The file is changed to a light mode the PLC3 head does not offer, so the editor
            ' falls back to Ambient in both the combo box and the settings, and the intensity box
            ' is disabled.
            IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<LightSourceMode>LED<", "<LightSourceMode>CFM-3<"))
            gSettingsControl = New SettingsControl()
            p.ShowEditor(gSettingsControl)
            Assert.Equal("Ambient", gSettingsControl.cbLightSource.SelectedItem)
            Assert.Equal("Ambient", gSettingsControl.Settings.LightSourceMode)
            Assert.False(gSettingsControl.tbLightIntensityOption.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ValidateSettingsReportsEachValueOutOfRange()
        Dim s As New CirasLcsSettings
        s.AccessoryId = CirasLcsSettings.EAccId.ePLC318
        ' ApplyDefaults for PLC3 gives a set with no messages, the base the later changes are
        ' measured from.
        s.ApplyDefaults()
        Assert.Empty(s.ValidateSettings())

        s.CO2FixedRefValue = 2500
        s.FlowRateCuvette = 100
        s.LEDRedValue = 150
        ' Each out-of-range value gives one message, in this order whatever order the values were
        ' set in.
        Assert.Equal(New String() {"CO2 value must be between 0 and 2000", "Cuvette flow must be between 150 and 500", "Red must be between 0 and 100"}, s.ValidateSettings().ToArray())

        ' Colours that each pass must add up to 100.
        s.CO2FixedRefValue = 400
        s.FlowRateCuvette = 300
        s.LEDRedValue = 30
        ' The colour sum is checked only once each colour passes its own range.
        Assert.Equal(New String() {"Sum of red, green, blue and white must be exactly 100%"}, s.ValidateSettings().ToArray())

        ' Ambient CO2 and the user light source take no reference value or colours.
        s.CO2ReferenceMode = "Ambient (remove chemicals)"
        s.LightSourceMode = "User"
        s.UserPARValue = 3000
        Assert.Equal(New String() {"Intensity must be between 0 and 2500"}, s.ValidateSettings().ToArray())

        ' A probe's set temperature is checked only where the control mode takes one.
        s.ProbeType = 5
        s.SetTpValue = 50
        Assert.Equal(New String() {"Intensity must be between 0 and 2500", "Leaf temperature must be between 0 and 45"}, s.ValidateSettings().ToArray())
        s.TpControlMode = "User"
        Assert.Equal(New String() {"Intensity must be between 0 and 2500"}, s.ValidateSettings().ToArray())
        ' The probe is reset so it cannot add messages to the next checks.
        s.ProbeType = 0

        ' The analyzer alone checks only the reference and the analyzer flow.
        s.AccessoryId = CirasLcsSettings.EAccId.eAO
        ' An analyzer flow of 120 is over the limit of 100.
        s.FlowRateAnalyser = 120
        Assert.Equal(New String() {"Analyzer flow must be between 0 and 100"}, s.ValidateSettings().ToArray())

        ' Closed chambers are not checked.
        s.AccessoryId = CirasLcsSettings.EAccId.eSRC1
        Assert.Empty(s.ValidateSettings())
    End Sub

    <Fact>
    Public Sub ReadSettingsFileRefusesMissingOrForeignFiles()
        ' A Response template gives a real XML file that is not a settings file.
        Dim folder As String = StartedProgram.TemplateCopies("Response", "Script_ACi")
        Dim s As New CirasLcsSettings
        Assert.False(s.ReadSettingsFile(Path.Combine(folder, "none.xml")))
        Assert.False(s.ReadSettingsFile(Path.Combine(folder, "Script_ACi.xml")))
    End Sub
End Class
