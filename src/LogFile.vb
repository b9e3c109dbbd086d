Imports System.IO

Module LogFile

    Public Sub DebugLogWriteLine(ByVal aMsg As String, Optional ByVal aLevel As ETrace = ETrace.eNone)

        ' Kept across calls and separate from the flag in DebugLogWriteLineTS, so after its first
        ' failure only this sub goes silent for the rest of the run.
        Static weWentSouth As Boolean = False

        If weWentSouth = False Then
            Try
                ' A missing log skips the write without setting the flag; messages pass only at or
                ' below gDebugLogLevel.
                If IsNothing(gswDebugLog) = False AndAlso aLevel <= gDebugLogLevel Then
                    gswDebugLog.WriteLine(aMsg)
                    ' Flushed per line so written entries survive an abrupt exit.
                    gswDebugLog.Flush()
                End If
            Catch ex As Exception
                weWentSouth = True
            End Try
        End If

    End Sub

    Public Sub DebugLogWriteLineTS(ByVal aMsg As String, Optional ByVal aLevel As ETrace = ETrace.eNone)
        Dim timeStr As String
        Dim writeStr As String

        ' Calculate a delta time (ms) since the program started (in ms). Taken in Long and kept to
        ' 32 bits, so it stays right when the tick counter wraps to negative values.
        Dim relTime As Long = (Environment.TickCount - CLng(gStartTickCount)) And &HFFFFFFFFL

        Static weWentSouth As Boolean = False

        If weWentSouth = False Then
            Try
                If IsNothing(gswDebugLog) = False AndAlso aLevel <= gDebugLogLevel Then
                    ' Timestamp format yyyy/MM/dd HH:mm:ss
                    ' Now and Format$ syntax:
                    ' http://www.allapplabs.com/vb_vba/vb_parameters.htm
                    timeStr = Format$(Now(), "yyyy/MM/dd HH:mm:ss")

                    ' Log file timestamp yyyy/MM/dd HH:mm:ss(rrr)  {logentry}
                    writeStr = String.Format("{0}({1})  {2}", timeStr, relTime, aMsg)
                    gswDebugLog.WriteLine(writeStr)
                    gswDebugLog.Flush()
                End If
            Catch ex As Exception
                weWentSouth = True
            End Try
        End If

    End Sub

End Module
