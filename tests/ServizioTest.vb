Imports System.IO

''' <summary>
''' Sign-in, download and bookings against the lending service's stand-in.
''' </summary>
Public Class ServizioTest

    ''' <summary>
    ''' A fresh tree that is never shown, built from the list the last doLogon loaded.
    ''' </summary>
    Private Function elenco() As TreeNodeCollection
        Dim albero As New TreeView()
        DorvoTec.ElencoLibri.popolaAlbero(albero.Nodes, "book")
        Return albero.Nodes
    End Function

    ''' <summary>
    ''' Runs Download.start on this thread with a worker that is never started; the asserts expect
    ''' False after a finished download and True after a stopped one.
    ''' </summary>
    Private Function scarica(nodi As TreeNodeCollection, daisy As Boolean, Optional arresta As Boolean = False) As Boolean
        Dim lavoro As New ComponentModel.BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
        ' CancelAsync before start sets CancellationPending, so the download finds a stop request
        ' from its first check; it needs WorkerSupportsCancellation, set above, or it throws.
        If arresta Then lavoro.CancelAsync()
        Using icona As New NotifyIcon()
            DorvoTec.Download.init(lavoro, New ToolStripStatusLabel(), icona, daisy)
            Return DorvoTec.Download.start(nodi, Nothing)
        End Using
    End Function

    ' A server of the test's own: it streams flusso.mp3, 70000 "a" (more than the 64 KB a download
    ' without a length starts with), and answers any other file with a 404 described in Italian.
    Private Function altroServer() As Net.HttpListener
        Dim ascolto As New Net.HttpListener()
        ascolto.Prefixes.Add("http://127.0.0.1:" & Servizio.portaLibera() & "/")
        ascolto.Start()
        Dim lavoro As New Threading.Thread(
            Sub()
                ' When the listener is closed at the end of the test's Using, GetContext throws
                ' and the catch ends this loop; IsBackground keeps the thread from holding the
                ' process open.
                Try
                    Do
                        Dim ctx = ascolto.GetContext()
                        If ctx.Request.QueryString("file").EndsWith("flusso.mp3") Then
                            Dim dati = Text.Encoding.UTF8.GetBytes(New String("a"c, 70000))
                            ' Chunked sending leaves out Content-Length, so the client gets the
                            ' 70000 bytes without knowing their length.
                            ctx.Response.SendChunked = True
                            ctx.Response.OutputStream.Write(dati, 0, dati.Length)
                        Else
                            ctx.Response.StatusCode = 404
                            ctx.Response.StatusDescription = "File non trovato"
                        End If
                        ctx.Response.Close()
                    Loop
                Catch ex As Exception
                End Try
            End Sub) With {.IsBackground = True}
        lavoro.Start()
        Return ascolto
    End Function

    ' Leaves checked only the book at indice and, of its chapters, those listed.
    Private Sub scegli(nodi As TreeNodeCollection, indice As Integer, ParamArray capitoli As Integer())
        For Each libro As TreeNode In nodi
            libro.Checked = (libro.Index = indice)
            For Each capitolo As TreeNode In libro.Nodes
                ' Contains is LINQ's, over the chapter indexes: scegli(nodi, 1, 0, 1) checks book
                ' 1 and its chapters 0 and 1, and unchecks everything else.
                capitolo.Checked = libro.Checked AndAlso capitoli.Contains(capitolo.Index)
            Next
        Next
    End Sub

    <Fact>
    Public Sub LAccessoDellUtenteElencaISuoiLibriELaRivista()
        Using servizio As New Servizio(), finestre As New Finestre()
            servizio.Accedi("mario.rossi", "segreta")
            Assert.True(DorvoTec.Login.doLogon())
            Assert.Equal({"Il fu Mattia Pascal ", "I Malavoglia ", "Notiziario nr. 02 del 2013"}, elenco().Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.Empty(finestre.Testi)
        End Using
    End Sub

    <Fact>
    Public Sub LAccessoNonRiuscitoLoDice()
        Using servizio As New Servizio(), finestre As New Finestre()
            servizio.Accedi("", "")
            Assert.False(DorvoTec.Login.doLogon())
            Assert.Empty(finestre.Testi)
            servizio.Accedi("mario.rossi", "sbagliata")
            Assert.False(DorvoTec.Login.doLogon())
            ' For this user the test expects a modal window without message text, so Finestre
            ' records its name, frmNoBooking.
            servizio.Accedi("anna.bianchi", "segreta")
            Assert.False(DorvoTec.Login.doLogon())
            ' Nothing is expected to listen on port 1, so the connection is refused and that
            ' error's text is shown.
            DorvoTec.My.Settings.LogonUrl = "http://127.0.0.1:1/logon.php"
            Assert.False(DorvoTec.Login.doLogon())
            Assert.Equal("Accesso non effettuato per utente o password errati", finestre.Testi(0))
            Assert.Equal("frmNoBooking", finestre.Testi(1))
            Assert.Contains("refused", finestre.Testi(2), StringComparison.OrdinalIgnoreCase)
        End Using
    End Sub

    <Fact>
    Public Sub IlCapitoloScaricatoFinisceNellaCartellaDelLibroEVieneConfermato()
        Using servizio As New Servizio()
            servizio.Accedi("mario.rossi", "segreta")
            DorvoTec.Login.doLogon()
            Dim nodi = elenco()
            scegli(nodi, 0, 0)
            CType(nodi(0).Nodes(0).Tag, DorvoTec.Chapter).setTitle("Capitolo uno & due")
            Assert.False(scarica(nodi, False))

            Dim libro = Path.Combine(servizio.Cartella, "MyRalvevan", "downloaded", "Il_fu_Mattia_Pascal_12")
            Assert.Equal("file di prova B12/cap1b.mp3", File.ReadAllText(Path.Combine(libro, "cap1b.mp3")).Trim())
            Assert.True(File.Exists(Path.Combine(libro, "cap1a.mp3")))
            Assert.False(File.Exists(Path.Combine(libro, "cap2.mp3")))
            Assert.Equal(Color.Gray, nodi(0).Nodes(0).ForeColor)
            Dim commit = File.ReadAllText(servizio.FileCommit)
            Assert.Contains("utente=mario.rossi mac=00-00-00-00-00-00 all=false book_id=12 book=Il fu Mattia Pascal chapter=Capitolo uno & due file=cap1a.mp3", commit)
            Assert.Contains("chapter=Capitolo uno & due file=cap1b.mp3", commit)
            Assert.Contains("book_id=12 book=Il fu Mattia Pascal chapter=Capitolo uno & due" & Environment.NewLine, commit)
        End Using
    End Sub

    <Fact>
    Public Sub ConDaisySiScaricanoAncheIFileDaisy()
        Using servizio As New Servizio()
            servizio.Accedi("mario.rossi", "segreta")
            DorvoTec.Login.doLogon()
            Dim nodi = elenco()
            ' Book 1 with both its chapters; with Daisy on, the book's ncc.html and each chapter's
            ' smil come besides the mp3 files.
            scegli(nodi, 1, 0, 1)
            Assert.False(scarica(nodi, True))
            Dim libro = Path.Combine(servizio.Cartella, "MyRalvevan", "downloaded", "I_Malavoglia_15")
            For Each nome In {"ncc.html", "mal1.smil", "mal1.mp3", "mal2.smil", "mal2.mp3"}
                Assert.True(File.Exists(Path.Combine(libro, nome)), nome)
            Next
            Assert.Contains("all=false book_id=15 book=I Malavoglia" & Environment.NewLine, File.ReadAllText(servizio.FileCommit))
        End Using
    End Sub

    <Fact>
    Public Sub UnFileMancanteNonFermaIlDownloadQuelloSenzaLunghezzaArrivaEArrestaLoFerma()
        ' Three resources in one Using; they are disposed in reverse order, the listener first.
        Using servizio As New Servizio(), finestre As New Finestre(), altro = altroServer()
            servizio.Accedi("mario.rossi", "segreta")
            DorvoTec.Login.doLogon()
            Dim nodi = elenco()
            scegli(nodi, 0, 0, 1)
            ' Each chapter's Tag is replaced by one with a single url on the test's own server;
            ' setUrlMp3 called once leaves that url and one trailing Nothing.
            Dim mancante As New DorvoTec.Chapter(), flusso As New DorvoTec.Chapter()
            mancante.setTitle("Capitolo primo")
            mancante.setUrlMp3(altro.Prefixes.First() & "download.xml?file=B12/mancante.mp3")
            nodi(0).Nodes(0).Tag = mancante
            flusso.setTitle("Capitolo secondo")
            flusso.setUrlMp3(altro.Prefixes.First() & "download.xml?file=B12/flusso.mp3")
            nodi(0).Nodes(1).Tag = flusso
            ' The 404 for mancante.mp3 is shown once and the download goes on to the chunked file,
            ' still ending with False.
            Assert.False(scarica(nodi, False))
            Dim libro = Path.Combine(servizio.Cartella, "MyRalvevan", "downloaded", "Il_fu_Mattia_Pascal_12")
            Assert.Equal(New String("a"c, 70000), File.ReadAllText(Path.Combine(libro, "flusso.mp3")))
            Assert.Contains("(404)", Assert.Single(finestre.Testi))

            ' Chapter 2 again, but the worker has already been asked to stop, so start returns
            ' True and writes no file.
            File.Delete(Path.Combine(libro, "flusso.mp3"))
            scegli(nodi, 0, 1)
            Assert.True(scarica(nodi, False, True))
            Assert.False(File.Exists(Path.Combine(libro, "flusso.mp3")))
        End Using
    End Sub

End Class
