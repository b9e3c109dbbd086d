<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class USBDlg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(USBDlg))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lvDrives = New System.Windows.Forms.ListView
        Me.chDeviceId = New System.Windows.Forms.ColumnHeader
        Me.chModel = New System.Windows.Forms.ColumnHeader
        Me.chDriveLtr = New System.Windows.Forms.ColumnHeader
        Me.chVolume = New System.Windows.Forms.ColumnHeader
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(476, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "The CIRAS-3 can only use USB thumb drives or memory sticks.  It can not use memo" & _
            "ry cards."
        '
        'lvDrives
        '
        Me.lvDrives.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvDrives.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDeviceId, Me.chModel, Me.chDriveLtr, Me.chVolume})
        Me.lvDrives.FullRowSelect = True
        Me.lvDrives.Location = New System.Drawing.Point(3, 43)
        Me.lvDrives.MultiSelect = False
        Me.lvDrives.Name = "lvDrives"
        Me.lvDrives.Size = New System.Drawing.Size(810, 184)
        Me.lvDrives.TabIndex = 2
        Me.lvDrives.UseCompatibleStateImageBehavior = False
        Me.lvDrives.View = System.Windows.Forms.View.Details
        '
        'chDeviceId
        '
        Me.chDeviceId.Text = "DeviceID"
        Me.chDeviceId.Width = 100
        '
        'chModel
        '
        Me.chModel.Text = "Model"
        '
        'chDriveLtr
        '
        Me.chDriveLtr.Text = "Drive"
        '
        'chVolume
        '
        Me.chVolume.Text = "Volume"
        Me.chVolume.Width = 300
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(521, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(614, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'USBDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(811, 227)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lvDrives)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "USBDlg"
        Me.Text = "Select destination USB drive"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvDrives As System.Windows.Forms.ListView
    Friend WithEvents chDeviceId As System.Windows.Forms.ColumnHeader
    Friend WithEvents chModel As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDriveLtr As System.Windows.Forms.ColumnHeader
    Friend WithEvents chVolume As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
