Public Class ExportTests
    ''' <summary>
    ''' The drive dialog Export opens lists the folders CIRAS3_USB_DRIVES names, one row each, with
    ''' the drive (subitem 2, where Export copies to) and the volume name.
    ''' </summary>
    <Fact>
    Public Sub DriveDialogListsTheConfiguredDrives()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ciras3-usb-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Environment.SetEnvironmentVariable("CIRAS3_USB_DRIVES", folder)
            Using usb As New USBDlg
                usb.Show()
                Assert.Equal(1, usb.lvDrives.Items.Count)
                Assert.Equal(folder, usb.lvDrives.Items(0).SubItems(2).Text)
                Assert.Equal(Path.GetFileName(folder), usb.lvDrives.Items(0).SubItems(3).Text)
                usb.Close()
            End Using

            Environment.SetEnvironmentVariable("CIRAS3_USB_DRIVES", Nothing)
            Using usb As New USBDlg
                usb.Show()
                Assert.Equal(0, usb.lvDrives.Items.Count)
                usb.Close()
            End Using
        Finally
            Environment.SetEnvironmentVariable("CIRAS3_USB_DRIVES", Nothing)
        End Try
    End Sub
End Class
