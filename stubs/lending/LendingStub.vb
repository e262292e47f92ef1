' Stand-in for the audiobook lending service (logon, clear, commit, file downloads), for local runs and tests.
Imports System.IO
Imports System.Net
Imports System.Security
Imports System.Text

Module LendingStub

    Private cartellaDati As String
    Private fileCommit As String
    Private versione As String = ""
    Private utenti As New Dictionary(Of String, String)
    Private prenotazioni As New List(Of String())
    Private capitoli As New Dictionary(Of String(), List(Of String()))

    ''' <summary>
    ''' Arguments: port, data folder, commit log file.
    ''' </summary>
    Sub Main(ByVal args As String())
        Dim porta As String = If(args.Length > 0, args(0), "8085")
        cartellaDati = If(args.Length > 1, args(1), Path.Combine("stubs", "lending", "data"))
        fileCommit = If(args.Length > 2, args(2), Path.Combine("stubs", "lending", "commit.log"))
        caricaDati()

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & porta & "/")
        listener.Start()
        Console.WriteLine("Servizio prestito in ascolto su http://127.0.0.1:" & porta & "/")
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                rispondi(ctx)
            Catch ex As Exception
                Console.WriteLine("Errore: " & ex.Message)
                Try
                    ctx.Response.StatusCode = 500
                Catch
                    ' A client that stopped a download half way already has its headers.
                End Try
            End Try
            ctx.Response.Close()
        Loop
    End Sub

    ' utenti.txt: utente|password; prenotazioni.txt: version|N, then book or magazine lines
    ' (tipo|utente|id|titolo|prefisso|marker|daisy), each followed by its chapter lines
    ' (chapter|titolo|mp3 separati da spazio|daisy).
    Private Sub caricaDati()
        For Each riga In File.ReadAllLines(Path.Combine(cartellaDati, "utenti.txt"))
            Dim campi = riga.Split("|"c)
            If campi.Length = 2 Then utenti(campi(0)) = campi(1)
        Next
        Dim ultima As String() = Nothing
        For Each riga In File.ReadAllLines(Path.Combine(cartellaDati, "prenotazioni.txt"))
            Dim campi = riga.Split("|"c)
            Select Case campi(0)
                Case "version"
                    versione = campi(1)
                Case "book", "magazine"
                    ultima = campi
                    prenotazioni.Add(campi)
                    capitoli(campi) = New List(Of String())
                Case "chapter"
                    capitoli(ultima).Add(campi)
            End Select
        Next
    End Sub

    Private Function leggiForm(ByVal req As HttpListenerRequest) As Dictionary(Of String, String)
        Dim valori As New Dictionary(Of String, String)
        Dim corpo As String = New StreamReader(req.InputStream, Encoding.UTF8).ReadToEnd()
        For Each coppia In corpo.Split("&"c)
            Dim i = coppia.IndexOf("="c)
            If i > 0 Then valori(coppia.Substring(0, i)) = Uri.UnescapeDataString(coppia.Substring(i + 1).Replace("+", " "))
        Next
        Return valori
    End Function

    Private Function autenticato(ByVal form As Dictionary(Of String, String)) As Boolean
        Return form.ContainsKey("username") AndAlso form.ContainsKey("password") AndAlso
            utenti.ContainsKey(form("username")) AndAlso utenti(form("username")) = form("password")
    End Function

    Private Sub rispondi(ByVal ctx As HttpListenerContext)
        Dim req = ctx.Request
        Console.WriteLine(req.HttpMethod & " " & req.Url.PathAndQuery)
        If req.HttpMethod = "GET" AndAlso req.QueryString("file") IsNot Nothing Then
            inviaFile(ctx.Response, req.QueryString("file"))
            Return
        End If
        Dim form = leggiForm(req)
        Dim percorso = req.Url.AbsolutePath
        If Not autenticato(form) Then
            scrivi(ctx.Response, "Utente o password non validi")
        ElseIf percorso.Contains("logon") Then
            scrivi(ctx.Response, elencoXml(form("username"), req.Url.GetLeftPart(UriPartial.Authority)))
        ElseIf percorso.Contains("clear") Then
            Dim ids = form("booklibro_id").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            prenotazioni.RemoveAll(Function(p) p(1) = form("username") AndAlso Array.IndexOf(ids, p(2)) >= 0)
            scrivi(ctx.Response, "OK")
        ElseIf percorso.Contains("commit") Then
            Dim riga As New StringBuilder(Now.ToString("s") & " utente=" & form("username"))
            For Each campo In {"mac", "all", "book_id", "book", "chapter", "file"}
                If form.ContainsKey(campo) Then riga.Append(" " & campo & "=" & form(campo))
            Next
            File.AppendAllText(fileCommit, riga.ToString() & Environment.NewLine)
            scrivi(ctx.Response, "OK")
        Else
            ctx.Response.StatusCode = 404
        End If
    End Sub

    Private Function elencoXml(ByVal utente As String, ByVal base As String) As String
        Dim xml As New StringBuilder("<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<ralvevan>" & vbLf)
        xml.Append("  <version>" & versione & "</version>" & vbLf)
        For Each tipo In {"book", "magazine"}
            Dim mie = prenotazioni.FindAll(Function(p) p(0) = tipo AndAlso p(1) = utente)
            If mie.Count = 0 Then Continue For
            xml.Append("  <" & tipo & "s>" & vbLf)
            For Each p In mie
                xml.Append("    <book id=""" & p(2) & """><title>" & SecurityElement.Escape(p(3)) & "</title><urls>")
                xml.Append(url(base, "marker", p(4), p(5)))
                If p(6) <> "" Then xml.Append(url(base, "daisy", p(4), p(6)))
                xml.Append("</urls>" & vbLf & "      <chapters>" & vbLf)
                For Each c In capitoli(p)
                    xml.Append("        <chapter><title>" & SecurityElement.Escape(c(1)) & "</title><urls>")
                    If c(3) <> "" Then xml.Append(url(base, "daisy", p(4), c(3)))
                    For Each mp3 In c(2).Split(" "c)
                        xml.Append(url(base, "mp3", p(4), mp3))
                    Next
                    xml.Append("</urls></chapter>" & vbLf)
                Next
                xml.Append("      </chapters>" & vbLf & "    </book>" & vbLf)
            Next
            xml.Append("  </" & tipo & "s>" & vbLf)
        Next
        Return xml.Append("</ralvevan>" & vbLf).ToString()
    End Function

    Private Function url(ByVal base As String, ByVal tipo As String, ByVal prefisso As String, ByVal nome As String) As String
        Return "<url type=""" & tipo & """>" & base & "/download.xml?file=" & prefisso & "/" & nome & "</url>"
    End Function

    Private Sub inviaFile(ByVal risposta As HttpListenerResponse, ByVal nome As String)
        Dim percorso = Path.Combine(cartellaDati, "files", nome)
        If Not File.Exists(percorso) Then
            risposta.StatusCode = 404
            Return
        End If
        Dim dati = File.ReadAllBytes(percorso)
        risposta.ContentLength64 = dati.Length
        risposta.OutputStream.Write(dati, 0, dati.Length)
    End Sub

    Private Sub scrivi(ByVal risposta As HttpListenerResponse, ByVal testo As String)
        Dim dati = Encoding.UTF8.GetBytes(testo)
        risposta.ContentType = "text/xml; charset=utf-8"
        risposta.ContentLength64 = dati.Length
        risposta.OutputStream.Write(dati, 0, dati.Length)
    End Sub

End Module
