' Declares the state and child controls of a Windows Forms user control for editing a
' CirasLcsSettings object, which is created together with the control. It also holds two untyped
' lists, an editing flag and a setup-folder string. The constructor runs InitializeComponent, and
' Dispose releases the designer's component container before handing off to the base class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SettingsControl
    Inherits System.Windows.Forms.UserControl

    'permanent data
    Private mSettings As New CirasLcsSettings
    Private mSetInfoList As ArrayList
    Private mPlcInfoList As ArrayList
    ''' <summary>
    ''' The flag starts out True for every new instance, so the control begins in editing mode until
    ''' some code clears it.
    ''' </summary>
    Private mProgramEditting As Boolean = True
    Private mSetupFolder As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, because the WithEvents
    ''' fields below stay Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only created when the designer adds components that need one, so the
        ' Nothing check avoids a NullReferenceException. Managed cleanup is skipped when disposing
        ' is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is called on both the disposing and the finalizing path, so the control's
        ' own handle and children are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these controls whenever the fields
    ''' are assigned.
    ''' </summary>
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents tbSatPulseDuration As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents tbSatPulseIntensity As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tbModLightLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tbModLightGain As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cbInitialCfm As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' The five step-intensity boxes are declared out of numeric order, so find them by name rather
    ''' than by position.
    ''' </summary>
    Friend WithEvents tbStep2Intensity As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbMultiDuration As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents tbStep1Intensity As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tbStep5Intensity As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents tbStep4Intensity As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tbStep3Intensity As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label

End Class
