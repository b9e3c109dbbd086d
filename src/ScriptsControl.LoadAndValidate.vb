Option Strict On

Imports System.IO

Partial Public Class ScriptsControl
    Inherits System.Windows.Forms.UserControl

    '-----------------------------------------------------------------------
    ' Properties
    '-----------------------------------------------------------------------
    Public Property Modified() As Boolean
        Get
            Return mModified
        End Get
        Set(ByVal Value As Boolean)
            mModified = Value

            ' With no selection, the title shows "No scripts found".
            Dim strScriptName As String = "No scripts found"
            If cbDescription.SelectedIndex <> -1 Then
                strScriptName = cbDescription.SelectedItem.ToString()
            End If
            ' The main form title is rewritten on every set, even when the value has not changed.
            If mModified Then
                Globals.gMainForm.Text = "Script file: " & strScriptName & " - Modified"
            Else
                Globals.gMainForm.Text = "Script file: " & strScriptName
            End If
        End Set
    End Property

    Public Property CurrentLevelId() As Int32
        Get
            Return mCurrentLevelId
        End Get
        Set(ByVal Value As Int32)
            mCurrentLevelId = Value
        End Set
    End Property

    Public Property TotalLevels() As Int32
        Get
            Return mTotalLevels
        End Get
        Set(ByVal Value As Int32)
            mTotalLevels = Value
        End Set
    End Property

    '-----------------------------------------------------------------------
    ' Methods
    '-----------------------------------------------------------------------

    Private Sub ScriptsControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is set for the whole setup and cleared only at the end, so that handlers can
        ' tell setup changes from user edits.
        mLoading = True

        mScriptData = New RspScriptData

        ' Now setup the datagrid to present the data
        dgLevels.DataSource = mScriptData.GetDataDT 'given to the dgLevels for viewing of the table

        ' Setup CIRAS3 tab
        SetupRspComboFromFiles()

        ' Setting SelectedIndex to 0 on an empty list would throw, so an empty folder leaves no
        ' selection.
        If cbDescription.Items.Count > 0 Then
            cbDescription.SelectedIndex = 0
        End If

        ' Cleared after the first script is selected, so that the title shows the unmodified name.
        Modified = False

        mLoading = False
    End Sub


    Private Sub SetupRspComboFromFiles()
        ' Open each xml file in the default folder and use its file name as the ComboBox list

        Dim strScriptDescription As String = ""
        ' A three-letter extension pattern such as "*.xml" also matches longer extensions that
        ' begin with it. That is a known behavior of Directory.GetFiles.
        Dim aryFiles As String() = Directory.GetFiles(Globals.gDefaultScriptsFolder, "*.xml")
        Dim strFile As String

        For Each strFile In aryFiles
            Try
                ' Every file is read into the same shared data set only to prove that it loads. A
                ' file that throws is logged, shown in the status, and left out of the list.
                mScriptData.GetDS.Clear() 'when loading a new file, clears the column names first
                mScriptData.GetDS.ReadXml(strFile)

                strScriptDescription = Path.GetFileNameWithoutExtension(strFile)
                ' Keyed by file name without extension. An existing key is overwritten, and keys
                ' from earlier calls stay because the collection is not cleared here.
                m_nvcScripts(strScriptDescription) = strFile
            Catch ex As Exception
                'NOTE: We can end up here if the WS2 file's tables don't match the WS3 file's
                Dim strError As String = ex.Message & " for file " & Path.GetFileName(strFile)
                LogFile.DebugLogWriteLineTS(strError, Globals.ETrace.eNone)
                Globals.gMainForm.QueStatus(strError, 1)
            End Try
        Next

        Dim aryScripts() As String
        aryScripts = m_nvcScripts.AllKeys()
        ' The sort order uses the default culture-aware string comparison.
        Array.Sort(aryScripts)

        cbDescription.Items.Clear()
        For Each strScriptDescription In aryScripts
            ' "RAMP" is matched case-insensitively anywhere in the name. Every loaded script lands
            ' in exactly one of the two lists, depending on the check box.
            If RampCheckBox.Checked Then
                If strScriptDescription.IndexOf("RAMP", 0, StringComparison.CurrentCultureIgnoreCase) > -1 Then
                    cbDescription.Items.Add(strScriptDescription)
                End If
            Else
                If strScriptDescription.IndexOf("RAMP", 0, StringComparison.CurrentCultureIgnoreCase) = -1 Then
                    cbDescription.Items.Add(strScriptDescription)
                End If
            End If
        Next

        ' This counts whatever rows the data set holds after the loop, not the rows of the script
        ' that ends up selected.
        TotalLevels = mScriptData.GetDataDT.Rows.Count
        tbTotalLevels.Text = CStr(TotalLevels)
    End Sub

    '----------------------------
    'View Data Grid stuff to validate and add
    Public Function ValidateScript() As List(Of String)
        'Verify that all the cells and info is good
        'return list of errors if bad
        Dim errorList As New List(Of String)

        ' A value still being typed in the levels box is handled before the table is read, so that
        ' validation sees the current level count.
        If tbTotalLevels.Focused Then
            Me.DoTotalLevels()
        End If

        ' Validate the table right now
        errorList = Me.ScriptsDataTableValidated()

        ' Copy/validate the CFM form
        errorList.AddRange(Me.ScriptsCfmFormValidated())

        Return errorList
    End Function

    ''' <summary>
    ''' Each value is written into the CFM table as soon as it passes its check, even if other
    ''' fields fail. A field that fails keeps whatever value the table already held. Rows 0, 1 and 2
    ''' must exist: row 0 holds the initial settings and most of the pulse settings, row 1 holds the
    ''' repeated CFM, and row 2 holds the terminal CFM.
    ''' </summary>
    Private Function ScriptsCfmFormValidated() As List(Of String)
        Dim cfmDT As DataTable ' This is set to the DT from RspScriptData;
        'once set it changed the corresponding DT down there
        Dim flt As Double
        Dim inte As Int32
        Dim QueueIntensity As Queue(Of Int32)
        Dim errorList As New List(Of String)

        cfmDT = mScriptData.GetCfmDT
        Dim s As String = ""
        flt = 0.0
        inte = 0

        ' Flags are stored as -1 for YES and 0 for NO
        If chkbxCfmRaw.Checked Then
            inte = -1
        Else
            inte = 0
        End If
        ' Flags are written as -1 or 0 into columns 0 and 1 of row 0.
        cfmDT.Rows(0)(0) = inte

        If chkbxPhotosynth.Checked Then
            inte = -1
        Else
            inte = 0
        End If
        cfmDT.Rows(0)(1) = inte

        ' Validate the initial CFM
        s = CStr(cbInitialCfm.SelectedItem)
        cfmDT.Rows(0)(3) = s

        ' Validate the repeated CFM
        s = CStr(cbRepeatedCfm.SelectedItem)
        cfmDT.Rows(1)(3) = s

        ' Validate the terminal CFM
        s = CStr(cbTerminalCfm.SelectedItem)
        cfmDT.Rows(2)(3) = s


        ' Validate/add the Dark Period(s)

        Try
            inte = System.Int32.Parse(tbDarkPeriod.Text)
        Catch ex As Exception
            inte = 0
        End Try

        ' Unparseable text becomes 0, which is below the minimum, so it is reported as out of
        ' range.
        If inte < 1 OrElse inte > 9999 Then
            errorList.Add("Initial dark period must be between 1 and 9999 minutes.")
        Else
            cfmDT.Rows(0)(4) = inte
        End If
        Try
            inte = System.Int32.Parse(tbTerminalDarkPeriod.Text)
        Catch ex As Exception
            inte = 0
        End Try

        If inte < 1 OrElse inte > 9999 Then
            errorList.Add("Concluding dark period must be between 1 and 9999 minutes.")
        Else
            cfmDT.Rows(2)(4) = inte
        End If

        ' Validate/add the Modulation Light gain
        Try
            ' Text that will not parse becomes -1, below the range, so it is reported rather than
            ' stored as a gain of 0; the same applies to single pulse intensity.
            inte = System.Int32.Parse(tbModLightGain.Text)
        Catch ex As Exception
            inte = -1
        End Try

        If inte < 0 OrElse inte > 99 Then
            errorList.Add("Modulation light gain must be between 0 and 99%.")
        Else
            cfmDT.Rows(0)(5) = inte
        End If

        ' Validate/add the Modulation Light level (just want ints in the range 1-4)
        Try
            inte = System.Int32.Parse(tbModLightLevel.Text)
        Catch ex As Exception
            inte = 0
        End Try

        If inte < 1 OrElse inte > 4 Then
            errorList.Add("Modulation light level must be between 1 and 4.")
        Else
            cfmDT.Rows(0)(6) = inte
        End If

        ' Validate/add the Saturation Pulse duration (0.1-2 seconds)
        Try
            ' Double.Parse uses the current culture, so the decimal separator the user must type
            ' depends on the machine settings.
            flt = System.Double.Parse(tbSatPulseDuration.Text)
        Catch ex As Exception
            flt = 0.0
        End Try

        ' Same fallback as above: text that fails to parse becomes 0.0 and is rejected by the 0.1
        ' lower bound.
        If flt < 0.1 OrElse flt > 2 Then
            errorList.Add("Single pulse duration must be between .1 and 2 seconds.")
        Else
            cfmDT.Rows(0)(7) = flt
        End If

        ' Validate/add the single Saturation Pulse intensity
        Try
            inte = System.Int32.Parse(tbSatPulseIntensity.Text)
        Catch ex As Exception
            inte = -1
        End Try

        If inte < 0 OrElse inte > 10000 Then
            errorList.Add("Single pulse intensity must be between 0 and 10000.")
        Else
            cfmDT.Rows(0)(8) = inte
        End If

        ' Validate/add the Saturation Pulse multiduration (0.3 - 2 seconds)
        Try
            flt = System.Double.Parse(tbMultiDuration.Text)
        Catch ex As Exception
            flt = 0.0
        End Try

        If flt < 0.3 OrElse flt > 2 Then
            errorList.Add("MultiPulse step duration must be between .3s and 2s.")
        Else
            cfmDT.Rows(0)(9) = flt
        End If

        ' Now deal with the step intensities.
        ' Rules: for now, only values between 0 and 10000 allowed.
        ' must have 3 or more nonzero steps
        ' nonzero steps are kept in order, zero steps are skipped
        ' pad out to 5 steps with 0's
        ' Validate each step individually, saving values in a Queue
        QueueIntensity = New Queue(Of Int32)

        ' Validate/add step 1 intensity
        Try
            ' Text that will not parse counts as 0. For a step, that means it is silently skipped
            ' rather than reported.
            inte = System.Int32.Parse(tbStep1Intensity.Text)
        Catch ex As Exception
            inte = 0
        End Try

        If inte < 0 OrElse inte > 10000 Then
            errorList.Add("MultiPulse step 1 intensity must be between 0 and 10000.")
        ElseIf inte > 0 Then
            QueueIntensity.Enqueue(inte)
        End If

        ' Validate/add step 2 intensity
        Try
            inte = System.Int32.Parse(tbStep2Intensity.Text)
        Catch ex As Exception
            inte = 0
        End Try

        If inte < 0 OrElse inte > 10000 Then
            errorList.Add("MultiPulse step 2 intensity must be between 0 and 10000.")
        ElseIf inte > 0 Then
            QueueIntensity.Enqueue(inte)
        End If

        ' Validate/add step 3 intensity
        Try
            inte = System.Int32.Parse(tbStep3Intensity.Text)
        Catch ex As Exception
            inte = 0
        End Try

        If inte < 0 OrElse inte > 10000 Then
            errorList.Add("MultiPulse step 3 intensity must be between 0 and 10000.")
        ElseIf inte > 0 Then
            QueueIntensity.Enqueue(inte)
        End If

        ' Validate/add step 4 intensity
        Try
            inte = System.Int32.Parse(tbStep4Intensity.Text)
        Catch ex As Exception
            inte = 0
        End Try

        If inte < 0 OrElse inte > 10000 Then
            errorList.Add("MultiPulse step 4 intensity must be between 0 and 10000.")
        ElseIf inte > 0 Then
            QueueIntensity.Enqueue(inte)
        End If

        ' Validate/add step 5 intensity
        Try
            inte = System.Int32.Parse(tbStep5Intensity.Text)
        Catch ex As Exception
            inte = 0
        End Try

        If inte < 0 OrElse inte > 10000 Then
            errorList.Add("MultiPulse step 5 intensity must be between 0 and 10000.")
        ElseIf inte > 0 Then
            QueueIntensity.Enqueue(inte)
        End If

        ' Now copy the steps from our queue to the DataTable (pad with zeros at end)
        If QueueIntensity.Count >= 3 Then
            cfmDT.Rows(0)(10) = QueueIntensity.Dequeue
            cfmDT.Rows(0)(11) = QueueIntensity.Dequeue
            cfmDT.Rows(0)(12) = QueueIntensity.Dequeue
            If QueueIntensity.Count > 0 Then
                cfmDT.Rows(0)(13) = QueueIntensity.Dequeue
            Else
                cfmDT.Rows(0)(13) = 0
            End If
            If QueueIntensity.Count > 0 Then
                cfmDT.Rows(0)(14) = QueueIntensity.Dequeue
            Else
                cfmDT.Rows(0)(14) = 0
            End If
        Else
            errorList.Add("MultiPulse needs at least three step intensities greater than zero.")
        End If

        Return errorList
    End Function

    Private Function ScriptsDataTableValidated() As List(Of String)
        'Use the datagrid datatable to make sure all the data is good

        Dim flt As Double
        Dim inte As Int32
        Dim s As String
        Dim scriptDT As DataTable

        ' Set when the current check fails, and reset to False after its message is added, so that
        ' one cell's failure does not carry into the next check.
        Dim fError As Boolean = False 'flag set to true if Error on specified data
        ' This holds the level id from column 0 of each row and is used only in error messages.
        Dim strLevel As String = "1"
        Dim strColumnName As String = "rec time"
        Dim strErrorLoc As String = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
        Dim strErrorDetails As String = "Number must be >=1"

        Dim errorList As New List(Of String)

        scriptDT = mScriptData.GetDataDT
        Dim MyRow As DataRow
        s = ""
        flt = 0.0
        inte = 0

        ' Every cell of every level is checked, and errors are collected rather than stopping at
        ' the first one. Column indexes here must match both the DataTable and the grid column
        ' styles, because the header text for messages is read by the same index.
        For Each MyRow In scriptDT.Rows
            'go through row wise to validate every cell for every level of data
            ' Validate everything but color in this row (all numeric, 0<=x, but varying upper limits
            'Recording time (index=1), minimum=1. No upper limit.
            strLevel = MyRow(0).ToString() 'saved for error messages later
            fError = False

            inte = 1
            s = MyRow(inte).ToString()
            Try
                flt = Double.Parse(s)
                ' Written as Not (>= 1) so that a parsed NaN is also rejected, since NaN fails
                ' every comparison.
                If Not (flt >= 1) Then
                    fError = True
                End If
            Catch ex As Exception
                fError = True
            Finally
                If fError Then
                    strErrorDetails = "Number must be >=1"
                    ' This needs a table style named "CIRAS3ScriptLevelData" on the grid, or the
                    ' header lookup fails while an error is being reported.
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            End Try

            'Logging time (index=2), minimum=1. No upper limit
            inte = 2
            s = MyRow(inte).ToString()
            Try
                flt = Double.Parse(s)
                If Not (flt >= 1) Then
                    fError = True
                End If
            Catch ex As Exception
                fError = True
            Finally
                If fError Then
                    strErrorDetails = "Number must be >=1"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            End Try

            'Intervals time (index=3), minimum=1. No upper limit
            inte = 3
            s = MyRow(inte).ToString()
            Try
                flt = Double.Parse(s)
                If Not (flt >= 1) Then
                    fError = True
                End If
            Catch ex As Exception
                fError = True
            Finally
                If fError Then
                    strErrorDetails = "Number must be >=1"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            End Try

            'CO2 (index=4), upper limit is 2000, 0<=x<=2000
            inte = 4
            s = MyRow(inte).ToString()
            Try
                flt = Double.Parse(s)
                If flt < 0 OrElse flt > 2000 Then
                    fError = True
                End If
            Catch ex As Exception
                fError = True
            Finally
                If fError Then
                    strErrorDetails = "Number must be between 0 and 2000"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            End Try

            'H2O (index=5), upper limit is 100, 0<=x<=100
            inte = 5
            s = MyRow(inte).ToString()
            Try
                flt = Double.Parse(s)
                If flt < 0 OrElse flt > 100 Then
                    fError = True
                End If
            Catch ex As Exception
                fError = True
            Finally
                If fError Then
                    strErrorDetails = "Number must be between 0 and 100"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            End Try

            'Leaf temperature (index=6), upper limit is 49, 0<=x<=49
            inte = 6
            s = MyRow(inte).ToString()
            Try
                flt = Double.Parse(s)
                If flt < 0 OrElse flt > 49 Then
                    fError = True
                End If
            Catch ex As Exception
                fError = True
            Finally
                If fError Then
                    strErrorDetails = "Number must be between 0 and 49"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            End Try

            'PAR (index=7), upper limit is 2500, 0<=x<=2500
            inte = 7
            s = MyRow(inte).ToString()
            Try
                flt = Double.Parse(s)
                If flt < 0 OrElse flt > 2500 Then
                    fError = True
                End If
            Catch ex As Exception
                fError = True
            Finally
                If fError Then
                    strErrorDetails = "Number must be between 0 and 2500"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            End Try

            'color (index=8)
            inte = 8
            s = MyRow(inte).ToString()
            ' Parse each color field
            Dim aryColorPercent(3) As Double ' R,G,B,W
            ' Splitting on "-" means a negative percentage adds an extra part, so it fails as a
            ' format error rather than as a range error. For example "25-25-25-25" gives four
            ' parts, while "50-50-0" gives three.
            Dim aryStringPercent As String() = s.Split("-"c)
            ' A color must have exactly four parts: red, green, blue and white.
            If aryStringPercent.GetLength(0) <> 4 Then
                fError = True
                If fError Then
                    strErrorDetails = "Incorrect format, use 0-0-0-0"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                End If
            Else
                For index As Int32 = 0 To 3
                    Try
                        aryColorPercent(index) = Double.Parse(aryStringPercent(index))
                    Catch ex As Exception
                        ' Any part that will not parse sets the flag, and only one "needs to be a
                        ' number" message is added for the whole cell. The range and sum checks
                        ' are then skipped.
                        fError = True
                    End Try
                Next index

                If fError Then
                    strErrorDetails = "Color % needs to be a number"
                    strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                    strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                    errorList.Add(strErrorLoc & ", " & strErrorDetails)
                    fError = False
                Else
                    '--------------------------------
                    ' Min = 0, Max = 100 (Red)
                    If aryColorPercent(0) < 0 OrElse aryColorPercent(0) > 100 Then
                        fError = True
                        strErrorDetails = "Red must be between 0 and 100"
                        strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                        strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                        errorList.Add(strErrorLoc & ", " & strErrorDetails)
                        fError = False
                    End If

                    ' Green
                    If aryColorPercent(1) < 0 OrElse aryColorPercent(1) > 100 Then
                        fError = True
                        strErrorDetails = "Green must be between 0 and 100"
                        strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                        strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                        errorList.Add(strErrorLoc & ", " & strErrorDetails)
                        fError = False
                    End If

                    '--------------------------------
                    ' Blue
                    If aryColorPercent(2) < 0 OrElse aryColorPercent(2) > 100 Then
                        fError = True
                        strErrorDetails = "Blue must be between 0 and 100"
                        strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                        strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                        errorList.Add(strErrorLoc & ", " & strErrorDetails)
                        fError = False
                    End If

                    '--------------------------------
                    ' White
                    If aryColorPercent(3) < 0 OrElse aryColorPercent(3) > 100 Then
                        fError = True
                        strErrorDetails = "White must be between 0 and 100"
                        strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                        strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                        errorList.Add(strErrorLoc & ", " & strErrorDetails)
                        fError = False
                    End If

                    '--------------------------------
                    ' Sum to 100 check after we've verified each field separately
                    flt = aryColorPercent(0) + aryColorPercent(1) + aryColorPercent(2) + aryColorPercent(3)
                    ' The sum is checked only after all four parts have parsed. It is checked even
                    ' when a single part is out of range, so one bad value can add two messages.
                    ' Rounded first, so fractional shares that add up to 100 are not rejected for
                    ' the binary rounding of their sum.
                    If Math.Round(flt, 6) <> 100 Then
                        fError = True
                        strErrorDetails = "Sum of colors must equal 100"
                        strColumnName = Me.dgLevels.TableStyles.Item("CIRAS3ScriptLevelData").GridColumnStyles(inte).HeaderText
                        strErrorLoc = String.Format("Problem on level={0}, column={1}", strLevel, strColumnName)
                        errorList.Add(strErrorLoc & ", " & strErrorDetails)
                        fError = False
                    End If
                End If
            End If

        Next

        Return errorList
    End Function

    Private Sub tbTotalLevels_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTotalLevels.GotFocus
        ' When the user tabs to this, it makes sense to let them overwrite the value right away
        tbTotalLevels.SelectAll()
    End Sub

End Class
