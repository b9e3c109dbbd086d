' Lists USB-attached disk drives with their drive letters and volume names, and rebuilds that list
' whenever WMI reports a disk drive change. Loading the form starts the watcher and fills the list
' once. Each watcher event arrives on a worker thread and re-runs the enumeration on the UI
' thread. Enumeration follows WMI associations from disk drive to partitions to logical disks,
' adding one row per logical disk. The watcher is stopped and disposed when the form closes, and
' OK only sets a result once a row is selected.
Imports System.Management

Public Class USBDlg
    ''' <summary>
    ''' Takes no arguments, matching EnumUSBDevices, so Invoke can call that method through it.
    ''' </summary>
    Private Delegate Sub UpdateFormDelegate()

    ''' <summary>
    ''' WithEvents binds Arrived to EventArrived; StartDetection must assign this before FormClosed
    ''' calls Stop on it.
    ''' </summary>
    Private WithEvents m_MediaConnectWatcher As ManagementEventWatcher ' <-- events object
    Public USBDriveName As String
    Public USBDriveLetter As String
    ''' <summary>
    ''' DriveLetter, ModelName, VolumeName and DeviceID are overwritten for each row built, so
    ''' afterwards they hold the last row's values, not the selected row's; DeviceID keeps its
    ''' backslash-doubled form.
    ''' </summary>
    Public DriveLetter As String
    Public ModelName As String
    Public VolumeName As String
    Public DeviceID As String

    Private Sub USBDlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The watcher starts before the first fill, so a change reported in between just triggers
        ' another full rebuild.
        StartDetection()
        EnumUSBDevices()
    End Sub

    Public Sub StartDetection()

        ' watch for USB arrival and removal
        Dim query As New WqlEventQuery("SELECT * FROM __InstanceOperationEvent WITHIN 1 " & _
                                       "WHERE TargetInstance ISA 'Win32_DiskDrive'")

        m_MediaConnectWatcher = New ManagementEventWatcher()
        m_MediaConnectWatcher.Query = query
        ' EventArrived is raised on a thread other than the form's, which is why EnumUSBDevices
        ' checks InvokeRequired.
        m_MediaConnectWatcher.Start()

    End Sub

    Private Sub USBDlg_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        m_MediaConnectWatcher.Stop()
        m_MediaConnectWatcher.Dispose()
    End Sub

    Private Sub Arrived(ByVal sender As Object, ByVal e As EventArrivedEventArgs) Handles m_MediaConnectWatcher.EventArrived ' <-- event handler for insertion/removal
        Dim tbo As ManagementBaseObject = e.NewEvent
        Dim sClass As String = tbo.ClassPath.ClassName

        ' Modification events also match the query but fall through both branches, so they cause
        ' no refresh.
        If sClass = "__InstanceCreationEvent" Then 'arrival
            EnumUSBDevices()
        ElseIf sClass = "__InstanceDeletionEvent" Then 'removal
            EnumUSBDevices()
        End If
    End Sub

    Private Function GetDriveLetterFromDisk(ByVal aName As String) As String


        Dim qDiskPartition As ObjectQuery
        Dim qDiskDrive As ObjectQuery
        Dim searchDiskDrive As ManagementObjectSearcher
        Dim searchDiskPartition As ManagementObjectSearcher
        Dim moDiskPartition As ManagementObject
        Dim moLogicalDisk As ManagementObject
        Dim eDiskDrive As ManagementObjectCollection
        Dim eDiskPartition As ManagementObjectCollection

        GetDriveLetterFromDisk = ""

        aName = Replace(aName, "\", "\\")
        qDiskDrive = New ObjectQuery("ASSOCIATORS OF {Win32_DiskDrive.DeviceID=""" & _
                                        aName & _
                                        """} WHERE AssocClass = Win32_DiskDriveToDiskPartition")
        searchDiskDrive = New ManagementObjectSearcher(qDiskDrive)
        eDiskDrive = searchDiskDrive.Get()
        For Each moDiskPartition In eDiskDrive

            qDiskPartition = New ObjectQuery("ASSOCIATORS OF {Win32_DiskPartition.DeviceID=""" & _
                                             moDiskPartition.Item("DeviceID").ToString & _
                                             """} WHERE AssocClass = Win32_LogicalDiskToPartition")
            searchDiskPartition = New ManagementObjectSearcher(qDiskPartition)
            eDiskPartition = searchDiskPartition.Get()
            For Each moLogicalDisk In eDiskPartition
                GetDriveLetterFromDisk = GetDriveLetterFromDisk & moLogicalDisk.Item("Name").ToString & ","
            Next
        Next

        Return GetDriveLetterFromDisk.Trim(","c)

    End Function

    Private Sub EnumUSBDevices()
        ' Does the call come from a separate thread?
        If Me.InvokeRequired Then
            ' get the UI thread to do the work
            Me.Invoke(New UpdateFormDelegate(AddressOf EnumUSBDevices))
        Else

            ' Each call rebuilds the list from scratch, so any current selection is lost on every
            ' device change.
            lvDrives.Items.Clear()

            Dim thisQuery As ObjectQuery = New ObjectQuery("select DeviceID, Model from Win32_DiskDrive WHERE InterfaceType='USB'")
            Dim thisSearcher As ManagementObjectSearcher = New ManagementObjectSearcher(thisQuery)
            Dim theseObjects As ManagementObjectCollection = thisSearcher.Get()

            For Each currentObject As ManagementObject In theseObjects
                ' Did we get something !
                DeviceID = CType(currentObject.GetPropertyValue("DeviceID"), String)
                ModelName = CStr(currentObject.GetPropertyValue("Model"))

                Dim qDiskPartition As ObjectQuery
                Dim qDiskDrive As ObjectQuery
                Dim searchDiskDrive As ManagementObjectSearcher
                Dim searchDiskPartition As ManagementObjectSearcher
                Dim moDiskPartition As ManagementObject
                Dim moLogicalDisk As ManagementObject
                Dim eDiskDrive As ManagementObjectCollection
                Dim eDiskPartition As ManagementObjectCollection

                ' WQL string literals treat backslash as an escape, so a DeviceID such as
                ' \\.\PHYSICALDRIVE1 becomes \\\\.\\PHYSICALDRIVE1; the doubled form is also what
                ' the first column shows.
                DeviceID = DeviceID.Replace("\", "\\")
                qDiskDrive = New ObjectQuery("ASSOCIATORS OF {Win32_DiskDrive.DeviceID=""" & _
                                            DeviceID & _
                                            """} WHERE AssocClass = Win32_DiskDriveToDiskPartition")
                searchDiskDrive = New ManagementObjectSearcher(qDiskDrive)
                eDiskDrive = searchDiskDrive.Get()
                ' A drive with no partitions still gets a row, with only the device and model
                ' columns filled.
                If eDiskDrive.Count = 0 Then
                    DriveLetter = ""
                    VolumeName = ""

                    Dim driveItem = New ListViewItem(DeviceID)
                    driveItem.SubItems.Add(ModelName)
                    lvDrives.Items.Add(driveItem)

                    Continue For

                End If

                For Each moDiskPartition In eDiskDrive

                    qDiskPartition = New ObjectQuery("ASSOCIATORS OF {Win32_DiskPartition.DeviceID=""" & _
                                                     moDiskPartition.Item("DeviceID").ToString & _
                                                     """} WHERE AssocClass = Win32_LogicalDiskToPartition")
                    searchDiskPartition = New ManagementObjectSearcher(qDiskPartition)
                    eDiskPartition = searchDiskPartition.Get()
                    ' A drive whose partitions carry several logical disks produces several rows,
                    ' all sharing the same DeviceID and model.
                    For Each moLogicalDisk In eDiskPartition
                        DriveLetter = CStr(moLogicalDisk.GetPropertyValue("Name"))
                        VolumeName = CStr(moLogicalDisk.GetPropertyValue("VolumeName"))

                        Dim driveItem = New ListViewItem(DeviceID)
                        driveItem.SubItems.Add(ModelName)
                        driveItem.SubItems.Add(DriveLetter)
                        driveItem.SubItems.Add(VolumeName)
                        lvDrives.Items.Add(driveItem)

                    Next

                Next

            Next currentObject

            ' Only column 1, the model column, is sized to fit its content.
            lvDrives.AutoResizeColumn(1, ColumnHeaderAutoResizeStyle.ColumnContent)

        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes a modal dialog; with nothing selected, the dialog stays open
        ' and shows a message instead.
        If lvDrives.SelectedItems.Count > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("You have not selected any drive.", "CIRAS-3", MessageBoxButtons.OK, MessageBoxIcon.Question)
        End If
    End Sub

End Class
