''' <summary>
''' Shared helpers that start external processes and clean up strings for use as names. The
''' processes can be an executable with arguments, a URL handed to Process.Start, or a player whose
''' folder comes from an INI file in the Windows directory. launchRalvevanPlayer calls
''' getRalvevanPlayerInstallPath, which reads the "path=" line of the same INI file that is then
''' passed to the player as its argument. Most helpers show a message box and return False on
''' failure, but launchApplication lets exceptions reach the caller.
''' </summary>
Public Class Utility

    Public Shared Function launchApplication(ByVal applicationName As String, ByVal parameter As String) As Boolean
        Dim p As New System.Diagnostics.Process
        p.StartInfo = New ProcessStartInfo(applicationName)
        p.StartInfo.Arguments = parameter
        ' Process.Start returns False when no new process resource was started, for example when
        ' an existing one is reused.
        Return p.Start
    End Function

    Public Shared Function launchBrowser(ByVal url As String) As Boolean
        Try
            System.Diagnostics.Process.Start(url.Trim())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.AppTitle)
            Return False
        End Try
        Return True
    End Function

    Public Shared Function launchApplicationUrl(ByVal url As String, ByVal nomeApplicativo As String) As Boolean
        Try
            Dim p As New System.Diagnostics.Process
            p.StartInfo = New ProcessStartInfo(nomeApplicativo)
            p.StartInfo.Arguments = url
            Return p.Start
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function launchRalvevanPlayer() As Boolean
        Try
            Dim p As New System.Diagnostics.Process
            ' Any exception from reading the INI file or starting the executable ends up in the
            ' Catch below.
            p.StartInfo = New ProcessStartInfo(Utility.getRalvevanPlayerInstallPath & "\" & My.Settings.RalvevanPlayerEXE)
            p.StartInfo.Arguments = Environment.GetEnvironmentVariable("windir") + "\" + My.Settings.RalvevanPlayerINI
            Return p.Start
        Catch ex As Exception
            MsgBox("Programma non presente nel sistema", MsgBoxStyle.Information, My.Settings.AppTitle)
            Return False
        End Try
    End Function

    Public Shared Function specialChars(ByVal stringa As String) As String
        Dim str As String = stringa
        Dim i As Integer
        Try
            ' The set includes the space and the dot, so "my file.txt" becomes "my_file_txt".
            Dim invalidChars As String = "!?\/*:""><|,.;+'= "
            Dim replacementChar As String = "_"
            For i = 0 To invalidChars.Length - 1
                If str.Contains(invalidChars.Substring(i, 1)) Then
                    str = str.Replace(invalidChars.Substring(i, 1), replacementChar)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return str
    End Function

    Public Shared Function getRalvevanPlayerInstallPath() As String
        Dim result As String
        ' Opened outside the Try, so a missing settings file throws to the caller, where
        ' launchRalvevanPlayer catches it.
        Dim sr As New System.IO.StreamReader(Environment.GetEnvironmentVariable("windir") + "\" + My.Settings.RalvevanPlayerINI) 'Open the file'
        Dim line As String
        result = ""
        Try
            Do
                line = sr.ReadLine()
                ' The prefix match is case-sensitive, and Substring(5) drops the five-character
                ' "path=", so "path=C:\App" gives "C:\App".
                If line.StartsWith("path=") Then
                    result = line.Substring(5)
                    Exit Do
                End If
            Loop Until sr.Peek() = -1
        Catch E As Exception
            MsgBox("Programma non presente", MsgBoxStyle.Critical, My.Settings.AppTitle)
        Finally
            ' Closing here releases the file whether the loop found a path, ran out of lines, or
            ' threw.
            sr.Close()
        End Try
        Return result
    End Function

End Class
