Imports System.IO

Public Class UtilityTest

    <Fact>
    Public Sub IlPercorsoDelPlayerELaPrimaRigaPathESenzaIniIlMessaggio()
        Dim cartella = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' The player ini is looked for in the folder that windir names, here a fresh temporary
        ' one.
        Environment.SetEnvironmentVariable("windir", cartella)
        File.WriteAllText(Path.Combine(cartella, "RalvevanPlayer.ini"), "[player]" & vbCrLf & "path=/opt/player" & vbCrLf & "path=/altro" & vbCrLf)
        ' Of two path lines, only the first counts.
        Assert.Equal("/opt/player", DorvoTec.Utility.getRalvevanPlayerInstallPath())
        File.WriteAllText(Path.Combine(cartella, "RalvevanPlayer.ini"), "[player]" & vbCrLf & "Path=/opt/player" & vbCrLf)
        ' The key match is case-sensitive, so a Path line gives an empty string.
        Assert.Equal("", DorvoTec.Utility.getRalvevanPlayerInstallPath())

        File.Delete(Path.Combine(cartella, "RalvevanPlayer.ini"))
        Using finestre As New Finestre()
            ' With no ini, launching fails and shows the message that Finestre closes and records.
            Assert.False(DorvoTec.Utility.launchRalvevanPlayer())
            Assert.Equal({"Programma non presente nel sistema"}, finestre.Testi)
        End Using
    End Sub

End Class
