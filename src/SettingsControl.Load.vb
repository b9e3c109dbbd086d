' Prepares the settings control when it loads. It holds the settings object being edited and a
' setup folder. On Load it creates empty info lists and fills the accessory combo box with display
' names paired with accessory ids. It then stores the zero-mode choices on the settings, points
' the folder at the global default and calls SetupControls(True). The mProgramEditting flag is
' true for the whole load and is cleared as its last step.
Imports Microsoft.VisualBasic
Imports System.Collections

Partial Public Class SettingsControl
    Inherits System.Windows.Forms.UserControl


#Region " Properties "

    ''' <summary>
    ''' Load reads this object both through the property and through mSettings directly, so it must
    ''' be assigned before the control loads, or those lines throw a NullReferenceException.
    ''' </summary>
    Public Property Settings() As CirasLcsSettings
        Get
            Return mSettings
        End Get
        Set(ByVal Value As CirasLcsSettings)
            mSettings = Value
        End Set
    End Property

    ''' <summary>
    ''' Load overwrites any value assigned earlier with gDefaultSettingsFolder.
    ''' </summary>
    Public Property SetupFolder() As String
        Get
            Return mSetupFolder
        End Get
        Set(ByVal Value As String)
            mSetupFolder = Value
        End Set
    End Property

#End Region


    Private Sub SettingsControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fresh lists are created on each load, so entries from an earlier load are dropped.
        mSetInfoList = New ArrayList
        mPlcInfoList = New ArrayList

        ' Raised before any control is filled and lowered only once loading has finished.
        mProgramEditting = True
        'Accessory box
        cbAccessories.Items.Clear()
        ' Each entry pairs its display text with an EAccId value. The list is cleared first, so
        ' loading again does not duplicate items, and the order of the adds sets the order shown.
        cbAccessories.Items.Add(New AccessoryObject("Analyzer only", CirasLcsSettings.EAccId.eAO))
        cbAccessories.Items.Add(New AccessoryObject("CFM-3 Chlorophyll Fluorescence Module", CirasLcsSettings.EAccId.eCFM))
        cbAccessories.Items.Add(New AccessoryObject("CPY-4 Canopy Assimilation Chamber", CirasLcsSettings.EAccId.eCPY4))
        cbAccessories.Items.Add(New AccessoryObject("CPY-4 Canopy Assimilation Chamber, STP-1", CirasLcsSettings.EAccId.eCPY4STP1))
        cbAccessories.Items.Add(New AccessoryObject("PAR Sensor", CirasLcsSettings.EAccId.ePAR))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Conifer Leaf Cuvette", CirasLcsSettings.EAccId.ePLC3C))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Narrow Leaf Cuvette", CirasLcsSettings.EAccId.ePLC3N))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal Leaf Cuvette, 18 mm window", CirasLcsSettings.EAccId.ePLC318))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal Leaf Cuvette, 18 mm window, CFM", CirasLcsSettings.EAccId.ePLC318CFM))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal Leaf Cuvette, 18x25 mm window", CirasLcsSettings.EAccId.ePLC318x25))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal Leaf Cuvette, 18x25 mm window, CFM", CirasLcsSettings.EAccId.ePLC318x25CFM))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal Leaf Cuvette, 7x25 mm window", CirasLcsSettings.EAccId.ePLC37x25))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal Leaf Cuvette, 7x25 mm window, CFM", CirasLcsSettings.EAccId.ePLC37x25CFM))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal/Bryophyte Leaf Cuvette, 18 mm window", CirasLcsSettings.EAccId.ePLC3B18))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal/Bryophyte Leaf Cuvette, 18 mm window, CFM", CirasLcsSettings.EAccId.ePLC3B18CFM))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal/Bryophyte Leaf Cuvette, 18x25 mm window", CirasLcsSettings.EAccId.ePLC3B18x25))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal/Bryophyte Leaf Cuvette, 18x25 mm window, CFM", CirasLcsSettings.EAccId.ePLC3B18x25CFM))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal/Bryophyte Leaf Cuvette, 7x25 mm window", CirasLcsSettings.EAccId.ePLC3B7x25))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Universal/Bryophyte Leaf Cuvette, 7x25 mm window, CFM", CirasLcsSettings.EAccId.ePLC3B7x25CFM))
        cbAccessories.Items.Add(New AccessoryObject("PLC3 Whole Plant Cuvette", CirasLcsSettings.EAccId.ePLC3WP))
        cbAccessories.Items.Add(New AccessoryObject("SRC-1 Soil Respiration Chamber", CirasLcsSettings.EAccId.eSRC1))
        cbAccessories.Items.Add(New AccessoryObject("SRC-1 Soil Respiration Chamber, STP-1", CirasLcsSettings.EAccId.eSRC1STP1))
        cbAccessories.Items.Add(New AccessoryObject("STP-1 Soil Temperature Probe", CirasLcsSettings.EAccId.eSTP1))
        cbAccessories.Items.Add(New AccessoryObject("TRP-2 Temperature / PAR Sensor", CirasLcsSettings.EAccId.eTRP2))

        ' These three choices replace any zero-mode list the settings object already held.
        Dim arr() As String = _
            New String() {"Automatic", "Auto zero, stored Diff Bal", "Manual"}
        Settings.mZeroModeOptions = New List(Of String)(arr)

        ' The default folder is assigned before SetupControls runs.
        SetupFolder = gDefaultSettingsFolder
        SetupControls(True)

        ' Modified is reset after SetupControls, so the settings start out unmodified even if
        ' filling the controls changed it.
        mSettings.Modified = False
        cbSettings.Focus()
        ' Clears any leftover text from the main form's status strip.
        gMainForm.StatusStrip1.Text = ""
        mProgramEditting = False

    End Sub

End Class
