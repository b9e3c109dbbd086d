' Hosts the main window of a desktop utility that edits settings and response-script XML files and
' copies them to a removable drive. On load it opens a debug log under a fixed subfolder of the
' user's Documents folder, then seeds per-user Settings and Response folders with template files
' from the application folder. The Settings and Scripts commands each place one editor control in
' the left panel of SplitContainer1, set gFileMode and enable Save and Save As. Save and Save As
' branch on gFileMode and read from whichever of gSettingsControl or gScriptsControl matches it,
' so a mode has to be chosen before either can run. The remote-display command probes for a device
' connection through the RAPI library before it starts a companion program from the application
' folder.
Imports System.Management
Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing.PrinterSettings
Imports System.Threading
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices
Imports System.ComponentModel


Public Class MainForm
    ''' <summary>
    ''' HRESULT success value. It is compared with hrRapiInit only after the init event has been
    ''' signalled.
    ''' </summary>
    Private Const S_OK As Integer = &H0

    ''' <summary>
    ''' Sequential layout with 4-byte packing keeps this structure in step with the native one
    ''' passed by reference to CeRapiInitEx. The caller must set cbSize to the marshaled size before
    ''' the call.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)> _
    Public Structure RAPIINIT
        Public cbSize As Integer
        ''' <summary>
        ''' Event handle filled in by CeRapiInitEx and signalled when initialisation finishes. It is
        ''' wrapped in a SafeWaitHandle so it can be waited on.
        ''' </summary>
        Public heRapiInit As IntPtr
        ''' <summary>
        ''' Result of the asynchronous initialisation. It is meaningful only once heRapiInit has
        ''' been signalled.
        ''' </summary>
        Public hrRapiInit As Integer
    End Structure

    ''' <summary>
    ''' Starts RAPI initialisation and returns without waiting for it to finish. Completion is
    ''' reported through the structure's event and result fields, and the remote-display handler
    ''' pairs each call with CeRapiUninit.
    ''' </summary>
    Declare Unicode Function CeRapiInitEx Lib "rapi.DLL" (ByRef pRapiInit As RAPIINIT) As Integer

    Declare Unicode Function CeRapiUninit Lib "rapi.DLL" () As Integer

    Private Sub MainForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        Select Case e.KeyChar
            ' Allowed keys are backspace, ".", digits 0 to 9, space, plus, minus and comma.
            ' Anything added here becomes typeable in every child editor.
            Case ControlChars.Back, "."c, "0"c To "9"c, " ", "+", "-", ","
                ' Leaving Handled False passes the character on to the focused control.
                e.Handled = False
            Case Else
                e.Handled = True
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End Select
    End Sub


    ''' <summary>
    ''' The order matters here. The log stream has to exist before DebugLogWriteLineTS writes the
    ''' start banner. The banner is written before gDebugLogLevel is loaded from settings and uses
    ''' eNone. InitTemplateFolders runs last, and it sets the default folders that the Settings and
    ''' Scripts browsers open in.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim msg As String

        ' get debug file parent directory
        '     = userprofile/MyDocuments 
        '     = %UserProfile%\Documents on Windows_7,
        '       but may end up being something like XP defaults:
        '     = %UserProfile%\My Documents
        Try

            ' CreateDirectory builds every missing parent and does nothing if the folder already
            ' exists. If it throws, gAppPath still holds the combined path, and the log open below
            ' then reports its own error.
            gAppPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\PelreZo\Ciras3_PC_Utility\Debug"
            Directory.CreateDirectory(gAppPath)
        Catch ex As Exception
            'best not to display warning on this error
        End Try

        ' open debug file stream for appending error messages
        Try
            ' When gnDebugLogOverwrite is zero, the existing log is appended to (the second
            ' argument is True). Any other value rotates the log: the previous log is copied over
            ' debugOLD.txt, replacing any earlier backup, and then a fresh log is created with
            ' append False.
            If gnDebugLogOverwrite = 0 Then
                ' normal logging to single file

                gswDebugLog = New StreamWriter(gAppPath + "\debuglog.txt", True, System.Text.Encoding.GetEncoding(1252))  ' default is utf-8, but we want ascii 1252
            Else
                ' save old log file before creating new log file

                If File.Exists(gAppPath + "\debuglog.txt") Then

                    Try     ' copy
                        ' If the copy fails, only a warning is shown, and the new log below is
                        ' still opened with append False. In that case the old contents are not
                        ' kept.
                        File.Copy(gAppPath + "\debuglog.txt", gAppPath + "\debugOLD.txt", True)
                    Catch ex As Exception
                        msg = "Not enough room for backup copy of error log."
                        MessageBox.Show(msg, "CIRAS-3 ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If

                gswDebugLog = New StreamWriter(gAppPath + "\debuglog.txt", False, System.Text.Encoding.GetEncoding(1252))  ' default is utf-8, but we want ascii 1252
            End If
        Catch ex As Exception
            msg = "Error opening debug log. May be write protected or in use by another program."
            MessageBox.Show(msg, "CIRAS-3 ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


        ' Save and Save As stay disabled until a settings or scripts folder has been chosen,
        ' because both handlers use the editor control that matches gFileMode.
        tsmiSave.Enabled = False
        tsmiSaveAs.Enabled = False

        DebugLogWriteLineTS("***** starting " & gAppName & " version " & gVersionNumber, ETrace.eNone)
        gDebugLogLevel = My.Settings.DebugLogLevel
        ' Publishes this form through a global so that other code can reach it.
        gMainForm = Me

        Me.Text = "CIRAS-3 PC Utility"
        ' Windows keeps the MDI client behind the other controls; Mono leaves it in front, where it
        ' would hide the editor panel.
        SplitContainer1.SendToBack()
        SplitContainer1.BringToFront()
        InitTemplateFolders()
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing banner that matches the start banner, so each session in the log is bracketed.
        DebugLogWriteLineTS("***** exiting " & gAppName & " version " & gVersionNumber, ETrace.eNone)
    End Sub

    Private Sub tsmiAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAbout.Click
        Dim about As AboutBox1

        about = New AboutBox1
        about.ShowDialog()
    End Sub

    Private Sub tsmiExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiExit.Click
        Me.Close()
    End Sub

    Public Sub QueStatus(ByVal aMsg As String, ByVal aLevel As Integer)
    End Sub

    Private Sub tsmiContents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiContents.Click
        Help.ShowHelp(Me, "HelpTest.chm", HelpNavigator.Topic, "Welcome.htm")
    End Sub

    ''' <summary>
    ''' Opens a folder browser that starts in the current default settings folder. Cancelling leaves
    ''' the shown editor and gFileMode as they were. On OK, the chosen folder is stored in the
    ''' global before the new SettingsControl is constructed.
    ''' </summary>
    Private Sub tsmiSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSettings.Click
        Dim fb As System.Windows.Forms.FolderBrowserDialog

        fb = New System.Windows.Forms.FolderBrowserDialog

        fb.SelectedPath = gDefaultSettingsFolder
        fb.Description = "Select the folder containing settings files."

        If fb.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not IsNothing(gSettingsControl) Then
                gSettingsControl.Dispose()
            End If
            gDefaultSettingsFolder = fb.SelectedPath

            ' Clearing Panel1 removes whichever editor was shown, so exactly one editor occupies
            ' the panel afterwards.
            SplitContainer1.Panel1.Controls.Clear()

            gSettingsControl = New SettingsControl()
            ' The AnchorStyles values are distinct bit flags, so adding them gives the same mask
            ' as Or. Anchoring on all four sides after sizing the control to Panel1 keeps it
            ' filling the panel when the window or splitter is resized.
            gSettingsControl.Anchor = System.Windows.Forms.AnchorStyles.Top + System.Windows.Forms.AnchorStyles.Bottom + System.Windows.Forms.AnchorStyles.Left + System.Windows.Forms.AnchorStyles.Right
            gSettingsControl.Size = SplitContainer1.Panel1.Size
            SplitContainer1.Panel1.Controls.Add(gSettingsControl)

            ' gFileMode tells Save and Save As to read from gSettingsControl.
            gFileMode = EFileMode.e_Settings
            tsmiSave.Enabled = True
            tsmiSaveAs.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the settings command, but it uses gDefaultScriptsFolder and ScriptsControl
    ''' and sets gFileMode to e_Scripts.
    ''' </summary>
    Private Sub tsmiScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiScript.Click
        Dim fb As System.Windows.Forms.FolderBrowserDialog

        fb = New System.Windows.Forms.FolderBrowserDialog
        fb.SelectedPath = gDefaultScriptsFolder
        fb.Description = "Select the folder containing script files"

        If fb.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not IsNothing(gScriptsControl) Then
                gScriptsControl.Dispose()
            End If
            gDefaultScriptsFolder = fb.SelectedPath

            SplitContainer1.Panel1.Controls.Clear()

            gScriptsControl = New ScriptsControl()
            gScriptsControl.Anchor = System.Windows.Forms.AnchorStyles.Top + System.Windows.Forms.AnchorStyles.Bottom + System.Windows.Forms.AnchorStyles.Left + System.Windows.Forms.AnchorStyles.Right
            gScriptsControl.Size = SplitContainer1.Panel1.Size
            SplitContainer1.Panel1.Controls.Add(gScriptsControl)

            gFileMode = EFileMode.e_Scripts
            tsmiSave.Enabled = True
            tsmiSaveAs.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Export has three steps: choose the file type, choose the files, then choose a drive. The
    ''' files are copied to CIRAS3\Settings or CIRAS3\Response under the drive root.
    ''' </summary>
    Private Sub tsmiExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExport.Click

        ' displays dialog that lets user select settings or scripts to export
        ' then browsing to select folder to export to
        Dim bSettings As Boolean = True
        ' bOK stays False for any UserSelection other than the two cases below, and then nothing
        ' further happens.
        Dim bOK As Boolean = False
        Dim dlg As ExportQueryDlg

        dlg = New ExportQueryDlg
        dlg.ShowDialog()
        Select Case dlg.UserSelection
            Case ExportQueryDlg.SelectionTypes.eSettings
                bSettings = True
                bOK = True
            Case ExportQueryDlg.SelectionTypes.eScripts
                bSettings = False
                bOK = True
        End Select

        dlg.Dispose()

        If bOK Then
            Dim fd As OpenFileDialog
            fd = New OpenFileDialog
            fd.CheckFileExists = True
            fd.Multiselect = True
            If bSettings Then
                fd.Filter = "CIRAS-3 Settings files(*.xml)|*.xml"
                fd.InitialDirectory = gDefaultSettingsFolder
            Else
                fd.Filter = "CIRAS-3 Scripts files(*.xml)|*.xml"
                fd.InitialDirectory = gDefaultScriptsFolder
            End If
            ' The list stays empty if the file dialog is cancelled, which skips the drive dialog.
            Dim lstFiles As List(Of String)
            lstFiles = New List(Of String)
            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each f As String In fd.FileNames
                    lstFiles.Add(f)
                Next
            End If
            fd.Dispose()

            If lstFiles.Count > 0 Then
                ' have one or more files to export
                ' now get the drive to copy to
                Dim usb As USBDlg
                usb = New USBDlg
                If usb.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    ' The drive letter is read from the third column (index 2) of the first
                    ' selected row. A row with fewer sub-items has no letter. For example, "E:"
                    ' becomes "E:\", and Path.Combine then gives "E:\CIRAS3\Settings".
                    If usb.lvDrives.SelectedItems(0).SubItems.Count > 2 Then
                        Dim szDrive As String = usb.lvDrives.SelectedItems(0).SubItems(2).Text
                        szDrive += "\"

                        ' determine if we need to create destination folder
                        Dim szPath As String = ""
                        If bSettings Then
                            szPath = Path.Combine(szDrive, "CIRAS3\Settings")
                        Else
                            szPath = Path.Combine(szDrive, "CIRAS3\Response")
                        End If
                        ' A failure to create the folder aborts the export before any file is
                        ' copied.
                        If Not Directory.Exists(szPath) Then
                            Try
                                Directory.CreateDirectory(szPath)
                            Catch e1 As Exception
                                MessageBox.Show("Error creating destination folder. Aborting.", "CIRAS-3 ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End Try
                        End If

                        ' copy files to destination folder
                        For Each f As String In lstFiles
                            ' check for existing conflicting files
                            Dim szFileOnly As String = Path.GetFileName(f)
                            Dim szFileExp As String = Path.Combine(szPath, szFileOnly)
                            ' Each file is handled on its own. Yes deletes the existing copy and
                            ' then copies, and No skips only that file. Any copy error ends the
                            ' whole export, and files already copied stay on the drive.
                            If File.Exists(szFileExp) Then
                                If MessageBox.Show("The file: " + szFileExp + " already exists on destination drive." + ControlChars.NewLine + " Do you wish to overwrite it?", "Name conflict", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                                    Try
                                        File.Delete(szFileExp)
                                        File.Copy(f, szFileExp)
                                    Catch e2 As Exception
                                        MessageBox.Show("Error overwriting file: " + f + ". May be write protected. Aborting export.", "CIRAS-3 ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Sub
                                    End Try
                                Else
                                    ' user said do not overwrite existing file, so skip it
                                End If
                            Else
                                ' no conflict, so do the copy
                                Try
                                    File.Copy(f, szFileExp)
                                Catch e3 As Exception
                                    MessageBox.Show("Error creating file: " + f + ". Aborting export.", "CIRAS-3 ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End Try
                            End If
                        Next f
                    Else
                        MessageBox.Show("Selected drive does not have drive letter and can not be used for export.", "CIRAS-3 ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If


                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes back to the file the current editor came from. When there is no such file, the work
    ''' is handed to the Save As handler with the same arguments.
    ''' </summary>
    Private Sub tsmiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSave.Click
        Dim szFile As String = ""
        Select Case gFileMode
            Case EFileMode.e_None

            Case EFileMode.e_Scripts
                ' first get file path
                Dim szPath As String = ""
                ' The script path is looked up in m_nvcScripts using the selected description
                ' text. With no selection, SelectedIndex is -1, szPath stays "", and Save As runs
                ' instead.
                If gScriptsControl.cbDescription.SelectedIndex <> -1 Then
                    szPath = gScriptsControl.m_nvcScripts.Item(gScriptsControl.cbDescription.SelectedItem.ToString())
                End If

                If szPath = "" Then
                    tsmiSaveAs_Click(sender, e)
                Else
                    ' first validate file to be written
                    Dim lsErrors As List(Of String) = gScriptsControl.ValidateScript()
                    If lsErrors.Count > 0 Then
                        Dim dlg As ValidationErrorsDlg = New ValidationErrorsDlg
                        dlg.tbErrors.Text = ""
                        For Each sz As String In lsErrors
                            dlg.tbErrors.Text += sz + ControlChars.NewLine
                        Next
                        dlg.ShowDialog()
                    Else
                        Dim result As DialogResult = DialogResult.Cancel
                        ' file exists, ask for overwrite
                        result = MessageBox.Show("Overwrite existing script file?  Hint: use File-SaveAs to change name.", "CIRAS-3", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If result = Windows.Forms.DialogResult.Yes Then
                            Try
                                ' create the file
                                gScriptsControl.mScriptData.GetDS().WriteXml(szPath)
                                MessageBox.Show("File " + szPath + " saved OK.")
                            Catch ex As Exception
                                MessageBox.Show("Error saving file.", "CIRAS-3", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        End If
                    End If

                End If

            Case EFileMode.e_Settings
                ' GetFileNameWithoutExtension removes both the folder and the extension. For
                ' example, "C:\x\tempsettings.xml" gives "tempsettings", which marks an unsaved
                ' template and sends the save to Save As.
                szFile = Path.GetFileNameWithoutExtension(gSettingsControl.Settings.SettingsFilePath)

                If szFile = "tempsettings" Then
                    tsmiSaveAs_Click(sender, e)
                Else
                    ' first validate file to be written
                    Dim lsErrors As List(Of String) = gSettingsControl.Settings.ValidateSettings()
                    If lsErrors.Count > 0 Then
                        Dim dlg As ValidationErrorsDlg = New ValidationErrorsDlg
                        dlg.tbErrors.Text = ""
                        For Each sz2 As String In lsErrors
                            dlg.tbErrors.Text += sz2 + ControlChars.NewLine
                        Next
                        dlg.ShowDialog()
                    Else
                        Dim result As DialogResult = DialogResult.Cancel
                        result = MessageBox.Show("Overwrite existing settings file?  Hint: use File-SaveAs to change name.", "CIRAS-3", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                        If result = Windows.Forms.DialogResult.Yes Then

                            ' Writes back to the loaded file. Success is judged only by the
                            ' Boolean it returns; there is no Try here.
                            If gSettingsControl.Settings.WriteSettingsFile(gSettingsControl.Settings.SettingsFilePath) Then
                                ' This message shows only the bare name, while the script branch
                                ' shows the full path.
                                MessageBox.Show("File " + szFile + " saved OK.")
                            Else
                                MessageBox.Show("Error saving file.", "CIRAS-3", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Validates first and exits on any error before a dialog appears. The save dialog opens in the
    ''' matching Documents subfolder, which is created if missing. A failure to create it is only
    ''' logged, and the dialog still opens. OverwritePrompt makes the dialog confirm replacing an
    ''' existing file.
    ''' </summary>
    Private Sub tsmiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSaveAs.Click
        Dim szFile As String = ""
        Select Case gFileMode
            Case EFileMode.e_None

            Case EFileMode.e_Scripts
                ' first validate file to be written
                Dim lsErrors As List(Of String) = gScriptsControl.ValidateScript()
                If lsErrors.Count > 0 Then
                    Dim dlg As ValidationErrorsDlg = New ValidationErrorsDlg
                    dlg.tbErrors.Text = ""
                    For Each sz As String In lsErrors
                        dlg.tbErrors.Text += sz + ControlChars.NewLine
                    Next
                    dlg.ShowDialog()
                    Exit Sub
                End If

                Dim sfl As SaveFileDialog
                sfl = New SaveFileDialog()
                sfl.FileName = ""
                ' With DefaultExt set, a name typed without an extension is saved with .xml added.
                sfl.DefaultExt = "xml"
                sfl.Filter = "Ciras3 response script files (*.xml)|*.xml"
                Dim szRoot As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                Dim szDir As String = szRoot + "\PelreZo\Ciras3_PC_Utility\" + "Response"
                If Not Directory.Exists(szDir) Then
                    Try
                        Directory.CreateDirectory(szDir)
                    Catch ex As Exception
                        DebugLogWriteLine("Exception creating dir= " & szDir, ETrace.eNone)
                    End Try
                End If
                sfl.InitialDirectory = szDir
                sfl.OverwritePrompt = True

                If sfl.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    szFile = sfl.FileName
                    Try
                        ' Any exception from the write is caught and shown as a generic error, and
                        ' the path the user chose is not retried.
                        gScriptsControl.mScriptData.GetDS().WriteXml(szFile)
                        MessageBox.Show("File " + szFile + " saved OK.")
                    Catch ex As Exception
                        MessageBox.Show("Error saving file.", "CIRAS-3", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else

                End If

            Case EFileMode.e_Settings
                'first validate components of settings
                Dim lsErrors As List(Of String) = gSettingsControl.Settings.ValidateSettings()
                If lsErrors.Count > 0 Then
                    Dim dlg As ValidationErrorsDlg = New ValidationErrorsDlg
                    dlg.tbErrors.Text = ""
                    For Each sz As String In lsErrors
                        dlg.tbErrors.Text += sz + ControlChars.NewLine
                    Next
                    dlg.ShowDialog()
                    Exit Sub
                End If

                Dim sfd As SaveFileDialog
                sfd = New SaveFileDialog()
                sfd.FileName = ""
                sfd.DefaultExt = "xml"
                sfd.Filter = "Ciras3 settings files (*.xml)|*.xml"
                Dim szRoot As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                Dim szDir As String = szRoot + "\PelreZo\Ciras3_PC_Utility\" + "Settings"
                If Not Directory.Exists(szDir) Then
                    Try
                        Directory.CreateDirectory(szDir)
                    Catch ex As Exception
                        DebugLogWriteLine("Exception creating dir= " & szDir, ETrace.eNone)
                    End Try
                End If
                sfd.InitialDirectory = szDir
                sfd.OverwritePrompt = True

                If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    szFile = sfd.FileName
                    ' WriteSettingsFile reports success through its Boolean result, so no Try is
                    ' used here.
                    If gSettingsControl.Settings.WriteSettingsFile(szFile) Then
                        MessageBox.Show("File " + szFile + " saved OK.")
                    Else
                        MessageBox.Show("Error saving file.", "CIRAS-3", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Probes for a device connection and then starts ASRD\ASRDisp.exe from the application folder.
    ''' Any exception in the Try block, including a failure to load rapi.dll, sets bLaunchApp False
    ''' and shows the install advice instead of launching.
    ''' </summary>
    Private Sub tsmiRemoteDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRemoteDisplay.Click

        Dim bLaunchApp As Boolean = True
        Dim bStarted As Boolean = False
        Dim msg As String = ""
        Dim szPath As String = ""
        Dim rapiInitInfo As New RAPIINIT
        ' cbSize must hold the marshaled size of the structure before the native call reads it.
        rapiInitInfo.cbSize = Marshal.SizeOf(GetType(RAPIINIT))
        Try

            ' The returned value is not examined. The outcome is judged from the event and
            ' hrRapiInit below.
            Dim result As Integer = CeRapiInitEx(rapiInitInfo)

            Cursor = Cursors.WaitCursor

            Dim waitHandle As New ManualResetEvent(False)
            ' The native event handle is wrapped with ownsHandle True, so the SafeWaitHandle is
            ' responsible for closing it.
            waitHandle.SafeWaitHandle = New SafeWaitHandle(rapiInitInfo.heRapiInit, True)
            ' Waits up to 5000 ms. AndAlso means hrRapiInit is checked only when the event was
            ' signalled in time. A connected device that reports S_OK within 5 seconds sets
            ' bStarted. A timeout or a failed result falls through to the OS version check.
            If waitHandle.WaitOne(5000, False) AndAlso rapiInitInfo.hrRapiInit = S_OK Then

                bStarted = True
            Else
                Dim s As String = My.Computer.Info.OSVersion
                ' The major version is parsed, so "6.1.7601" gives 6 and "10.0.19045" gives 10.
                ' Above 5, the display program is still started after the cable reminder. At 5 or
                ' below, it is not started.
                Dim s1 As String = s.Split("."c)(0)
                LogFile.DebugLogWriteLine("OS version= " + s, Globals.ETrace.eVerbose)

                ' If the first part of the version string is not numeric, Integer.Parse throws,
                ' and the outer Catch then shows the install advice.
                If Integer.Parse(s1) > 5 Then
                    ' assume win 7 or higher
                    bStarted = True
                    msg = "Please connect a USB cable between your desktop and the CIRAS-3"
                    msg += " before using this function."
                    MessageBox.Show(msg, "CIRAS-3 PC Utility")
                Else
                    ' assume XP or Windows_Server_2003
                    bStarted = False
                    msg = "No connection to CIRAS-3. Please connect USB cable between your desktop and the CIRAS-3"
                    msg += " before using this function."
                    MessageBox.Show(msg, "CIRAS-3 PC Utility")
                End If
            End If
            Cursor = Cursors.Default
            ' Balances CeRapiInitEx before the display program is started.
            CeRapiUninit()

        Catch ex As Exception
            bLaunchApp = False
            msg = "Please download from the Microsoft web site Download Center and then install the"
            msg += " appropiate communication program.  Either:" + ControlChars.NewLine
            msg += "Microsoft ActiveSync for Windows XP" + ControlChars.NewLine
            msg += vbTab + "or" + ControlChars.NewLine
            msg += "Windows Mobile Device Center for Vista and Win7"
            MessageBox.Show(msg, "CIRAS-3 PC Utility")
        Finally

        End Try

        ' The program is launched only when no exception occurred and bStarted is True.
        szPath = Application.StartupPath
        If bLaunchApp Then
            If bStarted Then
                ' start the remote trace application
                Process.Start(Path.Combine(szPath, "ASRD\ASRDisp.exe"))

            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs two passes with the same steps, first for Settings and then for Response. Each pass
    ''' targets a Documents subfolder and stores it as the default folder. If creating that
    ''' subfolder fails, the default falls back to the application's own folder and the copying is
    ''' skipped. Template files are copied only where no file of that name already exists, so user
    ''' edits are kept.
    ''' </summary>
    Private Sub InitTemplateFolders()
        ' intializes the template settings and script directories.

        Const szSettings As String = "Settings"
        Const szScripts As String = "Response"

        Dim szRoot As String = Application.StartupPath
        Dim szSettingsSource As String = szRoot + "\" + szSettings

        Dim szUserDocs As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dim szSettingsDest As String = szUserDocs + "\PelreZo\Ciras3_PC_Utility\Settings"

        gDefaultSettingsFolder = szSettingsDest
        If Not Directory.Exists(szSettingsDest) Then
            Try
                Directory.CreateDirectory(szSettingsDest)
            Catch ex As Exception
                LogFile.DebugLogWriteLine("Exception creating dir= " + szSettingsDest, ETrace.eNone)
                gDefaultSettingsFolder = szSettingsSource
            End Try
        End If
        ' A fallback to the source folder is detected by comparing strings. Copying is skipped in
        ' that case because the source and destination would be the same folder.
        If gDefaultSettingsFolder <> szSettingsSource Then
            Dim aryFiles() As String = {"AnalyzerOnly.xml", "CPY-4.xml", "PLC3-CFM3.xml", "PLC3.xml", "Probe.xml", "SRC-1.xml"}
            For Each szFile As String In aryFiles
                Dim szSource As String = Path.Combine(szSettingsSource, szFile)
                Dim szDest As String = Path.Combine(szSettingsDest, szFile)
                If Not File.Exists(szDest) Then ' do not overwrite any existing settings files
                    Try
                        ' AllDialogs shows the shell's progress and error dialogs. A missing
                        ' source file, or the user cancelling the dialog, raises an exception that
                        ' is only logged, and the next file is then tried.
                        My.Computer.FileSystem.CopyFile(szSource, szDest, FileIO.UIOption.AllDialogs)
                    Catch ex As Exception
                        LogFile.DebugLogWriteLine("Exception copying file= " + szSource, ETrace.eNone)
                    End Try
                End If

            Next
        End If


        ' The second pass reuses the same variables, so from here on szSettingsSource and
        ' szSettingsDest refer to the Response folders.
        szRoot = Application.StartupPath
        szSettingsSource = szRoot + "\" + szScripts

        szSettingsDest = szUserDocs + "\PelreZo\Ciras3_PC_Utility\Response"

        gDefaultScriptsFolder = szSettingsDest
        If Not Directory.Exists(szSettingsDest) Then
            Try
                Directory.CreateDirectory(szSettingsDest)
            Catch ex As Exception
                LogFile.DebugLogWriteLine("Exception creating dir= " + szSettingsDest, ETrace.eNone)
                gDefaultScriptsFolder = szSettingsSource
            End Try
        End If
        ' Same fallback check as the settings pass, applied to the scripts folder.
        If gDefaultScriptsFolder <> szSettingsSource Then
            Dim aryFiles() As String = {"ACi script_C3 plant.xml", "ACi script_C4 plant.xml", "Default_RAMP.xml", "Light script_1.xml", "Light script_C4 plant.xml", "Script_ACi.xml", "T cooling.xml", "T heating.xml"}
            For Each szFile As String In aryFiles
                Dim szSource As String = Path.Combine(szSettingsSource, szFile)
                Dim szDest As String = Path.Combine(szSettingsDest, szFile)
                If Not File.Exists(szDest) Then ' do not overwrite any existing settings files
                    Try
                        My.Computer.FileSystem.CopyFile(szSource, szDest, FileIO.UIOption.AllDialogs)
                    Catch ex As Exception
                        LogFile.DebugLogWriteLine("Exception copying file= " + szSource, ETrace.eNone)
                    End Try
                End If

            Next
        End If
        

    End Sub

End Class
