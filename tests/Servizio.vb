Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Starts the lending service's stand-in on a free port with a fresh commit log, and points the
''' program's settings at it.
''' </summary>
Friend Class Servizio
    Implements IDisposable

    Public ReadOnly FileCommit As String = Path.GetTempFileName()
    Public ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly processo As Process

    Public Shared Function portaLibera() As Integer
        Dim ascolto As New TcpListener(Net.IPAddress.Loopback, 0)
        ascolto.Start()
        portaLibera = CType(ascolto.LocalEndpoint, Net.IPEndPoint).Port
        ascolto.Stop()
    End Function

    Public Sub New()
        Dim porta = portaLibera()
        Dim bin = Path.GetDirectoryName(GetType(Servizio).Assembly.Location)
        Dim radice = Path.GetFullPath(Path.Combine(bin, "..", "..", "..", ".."))
        processo = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""",
            Path.Combine(bin, "LendingStub.exe"), porta,
            Path.Combine(radice, "stubs", "lending", "data"), FileCommit)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        processo.StandardOutput.ReadLine()
        Dim url = "http://127.0.0.1:" & porta & "/ralvevan-download/"
        DorvoTec.My.Settings.LogonUrl = url & "logon.php"
        DorvoTec.My.Settings.CommitUrl = url & "commit.php"
        DorvoTec.My.Settings.Clear = url & "clearV2.php"
        DorvoTec.My.Settings.DownloadFileDir = Cartella
        DorvoTec.My.Settings.AutomaticLogon = False
    End Sub

    Public Sub Accedi(utente As String, password As String)
        DorvoTec.Settings.setLoginParameters(utente, password, False)
    End Sub

    ' Signs mario.rossi in and shows the main window, as frmLogin does.
    Public Function finestraPrincipale() As DorvoTec.frmMain
        Accedi("mario.rossi", "segreta")
        DorvoTec.Login.doLogon()
        finestraPrincipale = New DorvoTec.frmMain()
        finestraPrincipale.Show()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        processo.Kill()
        ' The version balloon shows on the default frmMain; disposed here, not at exit without X.
        DorvoTec.My.MyProject.Forms.frmMain = Nothing
        DorvoTec.My.Settings.DownloadFileDir = ""
    End Sub

End Class
