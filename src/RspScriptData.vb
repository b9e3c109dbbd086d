''' <summary>
''' The tables of one response script, loaded and saved as a whole through GetDS's ReadXml and
''' WriteXml. Every column holds text; ScriptsControl reads and writes the columns by index.
''' </summary>
Public Class RspScriptData
    Private mDS As New DataSet("CIRAS3Script")
    ''' <summary>
    ''' One row per level, in the column order of the grid's table style, which maps this table's
    ''' name. RGBW holds "red-green-blue-white" percentages.
    ''' </summary>
    Private mDataDT As DataTable
    ''' <summary>
    ''' Three rows: Initial, Repeated and Concluding. Row 0 also holds the pulse settings.
    ''' </summary>
    Private mCfmDT As DataTable

    Public Sub New()
        mDataDT = mDS.Tables.Add("CIRAS3ScriptLevelData")
        For Each s As String In New String() {"Level", "Acclimation", "Records", "RecInterval", "CO2", "H2O", "LeafTemp", "PAR", "RGBW"}
            mDataDT.Columns.Add(s)
        Next
        mCfmDT = mDS.Tables.Add("CIRAS3ScriptCfmData")
        For Each s As String In New String() {"SaveRaw", "SavePhotosynthesis", "Name", "Calculation", "DarkPeriod", "ModGain", "ModLevel", _
                                              "SatPulseDuration", "SatPulseIntensity", "MultiStepDuration", _
                                              "Step1Intensity", "Step2Intensity", "Step3Intensity", "Step4Intensity", "Step5Intensity"}
            mCfmDT.Columns.Add(s)
        Next
    End Sub

    Public Function GetDS() As DataSet
        Return mDS
    End Function

    Public Function GetDataDT() As DataTable
        Return mDataDT
    End Function

    Public Function GetCfmDT() As DataTable
        Return mCfmDT
    End Function
End Class
