' Windows Forms user control for choosing which user variables fill five slots and how three
' graphs are set up: each graph's Y and X variable, X span and axis limits. On load it binds every
' combo box to a list in Globals, copies the five slot indices and the three graph records
' (through Clone) from the settings object given to the constructor, and fills the boxes. After
' that, each change handler writes the new value into gSettingsControl.Settings, calls
' SettingsModified, and usually mirrors it into the local copies. The mEditting flag is the shared
' guard: while it is True, handlers ignore events raised by the control's own assignments, so it
' must be raised before such assignments and cleared after. For each graph, a Y index of 0
' disables the graph's other fields; otherwise an X index of 0 enables the span box and any other
' X index enables the X min/max boxes instead.
Option Strict On
Public Class UserVarsControl
    ''' <summary>
    ''' Working copies of the three graph records. Load replaces these New instances with the
    ''' results of Clone on mGlobalSettings.mUserVarGD(0), (1) and (2), and the handlers keep them
    ''' in step with what they write to settings.
    ''' </summary>
    Public mG1Data As New CirasUserVarGraphData
    Public mG2Data As New CirasUserVarGraphData
    Public mG3Data As New CirasUserVarGraphData
    ''' <summary>
    ''' Selected index for each user-variable slot; entries 0 to 4 belong to cbVar1 to cbVar5. The
    ''' handlers compare the box against these to skip events that select the same item again.
    ''' </summary>
    Public mUserVarNI(4) As Integer
    Public mGlobalSettings As CirasLcsSettings
    ''' <summary>
    ''' Set to False when a graph's X variable changes, or when its Y variable changes to a nonzero
    ''' index; nothing in this class sets it back to True.
    ''' </summary>
    Public mKeepGraphs As Boolean = True
    ''' <summary>
    ''' Re-entrancy guard for the handlers. It starts True so that events raised while the designer
    ''' builds the controls and while Load binds and fills them are not written to settings.
    ''' </summary>
    Private mEditting As Boolean = True
    ''' <summary>
    ''' Returns True only for the listed separator strings and the literal "Auto", which this class
    ''' uses as the marker for an automatic axis limit; any other text gives False.
    ''' </summary>
    Private Function AutoEquiv(ByVal aString As String) As Boolean
        AutoEquiv = False
        Select Case aString
            Case ",", "+", "-", ".", " ", "Auto"
                AutoEquiv = True
        End Select
    End Function
    ''' <summary>
    ''' The settings object must be supplied here because Load reads mGlobalSettings without a null
    ''' check, and Load runs after construction.
    ''' </summary>
    Sub New(ByVal aSettings As CirasLcsSettings)
        mEditting = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mGlobalSettings = aSettings
    End Sub
    ''' <summary>
    ''' Fills the control from the settings in a fixed order: bind the lists, copy indices and graph
    ''' records, set selections, set texts, then set Enabled states. mEditting is kept True
    ''' throughout so that the events these assignments raise are ignored, and it is cleared only on
    ''' the last line.
    ''' </summary>
    Private Sub UserVarsControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        mEditting = True
        ' Binding a DataSource can itself raise SelectedIndexChanged, which is one reason the
        ' guard must already be up.
        cbVar1.DataSource = Globals.gUVN_Y1
        cbVar1.DisplayMember = "LongName"
        cbVar2.DataSource = Globals.gUVN_Y2
        cbVar2.DisplayMember = "LongName"
        cbVar3.DataSource = Globals.gUVN_Y3
        cbVar3.DisplayMember = "LongName"
        cbVar4.DataSource = Globals.gUVN_Y4
        cbVar4.DisplayMember = "LongName"
        cbVar5.DataSource = Globals.gUVN_Y5
        cbVar5.DisplayMember = "LongName"

        cbG1X.DataSource = Globals.gUVN_G1X
        cbG1X.DisplayMember = "LongName"
        cbG1Y.DataSource = Globals.gUVN_G1Y
        cbG1Y.DisplayMember = "LongName"
        cbG2X.DataSource = Globals.gUVN_G2X
        cbG2X.DisplayMember = "LongName"
        cbG2Y.DataSource = Globals.gUVN_G2Y
        cbG2Y.DisplayMember = "LongName"
        cbG3X.DataSource = Globals.gUVN_G3X
        cbG3X.DisplayMember = "LongName"
        cbG3Y.DataSource = Globals.gUVN_G3Y
        cbG3Y.DisplayMember = "LongName"

        ' The indices are copied before the selections are set, because the SelectedIndex
        ' assignments below read these locals rather than the settings.
        mUserVarNI(0) = mGlobalSettings.mUserVarNI(0)
        mUserVarNI(1) = mGlobalSettings.mUserVarNI(1)
        mUserVarNI(2) = mGlobalSettings.mUserVarNI(2)
        mUserVarNI(3) = mGlobalSettings.mUserVarNI(3)
        mUserVarNI(4) = mGlobalSettings.mUserVarNI(4)
        ' The graph records come from Clone; after this point the handlers update mGnData and
        ' gSettingsControl.Settings as two separate targets.
        mG1Data = mGlobalSettings.mUserVarGD(0).Clone
        mG2Data = mGlobalSettings.mUserVarGD(1).Clone
        mG3Data = mGlobalSettings.mUserVarGD(2).Clone

        ' ComboBox throws if SelectedIndex is outside the bound list, so each stored index must
        ' fit the matching Globals list.
        cbVar1.SelectedIndex = mUserVarNI(0)
        cbVar2.SelectedIndex = mUserVarNI(1)
        cbVar3.SelectedIndex = mUserVarNI(2)
        cbVar4.SelectedIndex = mUserVarNI(3)
        cbVar5.SelectedIndex = mUserVarNI(4)
        cbG1X.SelectedIndex = mG1Data.XIndex
        cbG1Y.SelectedIndex = mG1Data.YIndex
        cbG2X.SelectedIndex = mG2Data.XIndex
        cbG2Y.SelectedIndex = mG2Data.YIndex
        cbG3X.SelectedIndex = mG3Data.XIndex
        cbG3Y.SelectedIndex = mG3Data.YIndex
        mEditting = True
        ' The span is shown as an integer; FormValidated later accepts only whole numbers from 2
        ' to 60 in these boxes.
        tbG1XSpan.Text = CStr(mG1Data.XSpanIndex)
        tbG2XSpan.Text = CStr(mG2Data.XSpanIndex)
        tbG3XSpan.Text = CStr(mG3Data.XSpanIndex)
        ' A blank limit is replaced in the record itself, not only in the box, so the record and
        ' the box both read "Auto" from here on.
        If (mG1Data.YMax = "") Then mG1Data.YMax = "Auto"
        If (mG1Data.YMin = "") Then mG1Data.YMin = "Auto"
        If (mG1Data.XMax = "") Then mG1Data.XMax = "Auto"
        If (mG1Data.XMin = "") Then mG1Data.XMin = "Auto"
        mEditting = True
        ' Setting Text raises TextChanged; with mEditting True those handlers return without
        ' writing to settings.
        tbG1YMax.Text = mG1Data.YMax
        tbG1YMin.Text = mG1Data.YMin
        tbG1XMax.Text = mG1Data.XMax
        tbG1XMin.Text = mG1Data.XMin
        If (mG2Data.YMax = "") Then mG2Data.YMax = "Auto"
        If (mG2Data.YMin = "") Then mG2Data.YMin = "Auto"
        If (mG2Data.XMax = "") Then mG2Data.XMax = "Auto"
        If (mG2Data.XMin = "") Then mG2Data.XMin = "Auto"
        tbG2YMax.Text = mG2Data.YMax
        tbG2YMin.Text = mG2Data.YMin
        tbG2XMax.Text = mG2Data.XMax
        tbG2XMin.Text = mG2Data.XMin
        If (mG3Data.YMax = "") Then mG3Data.YMax = "Auto"
        If (mG3Data.YMin = "") Then mG3Data.YMin = "Auto"
        If (mG3Data.XMax = "") Then mG3Data.XMax = "Auto"
        If (mG3Data.XMin = "") Then mG3Data.XMin = "Auto"
        tbG3YMax.Text = mG3Data.YMax
        tbG3YMin.Text = mG3Data.YMin
        tbG3XMax.Text = mG3Data.XMax
        tbG3XMin.Text = mG3Data.XMin


        ' Graph 1 on/off rule: Y index 0 disables its limits, X selector and span. Otherwise, X
        ' index 0 enables the span box and disables X min/max, and any other X index does the
        ' reverse.
        If (mG1Data.YIndex = 0) Then
            tbG1YMax.Enabled = False
            tbG1YMin.Enabled = False
            cbG1X.Enabled = False
            tbG1XSpan.Enabled = False
            tbG1XMax.Enabled = False
            tbG1XMin.Enabled = False
        Else
            cbG1X.Enabled = True
            If (mG1Data.XIndex = 0) Then
                tbG1XSpan.Enabled = True
                tbG1XMin.Enabled = False
                tbG1XMax.Enabled = False
            Else
                tbG1XSpan.Enabled = False
                tbG1XMin.Enabled = True
                tbG1XMax.Enabled = True
            End If
        End If

        ' Same rule as graph 1, applied to graph 2's boxes.
        If (mG2Data.YIndex = 0) Then
            tbG2YMax.Enabled = False
            tbG2YMin.Enabled = False
            tbG2XMin.Enabled = False
            cbG2X.Enabled = False
            tbG2XMax.Enabled = False
            tbG2XSpan.Enabled = False
        Else
            cbG2X.Enabled = True
            If (mG2Data.XIndex = 0) Then
                tbG2XSpan.Enabled = True
                tbG2XMin.Enabled = False
                tbG2XMax.Enabled = False
            Else
                tbG2XSpan.Enabled = False
                tbG2XMin.Enabled = True
                tbG2XMax.Enabled = True
            End If
        End If

        ' Same rule as graph 1, applied to graph 3's boxes.
        If (mG3Data.YIndex = 0) Then
            tbG3YMax.Enabled = False
            tbG3YMin.Enabled = False
            cbG3X.Enabled = False
            tbG3XMax.Enabled = False
            tbG3XSpan.Enabled = False
            tbG3XMin.Enabled = False
        Else
            cbG3X.Enabled = True
            If (mG3Data.XIndex = 0) Then
                tbG3XSpan.Enabled = True
                tbG3XMin.Enabled = False
                tbG3XMax.Enabled = False
            Else
                tbG3XSpan.Enabled = False
                tbG3XMin.Enabled = True
                tbG3XMax.Enabled = True
            End If
        End If
        ' From here on, user edits pass the guard and reach the settings.
        mEditting = False
    End Sub

    ''' <summary>
    ''' Handles a new Y variable for graph 1. It stores the index in gSettingsControl.Settings,
    ''' flags the settings as modified, mirrors the index into mG1Data, then reapplies the same
    ''' Enabled rules as Load. The inequality test drops events that reselect the current item.
    ''' </summary>
    Private Sub cbG1Y_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbG1Y.SelectedIndexChanged
        If (Not mEditting) Then
            If (mG1Data.YIndex <> cbG1Y.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarGD(0).YIndex = cbG1Y.SelectedIndex
                gSettingsControl.SettingsModified()
                mG1Data.YIndex = cbG1Y.SelectedIndex
                ' Raised before the X min/max boxes are refilled below, so their TextChanged
                ' handlers do not write those same values back to settings.
                mEditting = True
                ' For example, switching from index 3 to 0 disables every other graph 1 field;
                ' switching from 0 to 3 enables the Y limits and then picks span or X limits from
                ' mG1Data.XIndex.
                If (mG1Data.YIndex = 0) Then
                    tbG1YMax.Enabled = False
                    tbG1YMin.Enabled = False
                    cbG1X.Enabled = False
                    tbG1XMin.Enabled = False
                    tbG1XMax.Enabled = False
                    tbG1XSpan.Enabled = False
                Else
                    ' Only choosing a real Y variable clears mKeepGraphs; choosing index 0 leaves
                    ' it unchanged.
                    mKeepGraphs = False
                    tbG1YMax.Enabled = True
                    tbG1YMin.Enabled = True
                    cbG1X.Enabled = True
                    If (mG1Data.XIndex = 0) Then
                        tbG1XSpan.Enabled = True
                        tbG1XMin.Enabled = False
                        tbG1XMax.Enabled = False
                    Else
                        tbG1XSpan.Enabled = False
                        tbG1XMin.Enabled = True
                        tbG1XMax.Enabled = True
                        ' Refreshes the X limit boxes that have just been enabled from the values
                        ' held in mG1Data.
                        tbG1XMin.Text = mG1Data.XMin
                        tbG1XMax.Text = mG1Data.XMax
                    End If
                End If
                mEditting = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Graph 2 counterpart of cbG1Y_SelectedIndexChanged, writing to mUserVarGD(1) and mG2Data.
    ''' </summary>
    Private Sub cbG2Y_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbG2Y.SelectedIndexChanged
        If (Not mEditting) Then
            If (mG2Data.YIndex <> cbG2Y.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarGD(1).YIndex = cbG2Y.SelectedIndex
                gSettingsControl.SettingsModified()
                mEditting = True
                mG2Data.YIndex = cbG2Y.SelectedIndex
                If (mG2Data.YIndex = 0) Then
                    tbG2YMax.Enabled = False
                    tbG2YMin.Enabled = False
                    cbG2X.Enabled = False
                    tbG2XMin.Enabled = False
                    tbG2XMax.Enabled = False
                    tbG2XSpan.Enabled = False
                Else
                    ' As for graph 1, only a nonzero Y choice clears mKeepGraphs.
                    mKeepGraphs = False
                    tbG2YMax.Enabled = True
                    tbG2YMin.Enabled = True
                    cbG2X.Enabled = True
                    If (mG2Data.XIndex = 0) Then
                        tbG2XSpan.Enabled = True
                        tbG2XMin.Enabled = False
                        tbG2XMax.Enabled = False
                    Else
                        tbG2XSpan.Enabled = False
                        tbG2XMin.Enabled = True
                        tbG2XMax.Enabled = True
                        tbG2XMin.Text = mG2Data.XMin
                        tbG2XMax.Text = mG2Data.XMax
                    End If
                End If
                mEditting = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Graph 3 counterpart of cbG1Y_SelectedIndexChanged, writing to mUserVarGD(2) and mG3Data.
    ''' </summary>
    Private Sub cbG3Y_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbG3Y.SelectedIndexChanged
        If (Not mEditting) Then
            If (mG3Data.YIndex <> cbG3Y.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarGD(2).YIndex = cbG3Y.SelectedIndex
                gSettingsControl.SettingsModified()
                mEditting = True
                mG3Data.YIndex = cbG3Y.SelectedIndex
                If (mG3Data.YIndex = 0) Then
                    tbG3YMax.Enabled = False
                    tbG3YMin.Enabled = False
                    cbG3X.Enabled = False
                    tbG3XMin.Enabled = False
                    tbG3XMax.Enabled = False
                    tbG3XSpan.Enabled = False
                Else
                    ' As for graph 1, only a nonzero Y choice clears mKeepGraphs.
                    mKeepGraphs = False
                    tbG3YMax.Enabled = True
                    tbG3YMin.Enabled = True
                    cbG3X.Enabled = True
                    If (mG3Data.XIndex = 0) Then
                        tbG3XSpan.Enabled = True
                        tbG3XMin.Enabled = False
                        tbG3XMax.Enabled = False
                    Else
                        tbG3XSpan.Enabled = False
                        tbG3XMin.Enabled = True
                        tbG3XMax.Enabled = True
                        tbG3XMin.Text = mG3Data.XMin
                        tbG3XMax.Text = mG3Data.XMax
                    End If
                End If
                mEditting = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles a new X variable for graph 1. It clears mKeepGraphs, stores the index in settings
    ''' and mG1Data, then switches between the span box (X index 0) and the X min/max boxes,
    ''' refilling the latter from mG1Data.
    ''' </summary>
    Private Sub cbG1X_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbG1X.SelectedIndexChanged
        If (Not mEditting) Then
            If (mG1Data.XIndex <> cbG1X.SelectedIndex) Then
                ' Raised first so the text refills below do not go through the TextChanged
                ' handlers.
                mEditting = True
                mKeepGraphs = False
                gSettingsControl.Settings.mUserVarGD(0).XIndex = cbG1X.SelectedIndex
                gSettingsControl.SettingsModified()
                mG1Data.XIndex = cbG1X.SelectedIndex
                If (mG1Data.XIndex = 0) Then
                    tbG1XSpan.Enabled = True
                    tbG1XMin.Enabled = False
                    tbG1XMax.Enabled = False
                Else
                    tbG1XSpan.Enabled = False
                    tbG1XMin.Enabled = True
                    tbG1XMax.Enabled = True
                    tbG1XMin.Text = mG1Data.XMin
                    tbG1XMax.Text = mG1Data.XMax
                End If
                mEditting = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Graph 2 counterpart of cbG1X_SelectedIndexChanged. Unlike the other handlers, it runs
    ''' without checking mEditting, and it sets mEditting to False when it finishes.
    ''' </summary>
    Private Sub cbG2X_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbG2X.SelectedIndexChanged
        If (mG2Data.XIndex <> cbG2X.SelectedIndex) Then
            mKeepGraphs = False
            gSettingsControl.Settings.mUserVarGD(1).XIndex = cbG2X.SelectedIndex
            gSettingsControl.SettingsModified()
            mEditting = True
            mG2Data.XIndex = cbG2X.SelectedIndex
            If (mG2Data.XIndex = 0) Then
                tbG2XSpan.Enabled = True
                tbG2XMin.Enabled = False
                tbG2XMax.Enabled = False
            Else
                tbG2XSpan.Enabled = False
                tbG2XMin.Enabled = True
                tbG2XMax.Enabled = True
                tbG2XMin.Text = mG2Data.XMin
                tbG2XMax.Text = mG2Data.XMax
            End If
            mEditting = False
        End If
    End Sub

    ''' <summary>
    ''' Graph 3 counterpart of cbG1X_SelectedIndexChanged, writing to mUserVarGD(2) and mG3Data.
    ''' </summary>
    Private Sub cbG3X_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbG3X.SelectedIndexChanged
        If (Not mEditting) Then
            If (mG3Data.XIndex <> cbG3X.SelectedIndex) Then
                mKeepGraphs = False
                gSettingsControl.Settings.mUserVarGD(2).XIndex = cbG3X.SelectedIndex
                gSettingsControl.SettingsModified()
                mEditting = True
                mG3Data.XIndex = cbG3X.SelectedIndex
                If (mG3Data.XIndex = 0) Then
                    tbG3XSpan.Enabled = True
                    tbG3XMin.Enabled = False
                    tbG3XMax.Enabled = False
                Else
                    tbG3XSpan.Enabled = False
                    tbG3XMin.Enabled = True
                    tbG3XMax.Enabled = True
                    tbG3XMin.Text = mG3Data.XMin
                    tbG3XMax.Text = mG3Data.XMax
                End If
                mEditting = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus lets typing replace the old value, such as "Auto", in one
    ''' go. The other GotFocus handlers below do the same for the X max, Y min, Y max and span boxes
    ''' of all three graphs.
    ''' </summary>
    Private Sub tbG1XMin_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XMin.GotFocus
        tbG1XMin.SelectAll()
    End Sub
    Private Sub tbG2XMin_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XMin.GotFocus
        tbG2XMin.SelectAll()
    End Sub
    Private Sub tbG3XMin_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XMin.GotFocus
        tbG3XMin.SelectAll()
    End Sub


    Private Sub tbG1XMax_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XMax.GotFocus
        tbG1XMax.SelectAll()
    End Sub
    Private Sub tbG2XMax_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XMax.GotFocus
        tbG2XMax.SelectAll()
    End Sub
    Private Sub tbG3XMax_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XMax.GotFocus
        tbG3XMax.SelectAll()
    End Sub

    Private Sub tbG1YMin_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1YMin.GotFocus
        tbG1YMin.SelectAll()
    End Sub
    Private Sub tbG2YMin_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2YMin.GotFocus
        tbG2YMin.SelectAll()
    End Sub
    Private Sub tbG3YMin_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3YMin.GotFocus
        tbG3YMin.SelectAll()
    End Sub

    Private Sub tbG1YMax_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1YMax.GotFocus
        tbG1YMax.SelectAll()
    End Sub
    Private Sub tbG2YMax_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2YMax.GotFocus
        tbG2YMax.SelectAll()
    End Sub
    Private Sub tbG3YMax_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3YMax.GotFocus
        tbG3YMax.SelectAll()
    End Sub

    ''' <summary>
    ''' The span boxes get the same select-all behaviour, so a new span such as 30 replaces the old
    ''' one directly.
    ''' </summary>
    Private Sub tbG1XSpan_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XSpan.GotFocus
        tbG1XSpan.SelectAll()
    End Sub
    Private Sub tbG2XSpan_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XSpan.GotFocus
        tbG2XSpan.SelectAll()
    End Sub
    Private Sub tbG3XSpan_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XSpan.GotFocus
        tbG3XSpan.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs after the box has passed validation on leaving focus. Text that Double.Parse rejects
    ''' under the current culture, such as "abc", is replaced with "Auto", while valid numbers are
    ''' left exactly as typed. The replacement raises TextChanged, which stores "Auto" in settings
    ''' when mEditting is False. The eleven handlers below apply this rule to the other limit boxes.
    ''' </summary>
    Private Sub tbG1YMin_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1YMin.Validated
        Try
            Double.Parse(tbG1YMin.Text)
        Catch ex As Exception
            tbG1YMin.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG1YMax_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1YMax.Validated
        Try
            Double.Parse(tbG1YMax.Text)
        Catch ex As Exception
            tbG1YMax.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG1XMin_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XMin.Validated
        Try
            Double.Parse(tbG1XMin.Text)
        Catch ex As Exception
            tbG1XMin.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG1XMax_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XMax.Validated
        Try
            Double.Parse(tbG1XMax.Text)
        Catch ex As Exception
            tbG1XMax.Text = "Auto"
        End Try
    End Sub

    ''' <summary>
    ''' The graph 2 limit boxes follow the same parse-or-"Auto" rule.
    ''' </summary>
    Private Sub tbG2YMin_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2YMin.Validated
        Try
            Double.Parse(tbG2YMin.Text)
        Catch ex As Exception
            tbG2YMin.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG2YMax_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2YMax.Validated
        Try
            Double.Parse(tbG2YMax.Text)
        Catch ex As Exception
            tbG2YMax.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG2XMin_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XMin.Validated
        Try
            Double.Parse(tbG2XMin.Text)
        Catch ex As Exception
            tbG2XMin.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG2XMax_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XMax.Validated
        Try
            Double.Parse(tbG2XMax.Text)
        Catch ex As Exception
            tbG2XMax.Text = "Auto"
        End Try
    End Sub

    ''' <summary>
    ''' The graph 3 limit boxes follow the same parse-or-"Auto" rule.
    ''' </summary>
    Private Sub tbG3YMin_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3YMin.Validated
        Try
            Double.Parse(tbG3YMin.Text)
        Catch ex As Exception
            tbG3YMin.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG3YMax_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3YMax.Validated
        Try
            Double.Parse(tbG3YMax.Text)
        Catch ex As Exception
            tbG3YMax.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG3XMin_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XMin.Validated
        Try
            Double.Parse(tbG3XMin.Text)
        Catch ex As Exception
            tbG3XMin.Text = "Auto"
        End Try
    End Sub
    Private Sub tbG3XMax_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XMax.Validated
        Try
            Double.Parse(tbG3XMax.Text)
        Catch ex As Exception
            tbG3XMax.Text = "Auto"
        End Try
    End Sub
    ''' <summary>
    ''' Stores slot 1's chosen variable in settings, flags the settings as modified, then updates
    ''' mUserVarNI(0). The cbVar2 to cbVar5 handlers below repeat this for indices 1 to 4.
    ''' </summary>
    Private Sub cbVar1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbVar1.SelectedIndexChanged
        If (Not mEditting) Then
            If (mUserVarNI(0) <> cbVar1.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarNI(0) = cbVar1.SelectedIndex
                gSettingsControl.SettingsModified()
                mUserVarNI(0) = cbVar1.SelectedIndex
            End If
        End If
    End Sub
    Private Sub cbVar2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbVar2.SelectedIndexChanged
        If (Not mEditting) Then
            If (mUserVarNI(1) <> cbVar2.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarNI(1) = cbVar2.SelectedIndex
                gSettingsControl.SettingsModified()
                mUserVarNI(1) = cbVar2.SelectedIndex
            End If
        End If
    End Sub
    Private Sub cbVar3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbVar3.SelectedIndexChanged
        If (Not mEditting) Then
            If (mUserVarNI(2) <> cbVar3.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarNI(2) = cbVar3.SelectedIndex
                gSettingsControl.SettingsModified()
                mUserVarNI(2) = cbVar3.SelectedIndex
            End If
        End If
    End Sub
    Private Sub cbVar4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbVar4.SelectedIndexChanged
        If (Not mEditting) Then
            If (mUserVarNI(3) <> cbVar4.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarNI(3) = cbVar4.SelectedIndex
                gSettingsControl.SettingsModified()
                mUserVarNI(3) = cbVar4.SelectedIndex
            End If
        End If
    End Sub
    Private Sub cbVar5_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbVar5.SelectedIndexChanged
        If (Not mEditting) Then
            If (mUserVarNI(4) <> cbVar5.SelectedIndex) Then
                gSettingsControl.Settings.mUserVarNI(4) = cbVar5.SelectedIndex
                gSettingsControl.SettingsModified()
                mUserVarNI(4) = cbVar5.SelectedIndex
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks each graph box and copies its value into mG1Data, mG2Data and mG3Data, graph by
    ''' graph, in the order Y min, Y max, X span, X min, X max. Each step runs only while the result
    ''' is still True, so the first out-of-range span stops all later steps and leaves their boxes
    ''' and records unchanged. Only a span can fail the check; an unparseable limit is turned into
    ''' "Auto" instead. Only the local records are updated here, not gSettingsControl.Settings.
    ''' </summary>
    Private Function FormValidated() As Boolean
        FormValidated = True

        ' Shared by the three span checks below.
        Dim nowXSpan As Integer = 0

        If (FormValidated) Then
            Try
                Double.Parse(tbG1YMin.Text)
            Catch ex As Exception
                tbG1YMin.Text = "Auto"
            End Try
            ' Limits are copied as text, so a record holds either the number string as typed or
            ' "Auto".
            If (mG1Data.YMin <> tbG1YMin.Text) Then mG1Data.YMin = tbG1YMin.Text
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG1YMax.Text)
            Catch ex As Exception
                tbG1YMax.Text = "Auto"
            End Try
            If (mG1Data.YMax <> tbG1YMax.Text) Then mG1Data.YMax = tbG1YMax.Text
        End If

        ' Span rule: text that Integer.Parse rejects becomes 10, which is in range and is written
        ' back, so "abc" or "2.5" leaves the box showing "10" and XSpanIndex at 10. A value below
        ' 2 or above 60, such as 1 or 75, makes the result False and moves focus to the box, whose
        ' text stays as typed.
        If (FormValidated) Then
            Try
                nowXSpan = Integer.Parse(tbG1XSpan.Text)
            Catch ex As Exception
                nowXSpan = 10
            End Try
            If (nowXSpan < 2) Then
                nowXSpan = 2
                FormValidated = False
                tbG1XSpan.Focus()
            ElseIf (nowXSpan > 60) Then
                nowXSpan = 60
                FormValidated = False
                tbG1XSpan.Focus()
            Else
                tbG1XSpan.Text = CStr(nowXSpan)
                ' The box text was just written from an integer, so CDbl and CInt both succeed.
                ' For example, " 7" is parsed as 7 and the box then shows "7".
                If (mG1Data.XSpanIndex <> CDbl(tbG1XSpan.Text)) Then mG1Data.XSpanIndex = CInt(tbG1XSpan.Text)
            End If
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG1XMin.Text)
            Catch ex As Exception
                tbG1XMin.Text = "Auto"
            End Try
            If (mG1Data.XMin <> tbG1XMin.Text) Then mG1Data.XMin = tbG1XMin.Text
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG1XMax.Text)
            Catch ex As Exception
                tbG1XMax.Text = "Auto"
            End Try
            If (mG1Data.XMax <> tbG1XMax.Text) Then mG1Data.XMax = tbG1XMax.Text
        End If

        ' Graph 2 goes through the same five steps, but only when every graph 1 step has passed.
        If (FormValidated) Then
            Try
                Double.Parse(tbG2YMin.Text)
            Catch ex As Exception
                tbG2YMin.Text = "Auto"
            End Try
            If (mG2Data.YMin <> tbG2YMin.Text) Then mG2Data.YMin = tbG2YMin.Text
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG2YMax.Text)
            Catch ex As Exception
                tbG2YMax.Text = "Auto"
            End Try
            If (mG2Data.YMax <> tbG2YMax.Text) Then mG2Data.YMax = tbG2YMax.Text
        End If
        ' Same span rule as graph 1: unparseable text becomes 10, and values outside 2 to 60 stop
        ' the checks and focus tbG2XSpan.
        If (FormValidated) Then
            Try
                nowXSpan = Integer.Parse(tbG2XSpan.Text)
            Catch ex As Exception
                nowXSpan = 10
            End Try
            If (nowXSpan < 2) Then
                nowXSpan = 2
                FormValidated = False
                tbG2XSpan.Focus()
            ElseIf (nowXSpan > 60) Then
                nowXSpan = 60
                FormValidated = False
                tbG2XSpan.Focus()
            Else
                tbG2XSpan.Text = CStr(nowXSpan)
                If (mG2Data.XSpanIndex <> CDbl(tbG2XSpan.Text)) Then mG2Data.XSpanIndex = CInt(tbG2XSpan.Text)
            End If
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG2XMin.Text)
            Catch ex As Exception
                tbG2XMin.Text = "Auto"
            End Try
            If (mG2Data.XMin <> tbG2XMin.Text) Then mG2Data.XMin = tbG2XMin.Text
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG2XMax.Text)
            Catch ex As Exception
                tbG2XMax.Text = "Auto"
            End Try
            If (mG2Data.XMax <> tbG2XMax.Text) Then mG2Data.XMax = tbG2XMax.Text
        End If

        ' Graph 3's steps run only when both earlier graphs passed.
        If (FormValidated) Then
            Try
                Double.Parse(tbG3YMin.Text)
            Catch ex As Exception
                tbG3YMin.Text = "Auto"
            End Try
            If (mG3Data.YMin <> tbG3YMin.Text) Then mG3Data.YMin = tbG3YMin.Text
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG3YMax.Text)
            Catch ex As Exception
                tbG3YMax.Text = "Auto"
            End Try
            If (mG3Data.YMax <> tbG3YMax.Text) Then mG3Data.YMax = tbG3YMax.Text
        End If
        ' Same span rule as graph 1: unparseable text becomes 10, and values outside 2 to 60 stop
        ' the checks and focus tbG3XSpan.
        If (FormValidated) Then
            Try
                nowXSpan = Integer.Parse(tbG3XSpan.Text)
            Catch ex As Exception
                nowXSpan = 10
            End Try
            If (nowXSpan < 2) Then
                nowXSpan = 2
                FormValidated = False
                tbG3XSpan.Focus()
            ElseIf (nowXSpan > 60) Then
                nowXSpan = 60
                FormValidated = False
                tbG3XSpan.Focus()
            Else
                tbG3XSpan.Text = CStr(nowXSpan)
                If (mG3Data.XSpanIndex <> CDbl(tbG3XSpan.Text)) Then mG3Data.XSpanIndex = CInt(tbG3XSpan.Text)
            End If
        End If


        If (FormValidated) Then
            Try
                Double.Parse(tbG3XMin.Text)
            Catch ex As Exception
                tbG3XMin.Text = "Auto"
            End Try
            If (mG3Data.XMin <> tbG3XMin.Text) Then mG3Data.XMin = tbG3XMin.Text
        End If
        If (FormValidated) Then
            Try
                Double.Parse(tbG3XMax.Text)
            Catch ex As Exception
                tbG3XMax.Text = "Auto"
            End Try
            If (mG3Data.XMax <> tbG3XMax.Text) Then mG3Data.XMax = tbG3XMax.Text
        End If

    End Function


    ''' <summary>
    ''' Each change to graph 1's Y min box goes straight to the settings record and is flagged as
    ''' modified. mG1Data.YMin is not changed here; it is copied from the box only in FormValidated.
    ''' </summary>
    Private Sub tbG1YMin_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1YMin.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(0).YMin = tbG1YMin.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Same as the Y min box: only the settings record gets the text, and mG1Data.YMax waits for
    ''' FormValidated.
    ''' </summary>
    Private Sub tbG1YMax_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1YMax.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(0).YMax = tbG1YMax.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Writes the span to settings on every change, without the 2 to 60 check that FormValidated
    ''' applies. Text that Integer.Parse rejects is stored as 2, so a lone "-" records 2 while "75"
    ''' records 75. mG1Data.XSpanIndex is not changed here.
    ''' </summary>
    Private Sub tbG1XSpan_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XSpan.TextChanged
        If (Not mEditting) Then
            Dim nowX As Integer
            Try
                nowX = Integer.Parse(tbG1XSpan.Text)
            Catch ex As Exception
                nowX = 2
            End Try
            gSettingsControl.Settings.mUserVarGD(0).XSpanIndex = nowX
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Y limits, X limit edits are also mirrored into mG1Data, so the cbG1Y and cbG1X
    ''' handlers refill these boxes with the latest text.
    ''' </summary>
    Private Sub tbG1XMin_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XMin.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(0).XMin = tbG1XMin.Text
            mG1Data.XMin = tbG1XMin.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Same double write as X min: settings record and mG1Data both get the new text.
    ''' </summary>
    Private Sub tbG1XMax_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG1XMax.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(0).XMax = tbG1XMax.Text
            mG1Data.XMax = tbG1XMax.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 2 counterpart of the graph 1 Y min handler; only mUserVarGD(1) is written.
    ''' </summary>
    Private Sub tbG2YMin_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2YMin.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(1).YMin = tbG2YMin.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 2 counterpart of the graph 1 Y max handler; only mUserVarGD(1) is written.
    ''' </summary>
    Private Sub tbG2YMax_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2YMax.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(1).YMax = tbG2YMax.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Same span handling as graph 1: no range check, and unparseable text is stored as 2 in
    ''' mUserVarGD(1).
    ''' </summary>
    Private Sub tbG2XSpan_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XSpan.TextChanged
        If (Not mEditting) Then
            Dim nowX As Integer
            Try
                nowX = Integer.Parse(tbG2XSpan.Text)
            Catch ex As Exception
                nowX = 2
            End Try
            gSettingsControl.Settings.mUserVarGD(1).XSpanIndex = nowX
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 2 X min edits go to both mUserVarGD(1) and mG2Data, as for graph 1.
    ''' </summary>
    Private Sub tbG2XMin_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XMin.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(1).XMin = tbG2XMin.Text
            mG2Data.XMin = tbG2XMin.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 2 X max edits go to both mUserVarGD(1) and mG2Data.
    ''' </summary>
    Private Sub tbG2XMax_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG2XMax.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(1).XMax = tbG2XMax.Text
            mG2Data.XMax = tbG2XMax.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 3 counterpart of the graph 1 Y min handler; only mUserVarGD(2) is written.
    ''' </summary>
    Private Sub tbG3YMin_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3YMin.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(2).YMin = tbG3YMin.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 3 counterpart of the graph 1 Y max handler; only mUserVarGD(2) is written.
    ''' </summary>
    Private Sub tbG3YMax_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3YMax.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(2).YMax = tbG3YMax.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Same span handling as graph 1: no range check, and unparseable text is stored as 2 in
    ''' mUserVarGD(2).
    ''' </summary>
    Private Sub tbG3XSpan_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XSpan.TextChanged
        If (Not mEditting) Then
            Dim nowX As Integer
            Try
                nowX = Integer.Parse(tbG3XSpan.Text)
            Catch ex As Exception
                nowX = 2
            End Try
            gSettingsControl.Settings.mUserVarGD(2).XSpanIndex = nowX
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 3 X min edits go to both mUserVarGD(2) and mG3Data, so cbG3X and cbG3Y refill the box
    ''' with this text.
    ''' </summary>
    Private Sub tbG3XMin_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XMin.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(2).XMin = tbG3XMin.Text
            mG3Data.XMin = tbG3XMin.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

    ''' <summary>
    ''' Graph 3 X max edits go to both mUserVarGD(2) and mG3Data.
    ''' </summary>
    Private Sub tbG3XMax_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbG3XMax.TextChanged
        If (Not mEditting) Then
            gSettingsControl.Settings.mUserVarGD(2).XMax = tbG3XMax.Text
            mG3Data.XMax = tbG3XMax.Text
            gSettingsControl.SettingsModified()
        End If
    End Sub

End Class
