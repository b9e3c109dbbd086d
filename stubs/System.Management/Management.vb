' Stand-in for Windows' WMI (System.Management) with only the members USBDlg calls. There is no WMI
' and no USB drive here: the drives are folders named in the environment variable
' CIRAS3_USB_DRIVES, separated by the path separator (":" on Linux). Each folder is one USB disk
' with one partition, whose logical disk Name is the folder and VolumeName the folder's own name.
' No variable, no drives. The event watcher raises no events.
Namespace System.Management

    Public Class WqlEventQuery
        Public Sub New(ByVal queryText As String)
        End Sub
    End Class

    Public Class ObjectQuery
        Friend ReadOnly QueryString As String

        Public Sub New(ByVal queryText As String)
            QueryString = queryText
        End Sub
    End Class

    Public Class ManagementPath
        Public Property ClassName As String
    End Class

    Public Class ManagementBaseObject
        Private ReadOnly mProperties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Property ClassPath As New ManagementPath

        Default Public Property Item(ByVal propertyName As String) As Object
            Get
                Return mProperties(propertyName)
            End Get
            Set(ByVal value As Object)
                mProperties(propertyName) = value
            End Set
        End Property
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Public Function GetPropertyValue(ByVal propertyName As String) As Object
            Return Item(propertyName)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly mObjects As List(Of ManagementObject)

        Friend Sub New(ByVal objects As List(Of ManagementObject))
            mObjects = objects
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mObjects.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mObjects.GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Answers the three queries USBDlg sends: the USB disk drives, the partitions of a disk drive
    ''' and the logical disks of a partition.
    ''' </summary>
    Public Class ManagementObjectSearcher
        Private ReadOnly mQuery As ObjectQuery

        Public Sub New(ByVal query As ObjectQuery)
            mQuery = query
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim result As New List(Of ManagementObject)
            Dim folders() As String = (If(Environment.GetEnvironmentVariable("CIRAS3_USB_DRIVES"), "")).Split(New Char() {IO.Path.PathSeparator}, StringSplitOptions.RemoveEmptyEntries)
            Dim query As String = mQuery.QueryString
            ' The key of an ASSOCIATORS OF query sits between the first pair of double quotes, with
            ' each backslash doubled.
            Dim key As String = ""
            If query.Contains("""") Then key = query.Split(""""c)(1).Replace("\\", "\")
            For i As Integer = 0 To folders.Length - 1
                Dim o As New ManagementObject
                If query.StartsWith("ASSOCIATORS OF {Win32_DiskDrive.", StringComparison.OrdinalIgnoreCase) Then
                    If key <> DiskId(i) Then Continue For
                    o("DeviceID") = PartitionId(i)
                ElseIf query.StartsWith("ASSOCIATORS OF {Win32_DiskPartition.", StringComparison.OrdinalIgnoreCase) Then
                    If key <> PartitionId(i) Then Continue For
                    o("Name") = folders(i)
                    o("VolumeName") = IO.Path.GetFileName(folders(i).TrimEnd(IO.Path.DirectorySeparatorChar))
                Else
                    o("DeviceID") = DiskId(i)
                    o("Model") = "USB folder drive"
                End If
                result.Add(o)
            Next
            Return New ManagementObjectCollection(result)
        End Function

        Private Shared Function DiskId(ByVal index As Integer) As String
            Return "\\.\PHYSICALDRIVE" & (index + 1)
        End Function

        Private Shared Function PartitionId(ByVal index As Integer) As String
            Return "Disk #" & (index + 1) & ", Partition #0"
        End Function
    End Class

    Public Class EventArrivedEventArgs
        Inherits EventArgs

        Public ReadOnly Property NewEvent As ManagementBaseObject
    End Class

    Public Class ManagementEventWatcher
        Implements IDisposable

        Public Property Query As WqlEventQuery

        Public Event EventArrived(ByVal sender As Object, ByVal e As EventArrivedEventArgs)

        Public Sub Start()
        End Sub

        Public Sub [Stop]()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
