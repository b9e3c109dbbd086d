''' <summary>
''' Drives the script editor through StartedProgram: each test copies the named Response templates
''' into a folder, makes it gDefaultScriptsFolder, builds a ScriptsControl into gScriptsControl and
''' shows it, then checks the controls, the form title and the rows of mScriptData's data table.
''' Cell reads that table by level and column index, and the asserts show column 0 holding the level
''' number, column 4 CO2 and column 8 the RGBW text. The tests cover switching scripts, changing the
''' level count, saving and reading back, ramp mode, validation and the Cfm choices.
''' </summary>
Public Class ScriptsTests

    ''' <summary>
    ''' Opens a folder the way File > Open Scripts Folder does and returns the editor.
    ''' </summary>
    Private Function OpenScriptsFolder(ByVal p As StartedProgram, ByVal ParamArray aTemplates() As String) As ScriptsControl
        ' Both globals are set before ShowEditor, and the folder before the control is
        ' constructed; later tests read gDefaultScriptsFolder back to place their saved file.
        gDefaultScriptsFolder = StartedProgram.TemplateCopies("Response", aTemplates)
        gScriptsControl = New ScriptsControl()
        p.ShowEditor(gScriptsControl)
        Return gScriptsControl
    End Function

    Private Function Cell(ByVal editor As ScriptsControl, ByVal aLevel As Integer, ByVal aColumn As Integer) As String
        ' Levels count from 1 and rows from 0, so level 9 reads row 8.
        Return CStr(editor.mScriptData.GetDataDT().Rows(aLevel - 1)(aColumn))
    End Function

    <Fact>
    Public Sub OpenListsScriptsAndShowsTheChosenOne()
        Using p As New StartedProgram
            Dim editor As ScriptsControl = OpenScriptsFolder(p, "T heating", "Script_ACi", "Default_RAMP")
            ' The list comes out in this order whatever order the templates were passed in, and
            ' Default_RAMP is left out while ramp mode is off.
            Assert.Equal(New String() {"Script_ACi", "T heating"}, editor.cbDescription.Items.Cast(Of String)().ToArray())
            Assert.Equal("8", editor.tbTotalLevels.Text)
            Assert.Equal("400", editor.tbCO2.Text)
            Assert.Equal("Fv/Fm", editor.cbInitialCfm.SelectedItem)
            ' The title names the script shown first, which is the first one listed.
            Assert.Equal("Script file: Script_ACi", p.Form.Text)

            ' Picking T heating reloads every box; changing the current level then shows that
            ' level's own values, 10 at level 1 and 20 at level 3.
            editor.cbDescription.SelectedIndex = 1
            Assert.Equal("7", editor.tbTotalLevels.Text)
            Assert.Equal("10", editor.tbLeafTemp.Text)
            editor.tbCurrentLevel.Text = "3"
            Assert.Equal("20", editor.tbLeafTemp.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangingTheLevelCountCopiesTheLastLevel()
        Using p As New StartedProgram
            Dim editor As ScriptsControl = OpenScriptsFolder(p, "T heating")
            ' The count is typed, focus moves to another box and DoEvents pumps the queued
            ' messages before the rows are checked.
            editor.tbTotalLevels.Focus()
            editor.tbTotalLevels.Text = "9"
            editor.tbCO2.Focus()
            Application.DoEvents()
            Assert.Equal(9, editor.mScriptData.GetDataDT().Rows.Count)
            ' The added level 9 repeats level 8's values, here 40 in column 6, with its own number
            ' in column 0.
            Assert.Equal("9", Cell(editor, 9, 0))
            Assert.Equal("40", Cell(editor, 9, 6))
            Assert.Equal("Script file: T heating - Modified", p.Form.Text)

            ' A count below 1 is refused like text that will not parse.
            editor.tbTotalLevels.Focus()
            ' After the refused 0 the box shows the count of 9 again and no row is removed.
            editor.tbTotalLevels.Text = "0"
            editor.tbCO2.Focus()
            Application.DoEvents()
            Assert.Equal(9, editor.mScriptData.GetDataDT().Rows.Count)
            Assert.Equal("9", editor.tbTotalLevels.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EditedLevelIsSavedAndOpensAgain()
        Using p As New StartedProgram
            Dim editor As ScriptsControl = OpenScriptsFolder(p, "Script_ACi")
            ' The current level is set first so that the following edits land on level 6.
            editor.tbCurrentLevel.Text = "6"
            editor.tbCO2.Text = "750"
            editor.tbPAR.Text = "1200"
            editor.tbRed.Text = "31"
            editor.tbGreen.Text = "30"
            ' The current level and every later one take the edit; earlier ones keep their values.
            Assert.Equal("400", Cell(editor, 5, 4))
            Assert.Equal("750", Cell(editor, 6, 4))
            Assert.Equal("750", Cell(editor, 8, 4))
            Assert.Equal("1200", Cell(editor, 7, 7))
            ' The colour cell joins red, green, blue and white with hyphens; 31 + 30 + 39 + 0 =
            ' 100, so ValidateScript returns nothing.
            Assert.Equal("31-30-39-0", Cell(editor, 6, 8))
            Assert.Empty(editor.ValidateScript())

            Dim saved As String = Path.Combine(gDefaultScriptsFolder, "Saved.xml")
            ' A round trip through the data set's XML; Rows(5) of the copy is level 6 and Rows(7)
            ' level 8.
            editor.mScriptData.GetDS().WriteXml(saved)
            Dim back As New RspScriptData
            back.GetDS().ReadXml(saved)
            Assert.Equal(8, back.GetDataDT().Rows.Count)
            Assert.Equal("750", back.GetDataDT().Rows(5)("CO2"))
            Assert.Equal("31-30-39-0", back.GetDataDT().Rows(7)("RGBW"))
            Assert.Equal("Fv/Fm", back.GetCfmDT().Rows(0)("Calculation"))
        End Using
    End Sub

    <Fact>
    Public Sub RampModeBuildsTheLevelsOnUpdate()
        Using p As New StartedProgram
            Dim editor As ScriptsControl = OpenScriptsFolder(p, "Script_ACi", "Default_RAMP")
            Assert.False(editor.tbCO2Stop.Visible)
            ' A user's click on the check box.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(editor.RampCheckBox, New Object() {EventArgs.Empty})
            Assert.True(editor.RampCheckBox.Checked)
            Assert.True(editor.CalculateBtn.Visible)
            Assert.False(editor.tbCO2plus.Visible)
            Assert.Equal(New String() {"Default_RAMP"}, editor.cbDescription.Items.Cast(Of String)().ToArray())
            ' The button stays disabled until a stop value and a ramp time are given.
            Assert.False(editor.CalculateBtn.Enabled)

            editor.tbCO2Stop.Text = "700"
            editor.tbRampTime.Text = "1"
            Assert.True(editor.CalculateBtn.Enabled)
            editor.CalculateBtn.PerformClick()
            Assert.Equal(39, editor.mScriptData.GetDataDT().Rows.Count)
            ' The expected values fit a step of 8 CO2 per level: 400 + 38 × 8 = 704, the first
            ' level at or past the stop of 700, which gives 39 levels.
            Assert.Equal("704", Cell(editor, 39, 4))

            editor.tbCO2Stop.Text = "1000"
            editor.tbRampTime.Text = "2"
            editor.CalculateBtn.PerformClick()
            ' From 400 to 1000 in steps of 8 is 75 steps, so 76 levels ending exactly on 1000; the
            ' slope shown is (1000 − 400) / 2 = 300.
            Assert.Equal(76, editor.mScriptData.GetDataDT().Rows.Count)
            Assert.Equal("76", editor.tbTotalLevels.Text)
            Assert.Equal("400", Cell(editor, 1, 4))
            Assert.Equal("1000", Cell(editor, 76, 4))
            Assert.Equal("300", editor.tbSlope.Text)

            ' A ramp time that will not parse, or is negative, leaves the levels as they are.
            For Each bad As String In {"x", "-1"}
                editor.tbRampTime.Text = bad
                editor.CalculateBtn.PerformClick()
                Assert.Equal(76, editor.mScriptData.GetDataDT().Rows.Count)
                Assert.Equal("1000", Cell(editor, 76, 4))
            Next

            ' A zero ramp time gives one level, and so does a second update of that one level.
            editor.tbRampTime.Text = "0"
            editor.CalculateBtn.PerformClick()
            editor.CalculateBtn.PerformClick()
            Assert.Equal(1, editor.mScriptData.GetDataDT().Rows.Count)
            Assert.Equal("400", Cell(editor, 1, 4))
        End Using
    End Sub

    <Fact>
    Public Sub ValidateScriptListsBadCellsAndColourSums()
        Using p As New StartedProgram
            Dim editor As ScriptsControl = OpenScriptsFolder(p, "Light script_1")
            Dim dt As DataTable = editor.mScriptData.GetDataDT()
            dt.Rows(1)(2) = "0"
            dt.Rows(2)(8) = "50-50-10-0"
            dt.Rows(3)(8) = "50-50"
            dt.Rows(4)(4) = DBNull.Value
            editor.tbTerminalDarkPeriod.Text = ""
            ' Messages come in level order with the level counted from 1 (row 1 is level 2), and
            ' the concluding dark period message follows the cell problems; 50-50-10-0 sums to
            ' 110.
            Assert.Equal(New String() {
                "Problem on level=2, column=Records, Number must be >=1",
                "Problem on level=3, column=RGBW, Sum of colors must equal 100",
                "Problem on level=4, column=RGBW, Incorrect format, use 0-0-0-0",
                "Problem on level=5, column=CO2, Number must be between 0 and 2000",
                "Concluding dark period must be between 1 and 9999 minutes."}, editor.ValidateScript().ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub CfmChoicesEnableTheDarkPeriodsAndMarkTheScriptModified()
        Using p As New StartedProgram
            Dim editor As ScriptsControl = OpenScriptsFolder(p, "Script_ACi")
            Assert.True(editor.tbDarkPeriod.Enabled)
            Assert.False(editor.tbTerminalDarkPeriod.Enabled)
            ' Choosing phiPSII-SP first disables the first dark period box, Fv/Fm last enables the
            ' concluding one, and either change marks the script modified.
            editor.cbInitialCfm.SelectedItem = "phiPSII-SP"
            editor.cbTerminalCfm.SelectedItem = "Fv/Fm"
            Assert.False(editor.tbDarkPeriod.Enabled)
            Assert.True(editor.tbTerminalDarkPeriod.Enabled)
            Assert.Equal("Script file: Script_ACi - Modified", p.Form.Text)
        End Using
    End Sub
End Class
