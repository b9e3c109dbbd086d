' Holds the application-wide state shared by the forms and controls: variable lookup tables,
' enums, constants, debug settings, default folders and the paths of the loaded settings and
' scripts. Module fields are shared and initialized in the order written, so each gUVN clone must
' stay below the array it copies. The EVars ordinal, the index into each gUVN array and each
' descriptor's Id are the same number, so code can move between an enum value, an array slot and a
' stored Id without a lookup.
Imports System
Imports System.Data
Imports System.IO

Module Globals 'contains global objects
    ''' <summary>
    ''' Starts as Nothing; any write before a StreamWriter is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Public gswDebugLog As StreamWriter

    'Use historical variables until we are ready to switch the Settings Files over to using xml names instead

#Region " User GUI text for specifiying a variables name and units"
    ''' <summary>
    ''' e_LastEVar equals 49, the length of gUVN_Y1 and gUVN_G1X, so valid array indices run from 0
    ''' to e_LastEVar - 1; a member inserted here without a matching array entry and Id would shift
    ''' every later mapping.
    ''' </summary>
    Public Enum EVars 'must be consistent with CIRAS database and alphabetically orded within area of interest
        eNoneTime '0 - try for an empy value for variables that are not picked in Tabular but drawn programattically
        e_AtPr     '1
        e_CO2r     '2
        e_CO2a     '3
        e_CO2d     '4
        e_H2Or     '5
        e_H2Oa     '6
        e_H2Od     '7
        e_TpCuv    '8
        e_TpLeaf   '9
        e_TpAmb   '10
        e_PARe    '11
        e_PARi    '12
        e_FlowCuv '13
        e_RH      '14
        e_A       '15
        e_CO2i    '16
        e_E       '17
        e_gs      '18
        e_WUE     '19
        e_VPD     '20
        e_F       '21
        e_Fo      '22
        e_Fm      '23
        e_FvFm    '24
        e_Fs      '25
        e_FmP     '26
        e_phiPSII '27
        e_FoP     '28
        e_FvPFmP  '29
        e_qP      '30
        e_qNP     '31
        e_NPQ     '32
        e_ETR     '33
        e_qL      '34
        e_phiNO   '35
        e_phiNPQK '36
        e_phifD   '37
        e_phiNPQG '38
        e_deltaCO2 '39
        e_FCO2l    '40
        e_FCO2q    '41
        e_SoilEvap '42
        e_Acan     '43
        e_Ecan     '44
        e_TpSoil   '45
        e_TpChamber   '46
        e_deltaH2O '47
        e_SRCTime '48
        e_LastEVar '49 - keeps an index to the last varaible 
    End Enum

    ''' <summary>
    ''' The entry at index i has Id i for i from 1 to 48; index 0 holds CirasVarNone with Id 0.
    ''' </summary>
    Public gUVN_Y1() As CirasUserVarNames = { _
     New CirasVarNone, _
     New CirasVarPatm, _
     New CirasVarCO2r, _
     New CirasVarCO2a, _
     New CirasVarCO2d, _
     New CirasVarH2Or, _
     New CirasVarH2Oa, _
     New CirasVarH2Od, _
     New CirasVarTcuv, _
     New CirasVarTleaf, _
     New CirasVarTamb, _
     New CirasVarPARe, _
     New CirasVarPARi, _
     New CirasVarFlowCuvette, _
     New CirasVarRH, _
     New CirasVarA, _
     New CirasVarCi, _
     New CirasVarE, _
     New CirasVarGs, _
     New CirasVarWUE, _
     New CirasVarVPD, _
     New CirasVarF, _
     New CirasVarFo, _
     New CirasVarFm, _
     New CirasVarFvFm, _
     New CirasVarFs, _
     New CirasVarFmP, _
     New CirasVarPhiPSII, _
     New CirasVarFoP, _
     New CirasVarFvFmP, _
     New CirasVarqP, _
     New CirasVarqNP, _
     New CirasVarNPQ, _
     New CirasVarJ, _
     New CirasVarqL, _
     New CirasVarPhiNO, _
     New CirasVarPhiNPQK, _
     New CirasVarPhifD, _
     New CirasVarPhiNPQG, _
     New CirasVarDeltaCO2, _
     New CirasVarFCO2l, _
     New CirasVarFCO2q, _
     New CirasVarEsoil, _
     New CirasVarAcan, _
     New CirasVarEcan, _
     New CirasVarTsoil, _
     New CirasVarTch, _
     New CirasVarDeltaH2O, _
     New CirasVarDeltaTime}

    'arrays will be used for the Tabular Graphics control
    Public gUVN_Y2 As Object = gUVN_Y1.Clone
    ''' <summary>
    ''' Array.Clone copies only references, so gUVN_Y2 through gUVN_G3Y share gUVN_Y1's descriptor
    ''' objects: changing a property through one array shows in all of them, while placing a new
    ''' object in a slot affects only that array. Being typed As Object, they need a cast to
    ''' CirasUserVarNames() for early-bound use.
    ''' </summary>
    Public gUVN_Y3 As Object = gUVN_Y1.Clone
    Public gUVN_Y4 As Object = gUVN_Y1.Clone
    Public gUVN_Y5 As Object = gUVN_Y1.Clone

    Public gUVN_G1Y As Object = gUVN_Y1.Clone
    Public gUVN_G2Y As Object = gUVN_Y1.Clone
    Public gUVN_G3Y As Object = gUVN_Y1.Clone

    ''' <summary>
    ''' Same sequence as gUVN_Y1 except that index 0 is CirasVarTimeSpan, built from new instances,
    ''' so it shares no objects with the Y arrays.
    ''' </summary>
    Public gUVN_G1X() As CirasUserVarNames = { _
    New CirasVarTimeSpan, _
    New CirasVarPatm, _
    New CirasVarCO2r, _
    New CirasVarCO2a, _
    New CirasVarCO2d, _
    New CirasVarH2Or, _
    New CirasVarH2Oa, _
    New CirasVarH2Od, _
    New CirasVarTcuv, _
    New CirasVarTleaf, _
    New CirasVarTamb, _
    New CirasVarPARe, _
    New CirasVarPARi, _
    New CirasVarFlowCuvette, _
     New CirasVarRH, _
    New CirasVarA, _
    New CirasVarCi, _
    New CirasVarE, _
    New CirasVarGs, _
    New CirasVarWUE, _
    New CirasVarVPD, _
   New CirasVarF, _
    New CirasVarFo, _
    New CirasVarFm, _
    New CirasVarFvFm, _
    New CirasVarFs, _
    New CirasVarFmP, _
    New CirasVarPhiPSII, _
    New CirasVarFoP, _
    New CirasVarFvFmP, _
    New CirasVarqP, _
    New CirasVarqNP, _
    New CirasVarNPQ, _
    New CirasVarJ, _
    New CirasVarqL, _
    New CirasVarPhiNO, _
    New CirasVarPhiNPQK, _
    New CirasVarPhifD, _
    New CirasVarPhiNPQG, _
    New CirasVarDeltaCO2, _
    New CirasVarFCO2l, _
    New CirasVarFCO2q, _
    New CirasVarEsoil, _
    New CirasVarAcan, _
    New CirasVarEcan, _
    New CirasVarTsoil, _
    New CirasVarTch, _
    New CirasVarDeltaH2O, _
    New CirasVarDeltaTime}

    'arrays will be used for the Tabular Graphics control
    Public gUVN_G2X As Object = gUVN_G1X.Clone
    ''' <summary>
    ''' Shares gUVN_G1X's objects in the same way the Y clones share gUVN_Y1's.
    ''' </summary>
    Public gUVN_G3X As Object = gUVN_G1X.Clone
#End Region

#Region " Enumerations"

    Public Enum ETrace
        eNone
        eBreif
        eVerbose
    End Enum

    Public Enum EFileMode
        e_None
        e_Settings
        e_Scripts
    End Enum

    ''' <summary>
    ''' Values follow the order of cbTerminalCfm's items: "None", "FoP", "Fv/Fm".
    ''' </summary>
    Public Enum ECfmTerminalCalc
        eNone
        eLast
        eTerminalCfm
    End Enum

#End Region

#Region " App Constants"
    Public Const gAppName As String = "CIRAS3_PC_Utility"
    Public Const gVersionNumber As String = "2.00"
    Public Const gCopyrightYear As String = "2017"
#End Region

#Region " Debug Variables"
    Public gDebugLogLevel As ETrace = ETrace.eBreif
    Public gnDebugLogOverwrite As Integer = 1
    ''' <summary>
    ''' Read once when the module's fields initialize; Environment.TickCount counts milliseconds
    ''' since system start and wraps to a negative value after about 24.9 days of uptime.
    ''' </summary>
    Public gStartTickCount As Integer = System.Environment.TickCount
#End Region

#Region " File Path Variables"
    ''' <summary>
    ''' Application.StartupPath has no trailing separator, hence the leading backslash; both folders
    ''' are fixed when the module initializes.
    ''' </summary>
    Public gDefaultSettingsFolder As String = Application.StartupPath & "\Settings"
    Public gDefaultScriptsFolder As String = Application.StartupPath & "\Response"
    Public gIntDrivePrefix As String = "\Flash Disk"
    Public gExtDrivePrefix As String = "\USB Storage"
#End Region

#Region " Script file flow control variables"
    Public gResponseScriptDT As DataTable = Nothing
    Public gCurrentResponseLevel As Integer = -1
    Public gCurrentResponseRecord As Integer = -1
    Public gFileMode As EFileMode = EFileMode.e_None
#End Region

#Region " These gcables store information about which settings or response scripts are loaded/active (or are viewing for the UTILITY app)"
    Public gCurrentSettingsPath As String = ""
    Public gCurrentScriptsPath As String = ""
    Public gResponseScriptFile As String = ""
#End Region

    Public gMainForm As MainForm
    Public gAppPath As String
    Public gSettingsControl As SettingsControl
    Public gScriptsControl As ScriptsControl
    Public gGraphsControl As UserVarsControl
  
End Module
