' Appends timestamped lines to a daily log file named yyyyMMdd.log in the logs directory. While
' disabledLog is True, addLog returns at once and writes nothing.
Imports System.IO

Public Class Logging

    Const disabledLog As Boolean = True

    Public Shared Sub addLog(rigalog As String, tipo As String)
        If disabledLog Then
            Exit Sub
        End If
        Dim w As StreamWriter = Nothing
        Try
            ' AppendText creates the day's file if it is missing. Any write error is swallowed,
            ' and the Finally always closes the writer.
            w = File.AppendText(Settings.getMyLogsDir() & "\" & Format(Now, "yyyyMMdd") & ".log")
            w.Write("***" & tipo & "*** " & Format(Now, "dd/MM/yyyy hh:mm:ss") & " " & rigalog & vbCrLf)
            w.Flush()
        Catch ex As Exception
        Finally
            If w IsNot Nothing Then
                w.Close()
            End If
        End Try

    End Sub


End Class
