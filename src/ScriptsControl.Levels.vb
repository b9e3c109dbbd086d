' Edits a script's levels, held as rows of the DataTable returned by mScriptData.GetDataDT (item 0
' the level number, items 1 to 8 the per-level settings, item 8 a dash-joined four-part colour
' string), together with the CFM settings in GetCfmDT. Choosing a script reads its XML into the
' dataset, and SetupControlsFromDT copies the current row into the boxes while mLoading is set, so
' the change handlers do not write those values back. Edits in the boxes write into the table and
' set Modified. The level count is changed by DoTotalLevels, which trims or extends the table, or
' in ramp mode by DoTotalLevels_Ramp, which rebuilds every row so that CO2 steps from a start
' value to a stop value.
Partial Public Class ScriptsControl
    Inherits System.Windows.Forms.UserControl

#Region "Methods"

    ''' <summary>
    ''' The count is applied on Validated only outside ramp mode. In ramp mode the count comes from
    ''' the ramp settings through CalculateBtn, and typing in the box changes nothing.
    ''' </summary>
    Private Sub tbTotalLevels_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTotalLevels.Validated
        If RampCheckBox.Checked = False Then
            DoTotalLevels()
        End If
    End Sub

    ''' <summary>
    ''' Resizes the table to the typed count and keeps the existing rows. Shrinking drops rows from
    ''' the end, and growing appends copies of the last row with new level numbers. An unchanged
    ''' count leaves the table and Modified untouched.
    ''' </summary>
    Private Sub DoTotalLevels()
        Dim dt As DataTable = mScriptData.GetDataDT
        Dim newLevels As Int32 = 1
        Try
            newLevels = Int32.Parse(tbTotalLevels.Text)
            ' The throw routes 0 and negative counts through the same restore path as text that
            ' will not parse.
            If newLevels < 1 Then Throw New FormatException()
        Catch ex As Exception
            ' On unparsable input or a count below 1 the box is restored to the current count and
            ' nothing changes.
            newLevels = TotalLevels
            tbTotalLevels.Text = CType(newLevels, String)
        End Try

        If newLevels <> TotalLevels Then
            If newLevels < TotalLevels Then
                ' Removal runs from the highest index down, so the indices still to be removed
                ' stay valid: going from 5 to 3 levels removes index 4, then index 3.
                For x As Int32 = TotalLevels - 1 To newLevels Step -1
                    dt.Rows.RemoveAt(x)
                Next
                ' The current level must stay within the new count. Setting the box raises
                ' tbCurrentLevel_TextChanged, which reselects the grid row and reloads the
                ' controls when mLoading is False.
                If CurrentLevelId > newLevels Then
                    CurrentLevelId = newLevels
                    tbCurrentLevel.Text = CType(newLevels, String)
                End If
            Else ' expand
                Dim sLevel As String = ""
                ' The last existing row is the template for every new row, so this relies on the
                ' table holding at least one row.
                Dim idx As Int32 = TotalLevels - 1
                Dim sTime As String = CType(dt.Rows(idx).Item(1), String)
                Dim sRecsPerLevel As String = CType(dt.Rows(idx).Item(2), String)
                Dim sRecordInterval As String = CType(dt.Rows(idx).Item(3), String)
                Dim sCO2 As String = CType(dt.Rows(idx).Item(4), String)
                Dim sH2O As String = CType(dt.Rows(idx).Item(5), String)
                Dim sLeafTemp As String = CType(dt.Rows(idx).Item(6), String)
                Dim sPAR As String = CType(dt.Rows(idx).Item(7), String)
                Dim sMultiColor As String = CType(dt.Rows(idx).Item(8), String)
                ' Numbering continues from the old count: going from 3 to 5 levels appends rows
                ' "4" and "5", each with items 1 to 8 copied from row 3.
                For i = TotalLevels + 1 To newLevels
                    sLevel = CType(i, String)
                    dt.Rows.Add(New Object() {sLevel, sTime, sRecsPerLevel, sRecordInterval, sCO2, sH2O, sLeafTemp, sPAR, sMultiColor})
                Next
            End If
            ' The count is read back from the table rather than from newLevels, so TotalLevels
            ' always matches the rows actually present.
            TotalLevels = dt.Rows.Count
            tbTotalLevels.Text = CType(TotalLevels, String)
            Modified = True
        End If
    End Sub ' DoTotalLevels

    ''' <summary>
    ''' Rebuilds the whole table for a CO2 ramp. From the start value (tbCO2), the stop value
    ''' (tbCO2Stop) and the ramp time in minutes (tbRampTime), it derives the level count and the
    ''' absolute CO2 step per level. It then deletes every row and adds new rows whose CO2 moves by
    ''' that step each level. Level 1 keeps row 0's time, and all later levels share one time value
    ''' taken from an existing row.
    ''' </summary>
    Private Sub DoTotalLevels_Ramp()
        Dim dt As DataTable = mScriptData.GetDataDT
        Dim newLevels As Double = 1
        Dim iStartPpm As Int32 = 1
        Dim iStopPpm As Int32 = 1
        Dim dSeconds As Double = 1
        Dim upDir As Boolean = True ' true for increment, false for decrement
        Dim dSlope As Double = 1.0
        Dim dSlopePerMinute As Double = 1.0

        Try
            iStartPpm = Int32.Parse(tbCO2.Text)
            iStopPpm = Int32.Parse(tbCO2Stop.Text)

            ' Worked example: start 400, stop 1000, ramp 2 minutes gives dSeconds = 120, dSlope =
            ' |600 × 1.6 / 120| = 8 and newLevels = Math.Round(75) + 1 = 76, so the last level
            ' reaches 400 + 75 × 8 = 1000.
            dSeconds = Double.Parse(tbRampTime.Text) * 60.0 'Convert Ramp Time to Seconds
            dSlope = Math.Abs((iStopPpm - iStartPpm) * 1.6 / dSeconds) 'PS/sec
            newLevels = Math.Round(dSeconds / 1.6, 0) + 1 'Add one for the end of ramp level
            ' A negative ramp time gives a count below 1 (-1 minute gives -37), and the throw
            ' sends it to the catch, which leaves the table unchanged.
            If newLevels < 1 Then Throw New FormatException()
            ' dSlope is always positive, so the direction is kept separately in upDir and applied
            ' when each level is built.
            If iStopPpm - iStartPpm < 0 Then
                upDir = False
            Else
                upDir = True
            End If
            ' The box shows the step scaled back by 60 / 1.6. In the example, 8 × 60 / 1.6 = 300,
            ' which equals the total change divided by the ramp minutes.
            dSlopePerMinute = Math.Round(dSlope * 60 / 1.6, 2)
            tbSlope.Text = dSlopePerMinute.ToString
            ' Setting Text here does not raise Validated, so DoTotalLevels is not triggered by the
            ' displayed count.
            tbTotalLevels.Text = newLevels.ToString

        Catch ex As Exception
            ' A value that will not parse, or a negative ramp time, leaves the levels as they are.
            newLevels = TotalLevels
            tbTotalLevels.Text = CType(newLevels, String)
            Exit Sub
        End Try


        ' Both branches delete every row and rebuild the table. They differ only in where the
        ' copied settings come from: this branch reads row 0 (time from row 1) and starts CO2 at
        ' tbCO2, while the expand branch reads the last row and starts CO2 at row 0's stored
        ' value.
        If newLevels <= TotalLevels Then ' reduce
            ' The current level is clamped before the rebuild so that it still indexes a row
            ' afterwards.
            If CurrentLevelId > newLevels Then
                CurrentLevelId = newLevels
                tbCurrentLevel.Text = CType(newLevels, String)
            End If
            Dim sLevel As String = ""

            ' In this branch the time for later levels comes from row 1 (row 0 when it is the only
            ' one) and the other settings from row 0.
            Dim sTime As String = CType(dt.Rows(Math.Min(1, TotalLevels - 1)).Item(1), String)
            Dim sTime0 As String = CType(dt.Rows(0).Item(1), String)
            Dim sRecsPerLevel As String = CType(dt.Rows(0).Item(2), String)
            Dim sRecordInterval As String = CType(dt.Rows(0).Item(3), String)
            ' tbCO2 already parsed as an Int32 inside the Try, so converting the same text to
            ' Double succeeds here.
            Dim dCO2 As Double = CType(tbCO2.Text, Double)
            Dim sH2O As String = CType(dt.Rows(0).Item(5), String)
            Dim sLeafTemp As String = CType(dt.Rows(0).Item(6), String)
            Dim sPAR As String = CType(dt.Rows(0).Item(7), String)
            Dim sMultiColor As String = CType(dt.Rows(0).Item(8), String)

            ' Every row goes, highest index first. The values the rows need were copied into
            ' locals above, because the source rows no longer exist once this loop runs.
            For i = TotalLevels - 1 To 0 Step -1
                dt.Rows.RemoveAt(i)
            Next
            ' Level 1 gets the start value, and each later level adds or subtracts dSlope once
            ' before its row is added, so level n holds start ± (n - 1) × dSlope. Only the stored
            ' value is rounded; dCO2 keeps its fraction. With a step of 2.5 from 400 the rows hold
            ' 400, 402, 405, 408, because Math.Round rounds 402.5 to the even 402 and no rounding
            ' error builds up across levels.
            For i As Int32 = 0 To newLevels - 1
                sLevel = CType(i + 1, String)
                If CType(sLevel, Double) > 1 Then
                    If upDir = True Then
                        dCO2 += dSlope
                    Else
                        dCO2 -= dSlope
                    End If

                End If
                ' Only the first row keeps its own time (sTime0); every later row receives sTime.
                If CType(sLevel, Double) = 1 Then
                    dt.Rows.Add(New Object() {sLevel, sTime0, sRecsPerLevel, sRecordInterval, Math.Round(dCO2, 0), sH2O, sLeafTemp, sPAR, sMultiColor})
                Else
                    dt.Rows.Add(New Object() {sLevel, sTime, sRecsPerLevel, sRecordInterval, Math.Round(dCO2, 0), sH2O, sLeafTemp, sPAR, sMultiColor})
                End If
            Next


        Else ' expand
            Dim sLevel As String = ""
            ' Here the template is the last existing row, so settings edited on the final level
            ' carry into every rebuilt level. CO2 still starts from row 0's stored value, not from
            ' the text box.
            Dim iStartLevels As Int32 = TotalLevels - 1
            Dim sTime As String = CType(dt.Rows(iStartLevels).Item(1), String)
            Dim sTime0 As String = CType(dt.Rows(0).Item(1), String)
            Dim sRecsPerLevel As String = CType(dt.Rows(iStartLevels).Item(2), String)
            Dim sRecordInterval As String = CType(dt.Rows(iStartLevels).Item(3), String)
            Dim dCO2 As Double = CType(dt.Rows(0).Item(4), Double)
            Dim sH2O As String = CType(dt.Rows(iStartLevels).Item(5), String)
            Dim sLeafTemp As String = CType(dt.Rows(iStartLevels).Item(6), String)
            Dim sPAR As String = CType(dt.Rows(iStartLevels).Item(7), String)
            Dim sMultiColor As String = CType(dt.Rows(iStartLevels).Item(8), String)
            For i = TotalLevels - 1 To 0 Step -1
                dt.Rows.RemoveAt(i)
            Next
            For i As Int32 = 0 To newLevels - 1
                sLevel = CType(i + 1, String)
                If CType(sLevel, Double) > 1 Then
                    If upDir = True Then
                        dCO2 += dSlope
                    Else
                        dCO2 -= dSlope
                    End If

                End If
                If CType(sLevel, Double) = 1 Then
                    dt.Rows.Add(New Object() {sLevel, sTime0, sRecsPerLevel, sRecordInterval, Math.Round(dCO2, 0), sH2O, sLeafTemp, sPAR, sMultiColor})
                Else
                    dt.Rows.Add(New Object() {sLevel, sTime, sRecsPerLevel, sRecordInterval, Math.Round(dCO2, 0), sH2O, sLeafTemp, sPAR, sMultiColor})
                End If
            Next


        End If
        ' TotalLevels is resynced from the rebuilt table. Setting Modified makes the rebuild count
        ' as an unsaved change; CalculateBtn_Click then refreshes the controls.
        TotalLevels = dt.Rows.Count
        Modified = True

    End Sub ' DoTotalLevels_Ramp

    ''' <summary>
    ''' Fills the level boxes from the current row (CurrentLevelId - 1), derives the ramp time from
    ''' the row count and shows a total duration. It then loads rows 0 to 2 of the CFM table into
    ''' the CFM controls, first resetting that table to three default rows when it holds fewer than
    ''' three.
    ''' </summary>
    Private Sub SetupControlsFromDT()
        Dim dt As DataTable = mScriptData.GetDataDT
        Dim sTime As String = CType(dt.Rows(0).Item(1), String)
        Dim dSeconds As Double = 1.0

        DisableIncDecControls()

        ' While mLoading is True, Simple_TextChanged, tbACCInterval_TextChanged,
        ' tbCurrentLevel_TextChanged and RampSetting_TextChanged do nothing, so the box
        ' assignments below neither write back nor mark the script modified. The flag is cleared
        ' at the end of this method.
        mLoading = True

        TotalLevels = dt.Rows.Count
        tbTotalLevels.Text = CType(TotalLevels, String)
        ' The index is clamped only at 0. Staying below the row count depends on the callers,
        ' which clamp CurrentLevelId whenever they shrink the table.
        Dim CurId = CurrentLevelId - 1
        If CurId < 0 Then
            CurId = 0
        End If
        tbRecsPerLevel.Text = CType(dt.Rows(CurId).Item(2), String)
        tbACCInterval.Text = CType(dt.Rows(CurId).Item(1), String)
        tbRecordInterval.Text = CType(dt.Rows(CurId).Item(3), String)
        tbCO2.Text = CType(dt.Rows(CurId).Item(4), String)
        ' The stop box always shows the last row's CO2, whatever the current level, so in ramp
        ' mode it shows the end value of the ramp.
        tbCO2Stop.Text = CType(dt.Rows(TotalLevels - 1).Item(4), String) ' Last Level
        tbH2O.Text = CType(dt.Rows(CurId).Item(5), String)
        tbLeafTemp.Text = CType(dt.Rows(CurId).Item(6), String)
        tbPAR.Text = CType(dt.Rows(CurId).Item(7), String)
        ' The ramp time is inverted from the row count: 76 levels gives 75 × 1.6 / 60 = 2 minutes,
        ' the same example as in DoTotalLevels_Ramp.
        tbRampTime.Text = CType(Math.Round((TotalLevels - 1) * 1.6 / 60.0, 2), String)
        Dim sMulticolor As String = CType(dt.Rows(CurId).Item(8), String)

        ' These values are used when the stored string does not split into exactly four parts. The
        ' part order red, green, blue, white matches the indices 0 to 3 that MergeColor uses.
        Dim sRed As String = "21"
        Dim sBlue As String = "39"
        Dim sGreen As String = "40"
        Dim sWhite As String = "0"
        Dim aParts() As String = Split(sMulticolor, "-")
        If aParts.GetLength(0) = 4 Then
            sRed = aParts(0)
            sGreen = aParts(1)
            sBlue = aParts(2)
            sWhite = aParts(3)
        End If
        tbRed.Text = sRed
        tbGreen.Text = sGreen
        tbBlue.Text = sBlue
        tbWhite.Text = sWhite

        Dim dTotalDuration As Double = 0.0
        If RampCheckBox.Checked = False Then
            ' Outside ramp mode the duration is summed up to the current level as time + records ×
            ' interval, using late-bound arithmetic on the row items. Two levels each with time
            ' 60, 3 records and interval 10 give 90 + 90 = 180 s, shown at level 2 as 0h 3m 0s.
            For i = 0 To CurId
                With dt
                    dTotalDuration += .Rows(i).Item(1) + (.Rows(i).Item(2) * .Rows(i).Item(3))
                End With
            Next
        Else
            ' In ramp mode the total is row 0's time plus the ramp seconds. The slope formula
            ' reduces to |stop - start| / ramp minutes, so 600 over 2 minutes shows 300.
            dSeconds = Double.Parse(tbRampTime.Text) * 60.0
            tbSlope.Text = CStr(Math.Round(Math.Abs((CType(tbCO2Stop.Text, Double) - CType(tbCO2.Text, Double)) * 1.6 / dSeconds) * 60.0 / 1.6, 2))
            dTotalDuration = CType(sTime, Double) + dSeconds
        End If

        ' Display total time
        Dim ts As New TimeSpan(0, 0, dTotalDuration)
        ' The first label covers elapsed time through the end of the current level; the ramp label
        ' covers the whole run.
        If RampCheckBox.Checked = False Then
            lblTotalTime.Text = String.Format("Total time through level end: {0}h {1}m {2}s", ts.Hours, ts.Minutes, ts.Seconds)
        Else
            lblTotalTime.Text = String.Format("Total time: {0}h {1}m {2}s", ts.Hours, ts.Minutes, ts.Seconds)
        End If

        ' dt now refers to the CFM table. The default rows are named Initial, Repeated and
        ' Concluding in item 2; most settings are set only on row 0, while rows 1 and 2 get a CFM
        ' name and row 2 a dark period.
        dt = mScriptData.GetCfmDT
        If dt.Rows.Count < 3 Then
            dt.Rows.Clear()
            ' Each row is created with only its first item set, and the other items are assigned
            ' by index below, so the table must have at least 15 columns.
            dt.Rows.Add(New Object() {"0"})
            dt.Rows.Add(New Object() {"0"})
            dt.Rows.Add(New Object() {"0"})
            dt.Rows(0).Item(2) = "Initial"
            dt.Rows(1).Item(2) = "Repeated"
            dt.Rows(2).Item(2) = "Concluding"
            dt.Rows(0).Item(0) = "0"
            dt.Rows(0).Item(1) = "-1"
            dt.Rows(0).Item(3) = "Fv/Fm"
            dt.Rows(1).Item(3) = "phiPSII-SP"
            dt.Rows(2).Item(3) = "FoP"
            dt.Rows(0).Item(4) = "5"
            dt.Rows(2).Item(4) = "30"
            dt.Rows(0).Item(5) = "50"
            dt.Rows(0).Item(6) = "4"
            dt.Rows(0).Item(7) = "1"
            dt.Rows(0).Item(8) = "9000"
            dt.Rows(0).Item(9) = "0.3"
            dt.Rows(0).Item(10) = "9000"
            dt.Rows(0).Item(11) = "9000"
            dt.Rows(0).Item(12) = "9000"
            dt.Rows(0).Item(13) = ""
            dt.Rows(0).Item(14) = ""
        End If
        Dim sValue As String = ""
        ' Items 0 and 1 of row 0 act as flags: "0" unchecks, any other value checks, and a value
        ' that cannot be cast to String unchecks. The default rows store "-1" in item 1, so that
        ' box starts checked.
        Try
            sValue = CType(dt.Rows(0).Item(0), String)
            If sValue = "0" Then
                chkbxCfmRaw.Checked = False
            Else
                chkbxCfmRaw.Checked = True
            End If
        Catch ex As Exception
            chkbxCfmRaw.Checked = False
        End Try

        Try
            sValue = CType(dt.Rows(0).Item(1), String)
            If sValue = "0" Then
                chkbxPhotosynth.Checked = False
            Else
                chkbxPhotosynth.Checked = True
            End If
        Catch ex As Exception
            chkbxPhotosynth.Checked = False
        End Try


        ' A stored CFM name is selected only if the combo lists it; otherwise the first entry is
        ' selected. These selections raise Cfm_Changed, which under mLoading only updates the dark
        ' period boxes.
        Try
            sValue = CType(dt.Rows(0).Item(3), String)
            If cbInitialCfm.Items.Contains(sValue) Then
                cbInitialCfm.SelectedItem = sValue
            Else
                cbInitialCfm.SelectedIndex = 0
            End If
        Catch ex As Exception
            cbInitialCfm.SelectedIndex = 0
        End Try

        Try
            sValue = CType(dt.Rows(1).Item(3), String)
            If cbRepeatedCfm.Items.Contains(sValue) Then
                cbRepeatedCfm.SelectedItem = sValue
            Else
                cbRepeatedCfm.SelectedIndex = 0
            End If
        Catch ex As Exception
            cbRepeatedCfm.SelectedIndex = 0
        End Try

        Try
            sValue = CType(dt.Rows(2).Item(3), String)
            If cbTerminalCfm.Items.Contains(sValue) Then
                cbTerminalCfm.SelectedItem = sValue
            Else
                cbTerminalCfm.SelectedIndex = 0
            End If
        Catch ex As Exception
            cbTerminalCfm.SelectedIndex = 0
        End Try


        ' Each remaining CFM field is copied as text, or left blank when the item cannot be cast
        ' to String.
        Try
            sValue = CType(dt.Rows(0).Item(4), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbDarkPeriod.Text = sValue
        ' Dark Period
        If cbInitialCfm.SelectedItem = "Fv/Fm" Then
            tbDarkPeriod.Enabled = True
        Else
            tbDarkPeriod.Enabled = False
        End If

        Try
            sValue = CType(dt.Rows(2).Item(4), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbTerminalDarkPeriod.Text = sValue
        ' Dark Period
        If cbTerminalCfm.SelectedItem = "Fv/Fm" Then
            tbTerminalDarkPeriod.Enabled = True
        Else
            tbTerminalDarkPeriod.Enabled = False
        End If


        Try
            sValue = CType(dt.Rows(0).Item(5), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbModLightGain.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(6), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbModLightLevel.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(7), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbSatPulseDuration.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(8), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbSatPulseIntensity.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(9), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbMultiDuration.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(10), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbStep1Intensity.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(11), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbStep2Intensity.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(12), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbStep3Intensity.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(13), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbStep4Intensity.Text = sValue

        Try
            sValue = CType(dt.Rows(0).Item(14), String)
        Catch ex As Exception
            sValue = ""
        End Try
        tbStep5Intensity.Text = sValue

        ' Cleared last so that edits the user makes from now on are written back and mark the
        ' script modified.
        mLoading = False

    End Sub ' SetupControlsFromDT

    ''' <summary>
    ''' Loads the selected script from the path stored under its name in m_nvcScripts. If the level
    ''' is already 1 the controls are refreshed directly; otherwise setting the box to "1" raises
    ''' tbCurrentLevel_TextChanged, which refreshes them. Modified is cleared last, so a freshly
    ''' loaded script counts as unchanged.
    ''' </summary>
    Private Sub cbDescription_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDescription.SelectedIndexChanged
        Dim sScriptName As String = CType(cbDescription.SelectedItem, String)
        Dim sPath As String = m_nvcScripts.Get(sScriptName)
        ' The dataset is cleared first so that rows of the previous script are not merged with the
        ' ones read from the file.
        mScriptData.GetDS().Clear()
        mScriptData.GetDS.ReadXml(sPath)
        If CurrentLevelId = 1 Then
            SetupControlsFromDT()
        Else
            CurrentLevelId = 1
            tbCurrentLevel.Text = CType(CurrentLevelId, String)
        End If
        Modified = False
    End Sub ' cbDescription_SelectedIndexChanged

    Private Sub tbCurrentLevel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCurrentLevel.GotFocus
        ' Selecting everything lets a typed number replace the old one instead of being appended
        ' to it.
        tbCurrentLevel.SelectAll()
    End Sub ' tbCurrentLevel_GotFocus

    ''' <summary>
    ''' Clamps a typed level to the range 1 to TotalLevels, with a message when it is too high,
    ''' moves the grid selection and reloads the controls. Text that will not parse, such as an
    ''' empty box while typing, is ignored. Correcting the box text here raises this handler once
    ''' more with the clamped value.
    ''' </summary>
    Private Sub tbCurrentLevel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCurrentLevel.TextChanged
        Dim iLevel As Int32 = 1
        If mLoading = False Then
            Try
                iLevel = Int32.Parse(tbCurrentLevel.Text)
                If iLevel < 1 Then
                    iLevel = 1
                    tbCurrentLevel.Text = CType(iLevel, String)
                End If
                ' The old row is unselected before CurrentLevelId changes, because the old index
                ' is not kept anywhere else.
                dgLevels.UnSelect(CurrentLevelId - 1)
                CurrentLevelId = iLevel
                If CurrentLevelId > TotalLevels Then
                    MessageBox.Show("Requested level exceeds Total Levels", "CIRAS-3")
                    CurrentLevelId = TotalLevels
                    tbCurrentLevel.Text = CType(CurrentLevelId, String)
                Else
                    CurrentLevelId = iLevel
                End If
                ' The grid rows are zero-based, while level numbers start at 1.
                dgLevels.CurrentRowIndex = CurrentLevelId - 1
                dgLevels.Select(CurrentLevelId - 1)

                SetupControlsFromDT()
            Catch ex As Exception

            End Try
        End If
    End Sub ' tbCurrentLevel_TextChanged

    Private Sub tb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                tbLTminus.GotFocus, tbLTplus.GotFocus, _
                                                tbPARminus.GotFocus, tbPARplus.GotFocus, _
                                                tbDarkPeriod.GotFocus, tbTerminalDarkPeriod.GotFocus, _
                                                tbModLightGain.GotFocus, tbModLightLevel.GotFocus, _
                                                tbSatPulseDuration.GotFocus, tbSatPulseIntensity.GotFocus, _
                                                tbMultiDuration.GotFocus, tbStep1Intensity.GotFocus, _
                                                tbStep2Intensity.GotFocus, tbStep3Intensity.GotFocus, _
                                                tbStep4Intensity.GotFocus, tbStep5Intensity.GotFocus

        Dim tb As TextBox = CType(sender, TextBox)
        tb.SelectAll()
    End Sub ' tb_GotFocus

    ''' <summary>
    ''' Writes an edited whole number into its column. In ramp mode it writes to every row;
    ''' otherwise it writes to the current level and all later ones, so an edit carries forward
    ''' through the script. Text that is not an integer fails the parse and writes nothing, yet
    ''' Modified is still set.
    ''' </summary>
    Private Sub Simple_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                tbRecsPerLevel.TextChanged, tbRecordInterval.TextChanged, _
                                                tbCO2.TextChanged, tbH2O.TextChanged, tbLeafTemp.TextChanged, tbPAR.TextChanged, _
                                                tbRed.TextChanged, tbGreen.TextChanged, tbBlue.TextChanged, tbWhite.TextChanged
        Dim tb As TextBox = CType(sender, TextBox)
        Dim index As Int32 = 0
        Dim iTempval As Int32
        Dim dt As DataTable = Nothing
        If mLoading = False Then
            Try
                ' set data row value and store in dataset copy
                dt = mScriptData.GetDataDT
                ' The parse only validates the text. The stored value is the text itself, or for
                ' colour boxes the merged colour string.
                iTempval = Int32.Parse(tb.Text)
                Dim sTempval As String = tb.Text
                If tb Is tbRecsPerLevel Then
                    index = 2
                ElseIf tb Is tbRecordInterval Then
                    index = 3
                ElseIf tb Is tbCO2 Then
                    index = 4
                ElseIf tb Is tbH2O Then
                    index = 5
                ElseIf tb Is tbLeafTemp Then
                    index = 6
                ElseIf tb Is tbPAR Then
                    index = 7
                ElseIf tb Is tbRed Then
                    ' Example: with the current row holding "21-40-39-0", typing 50 in green gives
                    ' "21-50-39-0". That whole string then replaces item 8 in every row that gets
                    ' written, not just the green part.
                    sTempval = MergeColor(0, iTempval)
                    index = 8
                ElseIf tb Is tbGreen Then
                    sTempval = MergeColor(1, iTempval)
                    index = 8
                ElseIf tb Is tbBlue Then
                    sTempval = MergeColor(2, iTempval)
                    index = 8
                ElseIf tb Is tbWhite Then
                    sTempval = MergeColor(3, iTempval)
                    index = 8
                End If

                If RampCheckBox.Checked = True Then
                    For i = 0 To TotalLevels - 1
                        dt.Rows(i).Item(index) = sTempval
                    Next
                Else
                    For i = CurrentLevelId - 1 To TotalLevels - 1
                        dt.Rows(i).Item(index) = sTempval
                    Next
                End If
            Catch ex As Exception

            End Try
            Modified = True
        End If
    End Sub ' Simple_TextChanged

    ''' <summary>
    ''' Replaces one dash-separated part of the current row's colour string and returns the result
    ''' without storing it. An index outside 0 to 3 returns the string unchanged. A string with too
    ''' few parts throws, which Simple_TextChanged catches, so nothing is written.
    ''' </summary>
    Private Function MergeColor(ByVal aColorIndex As Int32, ByVal aValue As Int32) As String
        Dim sCurrent As String = ""
        ' Set the new value in the dataset
        Dim dt As DataTable = mScriptData.GetDataDT
        sCurrent = CType(dt.Rows(CurrentLevelId - 1).Item(8), String)
        If aColorIndex >= 0 AndAlso aColorIndex <= 3 Then
            Dim aColors() As String = sCurrent.Split("-")
            aColors(aColorIndex) = CType(aValue, String)
            sCurrent = String.Join("-", aColors)
        End If
        Return sCurrent
    End Function ' MergeColor

    ''' <summary>
    ''' The time goes only into the current row, unlike the boxes in Simple_TextChanged, which write
    ''' forward. In ramp mode the controls are reloaded so the total time reflects the change.
    ''' </summary>
    Private Sub tbACCInterval_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbACCInterval.TextChanged
        Dim dt As DataTable = Nothing
        If mLoading = False Then
            Try
                ' set data row value and store in dataset copy
                dt = mScriptData.GetDataDT
                Integer.Parse(tbACCInterval.Text)
                dt.Rows(CurrentLevelId - 1).Item(1) = tbACCInterval.Text
                If RampCheckBox.Checked = True Then
                    SetupControlsFromDT()
                End If
            Catch ex As Exception
            End Try

            Modified = True
        End If
    End Sub ' ACCInterval_TextChanged

    ''' <summary>
    ''' The increase/decrease boxes are not used; they stay disabled as the designer creates them.
    ''' </summary>
    Private Sub DisableIncDecControls()
        tbCO2plus.Enabled = False
        tbCO2minus.Enabled = False
        tbH2Oplus.Enabled = False
        tbH2Ominus.Enabled = False
        tbLTplus.Enabled = False
        tbLTminus.Enabled = False
        tbPARplus.Enabled = False
        tbPARminus.Enabled = False
    End Sub ' DisableIncDecControls

    ''' <summary>
    ''' Ramp mode shows the ramp controls in place of the CO2 and H2O increase/decrease boxes, which
    ''' sit at the same places, and lists only the RAMP scripts; the other mode does the reverse and
    ''' lists the rest. The first script of the new list is then shown.
    ''' </summary>
    Private Sub RampCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RampCheckBox.Click
        For Each c As Control In New Control() {tbCO2Stop, lblCO2Stop, Label15, tbRampTime, lblStopSize, Label14, CalculateBtn, tbSlope, Label16, Label17}
            c.Visible = RampCheckBox.Checked
        Next
        For Each c As Control In New Control() {Label1, tbCO2plus, Label2, tbCO2minus, Label4, tbH2Oplus, Label3, tbH2Ominus}
            c.Visible = Not RampCheckBox.Checked
        Next
        ' The script list is rebuilt for the new mode before a script is chosen from it.
        SetupRspComboFromFiles()
        If cbDescription.Items.Count > 0 Then
            ' Selecting the first entry raises cbDescription_SelectedIndexChanged, which loads
            ' that script whenever this changes the selection.
            cbDescription.SelectedIndex = 0
        End If
    End Sub ' RampCheckBox_Click

    ''' <summary>
    ''' A new stop value or ramp time needs the levels rebuilt, which Update Levels does.
    ''' </summary>
    Private Sub RampSetting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCO2Stop.TextChanged, tbRampTime.TextChanged
        ' Scripts load with mLoading set, so only user edits enable the button.
        If mLoading = False Then
            CalculateBtn.Enabled = True
        End If
    End Sub ' RampSetting_TextChanged

    Private Sub CalculateBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalculateBtn.Click
        ' The controls are reloaded after the rebuild because the rows now differ. The displayed
        ' ramp time is recomputed from the level count: 2.05 minutes gives round(76.875) + 1 = 78
        ' levels, and 77 × 1.6 / 60 then shows 2.05.
        DoTotalLevels_Ramp()
        SetupControlsFromDT()
    End Sub ' CalculateBtn_Click

    ''' <summary>
    ''' The CFM values reach the CFM table when the script is validated for saving
    ''' (ScriptsCfmFormValidated); an edit here only marks the script modified. The dark period
    ''' boxes are enabled only for "Fv/Fm", as SetupControlsFromDT does.
    ''' </summary>
    Private Sub Cfm_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                cbInitialCfm.SelectedIndexChanged, cbRepeatedCfm.SelectedIndexChanged, _
                                                cbTerminalCfm.SelectedIndexChanged, _
                                                chkbxCfmRaw.CheckedChanged, chkbxPhotosynth.CheckedChanged, _
                                                tbDarkPeriod.TextChanged, tbTerminalDarkPeriod.TextChanged, _
                                                tbModLightGain.TextChanged, tbModLightLevel.TextChanged, _
                                                tbSatPulseDuration.TextChanged, tbSatPulseIntensity.TextChanged, _
                                                tbMultiDuration.TextChanged, tbStep1Intensity.TextChanged, _
                                                tbStep2Intensity.TextChanged, tbStep3Intensity.TextChanged, _
                                                tbStep4Intensity.TextChanged, tbStep5Intensity.TextChanged, _
                                                tbLTminus.TextChanged, tbLTplus.TextChanged, _
                                                tbPARminus.TextChanged, tbPARplus.TextChanged, tbPARminus.Validated
        ' The dark period boxes are updated even while loading; only setting Modified waits until
        ' mLoading is False.
        tbDarkPeriod.Enabled = cbInitialCfm.SelectedItem = "Fv/Fm"
        tbTerminalDarkPeriod.Enabled = cbTerminalCfm.SelectedItem = "Fv/Fm"
        If mLoading = False Then
            Modified = True
        End If
    End Sub ' Cfm_Changed

#End Region ' Methods

End Class
