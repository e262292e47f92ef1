Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Text
Imports Microsoft.Win32
Imports System.Windows.Forms


''' <summary>
''' Downloads the files of the books and chapters checked in a tree on a BackgroundWorker thread,
''' saves them under per-book folders, and reports each finished chapter, book or whole selection to
''' a commit URL by form POST. init stores the worker, status label, tray icon and Daisy option in
''' shared fields and must run before start. start sizes the progress share per file.
''' elaboraNodiSelezionati then walks the book nodes, recursing into their chapter nodes, and calls
''' scaricaSingoloFile for each URL, which streams the reply into memory, writes it with
''' scriviStreamSuFile and checks for cancellation. A True result travels back up every level and
''' means the run stopped, either by cancellation or by an error other than HTTP 404.
''' </summary>
Public Class Download

    ''' <summary>
    ''' Counts the chapters of the current book finished in this run; it is set to zero when a book
    ''' node starts and is compared with capitoliScaricabiliLibro by commitFullBook.
    ''' </summary>
    Private Shared capitoliScaricatiLibro As Integer
    ''' <summary>
    ''' Number of child nodes of the current book, checked or not; it is the denominator of
    ''' commitFullBook's ratio.
    ''' </summary>
    Private Shared capitoliScaricabiliLibro As Integer
    ''' <summary>
    ''' Fore colour given to a node once its files are done.
    ''' </summary>
    Private Shared coloreScaricato As Color = Color.Gray
    ''' <summary>
    ''' Progress points given to one counted file: 100 divided by the file count from
    ''' totaliProgressBar.
    ''' </summary>
    Private Shared parziale As Double
    ''' <summary>
    ''' Progress points of the ordinary files finished so far in the run; each finished file adds
    ''' parziale.
    ''' </summary>
    Private Shared progressivo As Double
    Private Shared daisyChecked As Boolean
    Private Shared bgwDownload As System.ComponentModel.BackgroundWorker
    Private Shared statusLabel As ToolStripStatusLabel
    Private Shared notifyIcon As NotifyIcon
    Private Shared tmpCapitolo As String = ""
    Private Shared tmpLibro As String = ""

    ''' <summary>
    ''' Resets the shared counters and stores the UI objects used by every later call; start
    ''' dereferences statusLabel, notifyIcon and bgwDownload set here, so this must come first. The
    ''' worker must allow progress reporting and cancellation, since ReportProgress and CancelAsync
    ''' are called on it.
    ''' </summary>
    Public Shared Sub init(parBgwDownload As System.ComponentModel.BackgroundWorker, parStatusLabel As ToolStripStatusLabel, parNotifyIcon As NotifyIcon, parDaisyChecked As Boolean)
        capitoliScaricatiLibro = 0
        capitoliScaricabiliLibro = 0
        progressivo = 0
        parziale = 0
        bgwDownload = parBgwDownload
        statusLabel = parStatusLabel
        notifyIcon = parNotifyIcon
        daisyChecked = parDaisyChecked

    End Sub
    ''' <summary>
    ''' Meant to run on the worker thread. Returns True when the run stopped early; only a complete
    ''' walk leads to commitAll. Progress is set to 100 in both cases.
    ''' </summary>
    Public Shared Function start(elenco As TreeNodeCollection, emptyHTMLDocument As HtmlDocument) As Boolean
        Dim result As Boolean

        aggiornaFinestra(Sub()
                             notifyIcon.Visible = True
                             notifyIcon.BalloonTipTitle = " Download files "
                             notifyIcon.BalloonTipText = "Download in corso. Premerere 'Arresta' per interrompere."
                             notifyIcon.ShowBalloonTip(200)
                             totaliProgressBar(elenco)
                         End Sub)
        result = elaboraNodiSelezionati(elenco, emptyHTMLDocument)
        If result = False Then
            commitAll(elenco)
        End If
        bgwDownload.ReportProgress(100)
        aggiornaFinestra(Sub() statusLabel.Text = "Attività di download completata")

        Return result
    End Function

    ' The download runs on the BackgroundWorker's thread: the window, its tree and its tray icon
    ' are changed on the window's own thread.
    Private Shared Sub aggiornaFinestra(modifica As MethodInvoker)
        ' With no owning strip, the change runs directly on the calling thread.
        If statusLabel.Owner IsNot Nothing AndAlso statusLabel.Owner.InvokeRequired Then
            statusLabel.Owner.Invoke(modifica)
        Else
            modifica()
        End If
    End Sub

    ''' <summary>
    ''' Counts the files that will move the progress bar: one per checked top-level node, since a
    ''' book has a single marker file, plus the MP3 URL slots less one for each checked chapter
    ''' under any top-level node, because elaboraNodiSelezionati never reads the last slot. Example:
    ''' one checked book with two checked chapters of four slots each gives 1 + 3 + 3 = 7, so
    ''' parziale is about 14.29. Daisy files are not counted. With nothing checked, the Double
    ''' division gives Infinity rather than an error.
    ''' </summary>
    Private Shared Sub totaliProgressBar(elenco As TreeNodeCollection)
        Dim libro, capitolo, totalNodes As Integer
        Dim nodoLibro, nodoCapitolo As TreeNode

        totalNodes = 0
        For libro = 0 To elenco.Count - 1
            nodoLibro = elenco(libro)
            If nodoLibro.Checked Then
                totalNodes = totalNodes + 1
            End If
            For capitolo = 0 To nodoLibro.Nodes.Count - 1
                nodoCapitolo = nodoLibro.Nodes(capitolo)
                If nodoCapitolo.Checked Then
                    totalNodes = totalNodes + ((CType(nodoCapitolo.Tag, Chapter).getUrlMp3().Length) - 1)
                End If
                nodoLibro.BackColor = My.Settings.SelBackColor
                nodoLibro.ForeColor = My.Settings.SelForeColor

            Next
            ' Every top-level node, checked or not, gets the selection colours; finished nodes
            ' turn gray later.
            nodoLibro.BackColor = My.Settings.SelBackColor
            nodoLibro.ForeColor = My.Settings.SelForeColor
        Next
        parziale = 100 / totalNodes
    End Sub

    ''' <summary>
    ''' Applies the proxy from settings only when it is enabled, and adds credentials only when the
    ''' user name is not empty. Any failure, such as a port that does not convert to Integer, shows
    ''' a message and leaves the request's proxy unchanged.
    ''' </summary>
    Private Shared Sub addProxySettings(ByVal wr As WebRequest)
        If My.Settings.ProxyEnabled Then
            Try
                Dim px As New WebProxy(My.Settings.ProxyServer, CType(My.Settings.ProxyPort, Integer))
                If My.Settings.ProxyUserName <> "" Then px.Credentials = New NetworkCredential(My.Settings.ProxyUserName, Settings.getProxyPassword(), My.Settings.ProxyDomain)
                wr.Proxy = px
            Catch e As Exception
                MsgBox("Errore configurazione proxy", MsgBoxStyle.Critical, My.Settings.AppTitle)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the first bytesToRead bytes of the buffer to localFilename inside the download folder
    ''' named by nomeDirectory, replacing any existing file.
    ''' </summary>
    Private Shared Sub scriviStreamSuFile(inbuf() As Byte, bytesToRead As Integer, nomeDirectory As String, localFilename As String)
        Dim cartella As String = Settings.getMyDownloadDir(nomeDirectory) + "\"
        Dim percorsoFile As String = cartella + localFilename
        Dim cartellaCompleta As String = Path.GetFullPath(cartella)
        Dim percorsoCompleto As String = Path.GetFullPath(percorsoFile)
        ' Both paths are resolved before they are compared. A name whose ".." parts lead outside
        ' the folder, or one that resolves to the folder itself, is rejected. The IOException
        ' reaches the handler in elaboraNodiSelezionati, which stops the whole run.
        If Not percorsoCompleto.StartsWith(cartellaCompleta, StringComparison.OrdinalIgnoreCase) OrElse percorsoCompleto.Length <= cartellaCompleta.Length Then
            Throw New IOException("Nome file non valido: " & localFilename)
        End If
        Dim outStream As FileStream = New FileStream(percorsoFile, FileMode.Create, FileAccess.Write)
        outStream.Write(inbuf, 0, bytesToRead)
        outStream.Close()
    End Sub


    ''' <summary>
    ''' Walks one level of the tree: start calls it with the book nodes, and it calls itself with a
    ''' book's chapter nodes. For each checked node it downloads the node's files, then its Daisy
    ''' file when enabled, commits a chapter, grays the node and, for a book, recurses into its
    ''' chapters. It returns True as soon as any download reports a stop, so callers unwind without
    ''' further work; False means the level was walked to the end.
    ''' </summary>
    Private Shared Function elaboraNodiSelezionati(elenco As TreeNodeCollection, emptyHTMLDocument As HtmlDocument) As Boolean
        Dim libro As Integer
        Dim nodoLibro As TreeNode
        Dim tipoDownload As String
        Dim book As Book
        Dim chapter As Chapter
        Dim nomeFilePerDaisy, urlDaisy As String
        Dim location, nomeDirectory As String
        Dim temp As String
        ' Twenty-one slots. A book fills only slot 0, so the file loop meets Nothing at slot 1 and
        ' ends.
        Dim urlSingoliFile As String() = New String(20) {}

        book = New Book()
        chapter = New Chapter()
        tipoDownload = ""
        For libro = 0 To elenco.Count - 1
            Dim document As System.Windows.Forms.HtmlDocument = emptyHTMLDocument
            Dim elements As HtmlElementCollection = Nothing
            nodoLibro = elenco(libro)
            If nodoLibro.Checked Then
                If nodoLibro.Level = 0 Then
                    tipoDownload = "L"
                    ' The per-book counters restart here; the chapters' call that follows from
                    ' this node increments capitoliScaricatiLibro.
                    capitoliScaricatiLibro = 0
                    capitoliScaricabiliLibro = nodoLibro.Nodes.Count
                    book = nodoLibro.Tag
                    urlSingoliFile(0) = book.getUrlMarker()
                    urlDaisy = book.getUrlDaisy
                    location = book.getTitle & "(" & book.getId & ")"
                    chapter = Nothing
                Else
                    tipoDownload = "C"
                    chapter = CType(nodoLibro.Tag, Chapter)
                    urlSingoliFile = chapter.getUrlMp3
                    urlDaisy = chapter.getUrlDaisy
                    location = chapter.getTitle
                    book = CType(nodoLibro.Parent.Tag, Book)
                    ' Runs only when Daisy is wanted and the chapter has no Daisy URL yet. The URL
                    ' is looked up in ncc.html read from the book's download folder; the book
                    ' node's own files are fetched before the recursion reaches its chapters.
                    If daisyChecked And IsNothing(urlDaisy) Then 'capitolo daisy non ancora valorizzato
                        '------Inizio parte addizionata per creazione path daisy
                        nomeFilePerDaisy = ""
                        Try
                            nomeFilePerDaisy = book.getUrlMarker
                            ' Builds the folder name from the marker URL: the text after "file=",
                            ' then from its first "-", then between that "-" and the next "/",
                            ' prefixed with "20" and with "-" turned into "_". Example:
                            ' "...file=abc-1-2/x" gives "-1-2/x", then "1-2", then "201_2", passed
                            ' with the title to Utility.specialChars. A marker with no "-" after
                            ' "file=" makes Substring(-1) throw, so the title and id are used
                            ' instead. The same rule appears in scaricaSingoloFile, where files
                            ' are written.
                            nomeFilePerDaisy = nomeFilePerDaisy.Substring(nomeFilePerDaisy.IndexOf("file=") + 5)
                            nomeFilePerDaisy = nomeFilePerDaisy.Substring(nomeFilePerDaisy.IndexOf("-"))
                        Catch ex As Exception
                            nomeFilePerDaisy = ""
                        End Try
                        If nomeFilePerDaisy = "" Then
                            nomeFilePerDaisy = Utility.specialChars(book.getTitle & "_" & book.getId)
                        Else
                            nomeFilePerDaisy = nomeFilePerDaisy.Substring(nomeFilePerDaisy.IndexOf("-") + 1)
                            nomeFilePerDaisy = nomeFilePerDaisy.Substring(0, nomeFilePerDaisy.IndexOf("/"))
                            nomeFilePerDaisy = "20" + nomeFilePerDaisy
                            nomeFilePerDaisy = Replace(nomeFilePerDaisy, "-", "_")
                            nomeFilePerDaisy = Utility.specialChars(book.getTitle & "_" & nomeFilePerDaisy)
                        End If
                        ' Document.Write loads the saved index into the empty HtmlDocument passed
                        ' in, so its anchors can be searched.
                        document.Write(IO.File.ReadAllText(Settings.getMyDownloadDir(nomeFilePerDaisy) + "/ncc.html"))
                        elements = document.GetElementsByTagName("a")
                        '------Fine parte addizionata per creazione path daisy
                        If Not IsNothing(elements) Then
                            ' The first anchor whose inner HTML equals the chapter title gives the
                            ' chapter's path: its href, with any "about:" removed, replaces
                            ' "ncc.html" in the book's Daisy URL, and anything from "#" on is
                            ' dropped. If no anchor matches, urlDaisy stays Nothing and no Daisy
                            ' file is fetched.
                            For Each el As HtmlElement In elements
                                If el.InnerHtml = location Then
                                    chapter.setUrlDaisy(book.getUrlDaisy.Replace("ncc.html", el.GetAttribute("href").Replace("about:", "")).Split("#"c)(0))
                                    urlDaisy = chapter.getUrlDaisy
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End If

                Try
                    ' Stops before the last slot and at the first empty one; totaliProgressBar
                    ' likewise leaves out the last slot.
                    For singoloFile = 0 To urlSingoliFile.Length - 2
                        If IsNothing(urlSingoliFile(singoloFile)) Then
                            Exit For
                        End If

                        '------Inizio parte addizionata per creazione path daisy
                        Try
                            temp = book.getUrlMarker
                            temp = temp.Substring(temp.IndexOf("file=") + 5)
                            temp = temp.Substring(temp.IndexOf("-"))
                        Catch ex As Exception
                            temp = ""
                        End Try
                        If temp = "" Then
                            nomeDirectory = Utility.specialChars(book.getTitle & "_" & book.getId)
                        Else
                            temp = temp.Substring(temp.IndexOf("-") + 1)
                            temp = temp.Substring(0, temp.IndexOf("/"))
                            temp = "20" + temp
                            temp = Replace(temp, "-", "_")
                            nomeDirectory = Utility.specialChars(book.getTitle & "_" & temp)
                        End If
                        '------Fine parte addizionata per creazione path daisy
                        If scaricaSingoloFile(tipoDownload, False, urlSingoliFile(singoloFile), book, chapter) Then
                            Return True
                        End If
                    Next
                    ' The Daisy file comes after the ordinary files and does not move the progress
                    ' bar.
                    If daisyChecked And Not IsNothing(urlDaisy) Then
                        If scaricaSingoloFile(tipoDownload, True, urlDaisy, book, chapter) Then
                            Return True
                        End If
                    End If
                    ' Each of the chapter's files was already reported with its name. The chapter
                    ' is now reported without one and counted toward the book's ratio.
                    If tipoDownload = "C" Then
                        commitChapter(book.getId, book.getTitle, chapter.getTitle)
                        chapter.setDownloaded(True)
                        capitoliScaricatiLibro = capitoliScaricatiLibro + 1
                    End If
                    aggiornaFinestra(Sub() nodoLibro.ForeColor = coloreScaricato)
                    If tipoDownload = "L" Then
                        ' If the chapters' pass is stopped, the book is still committed when
                        ' enough chapters finished, and the stop is passed up. On a full pass, the
                        ' book commit happens at the end of the chapters' own call instead.
                        If elaboraNodiSelezionati(nodoLibro.Nodes, emptyHTMLDocument) Then
                            If commitFullBook(book.getId, book.getTitle) Then
                                book.setDownloaded(True)
                            End If
                            Return True
                        End If
                    End If
                Catch ex As Exception
                    ' Takes the HTTP reply when the error is a WebException carrying one; any
                    ' other error leaves risposta as Nothing.
                    Dim risposta = TryCast(TryCast(ex, WebException)?.Response, HttpWebResponse)
                    ' Anything except HTTP 404 cancels the worker and stops the whole run. A 404
                    ' is logged and shown, and the walk goes on with the next node, leaving this
                    ' one uncommitted and not grayed.
                    If risposta Is Nothing OrElse risposta.StatusCode <> HttpStatusCode.NotFound Then
                        bgwDownload.CancelAsync()
                        Logging.addLog("Download: Bloccato per errore " & ex.Message, "E - Libro: " & book.getTitle & " - Capitolo: " & location)
                        MsgBox("Errore:" & ex.Message, MsgBoxStyle.SystemModal, My.Settings.AppTitle)
                        Return True
                    Else
                        Logging.addLog("Download: Bloccato per errore " & ex.Message, "E - Libro " & book.getTitle & " - Capitolo: " & location)
                        MsgBox("Errore:" & ex.Message, MsgBoxStyle.SystemModal, My.Settings.AppTitle)
                    End If
                End Try
            End If

        Next
        ' tipoDownload holds the kind of the last checked node on this level, so this commit runs
        ' only in a chapters' call that processed at least one chapter; the top-level call ends
        ' with "L" or "".
        If tipoDownload = "C" Then
            If commitFullBook(book.getId, book.getTitle) Then
                book.setDownloaded(True)
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Downloads one URL into memory and saves it to the book's folder. It returns True only when
    ''' cancellation is pending, either during the read (nothing is saved) or after the save.
    ''' </summary>
    Private Shared Function scaricaSingoloFile(tipo As String, daisyFile As Boolean, urlSingolo As String, libro As Book, capitolo As Chapter) As Boolean
        Dim progressivoFile, bytesToRead, freebuf As Integer
        Dim byteBuffer() As Byte
        Dim percBufferParziale As Double
        Dim percBufferProgressivo As Double

        percBufferProgressivo = 0
        percBufferParziale = 0
        Dim responseStream As System.IO.Stream

        Dim request As WebRequest
        Dim response As HttpWebResponse
        Dim nomeFile, directory, nomeDirectory, temp As String

        '------Inizio parte addizionata per creazione path daisy
        Try
            temp = libro.getUrlMarker
            temp = temp.Substring(temp.IndexOf("file=") + 5)
            temp = temp.Substring(temp.IndexOf("-"))
        Catch ex As Exception
            temp = ""
        End Try
        If temp = "" Then
            nomeDirectory = Utility.specialChars(libro.getTitle & "_" & libro.getId)
        Else
            temp = temp.Substring(temp.IndexOf("-") + 1)
            temp = temp.Substring(0, temp.IndexOf("/"))
            temp = "20" + temp
            temp = Replace(temp, "-", "_")
            nomeDirectory = Utility.specialChars(libro.getTitle & "_" & temp)
        End If
        '------Fine parte addizionata per creazione path daisy

        nomeFile = urlSingolo.Substring(urlSingolo.IndexOf("file=") + 5)
        ' The saved name is the URL text after "file=" with its first path segment removed:
        ' "...?file=abc/ch01.mp3" gives "abc" and "ch01.mp3". With no "/" there, Substring gets
        ' length -1 and throws, which the caller treats as a stopping error.
        directory = nomeFile.Substring(0, nomeFile.IndexOf("/"))
        nomeFile = nomeFile.Replace(directory & "/", "")

        'partenza del file
        request = WebRequest.Create(urlSingolo)
        addProxySettings(request)

        ' A failing reply, such as a 404, throws a WebException here, which elaboraNodiSelezionati
        ' handles.
        response = request.GetResponse()
        responseStream = response.GetResponseStream()

        ' Without a Content-Length (-1, as in a chunked reply) the buffer starts at 64 KB and grows
        ' when full, and the file's own percentage stays at 0.
        ReDim byteBuffer(If(response.ContentLength < 0, 65535, CInt(response.ContentLength)))
        ' ReDim takes the upper bound, so with a known length the buffer has ContentLength + 1
        ' bytes. Once the whole body arrives, one byte stays free and the next Read returns 0,
        ' ending the loop without growing the buffer.
        freebuf = byteBuffer.Length
        progressivoFile = 0

        bytesToRead = If(response.ContentLength < 0, Integer.MaxValue, CInt(response.ContentLength))

        ' Each pass reads into the free tail of the buffer, starting at progressivoFile.
        While freebuf > 0
            Dim bytesRead As Integer
            bytesRead = responseStream.Read(byteBuffer, progressivoFile, freebuf)
            ' Cancellation is checked after every read. The stream, response and request are
            ' closed with their errors ignored, and nothing is written.
            If bgwDownload.CancellationPending Then
                Try
                    responseStream.Close()
                Catch ex As System.Exception
                End Try
                Try
                    response.Close()
                    response = Nothing
                Catch
                End Try
                Try
                    request.Abort()
                    request = Nothing
                Catch
                End Try
                Logging.addLog("Download: Bloccato a richiesta-->" & urlSingolo, "E")
                Return True
            End If
            If bytesRead = 0 Then
                Exit While
            End If
            progressivoFile = progressivoFile + bytesRead
            freebuf = freebuf - bytesRead
            If freebuf = 0 Then
                ' Doubles the buffer and keeps what was read; a full 65536-byte buffer becomes
                ' 131072 bytes with 65536 free.
                ReDim Preserve byteBuffer(2 * byteBuffer.Length - 1)
                freebuf = byteBuffer.Length - progressivoFile
            End If

            Try
                ' Computes the file's percentage and its share of the whole run. Example: with
                ' parziale at 14.29 and half the file read, percBufferProgressivo is about 7.14,
                ' added to the progressivo of earlier files.
                percBufferParziale = progressivoFile * (100 / bytesToRead)
                percBufferProgressivo = parziale * (percBufferParziale / 100)

            Catch ex As Exception
                MsgBox(ex.StackTrace)
            End Try
            'SPOSTATO SOPRA (PERMETTE ALLA PROGRESSBAR DI AGGIORNARSI DURANTE IL DOWNLOAD DEL SINGOLO FILE)
            If daisyFile = False Then
                ' Progress is capped at 99 while files are still arriving; start reports 100 at
                ' the end.
                If progressivo + percBufferProgressivo > 100 Then
                    bgwDownload.ReportProgress(99)
                Else
                    bgwDownload.ReportProgress(CInt(progressivo + percBufferProgressivo))
                End If
            End If
            aggiornaFinestra(Sub()
                                 notifyIcon.Text = " Download in progress " & CInt(progressivo + percBufferProgressivo) & "%   "
                                 If tipo = "C" Then
                                     statusLabel.Text = CInt(percBufferParziale) & "%   " & libro.getTitle.Trim & " - " & capitolo.getTitle
                                 Else
                                     statusLabel.Text = "Scaricamento di:" & libro.getTitle & "    " & CInt(percBufferParziale) & "%"
                                 End If
                             End Sub)
        End While
        responseStream.Close()
        ' Only ordinary files advance the run's progress, matching totaliProgressBar, which does
        ' not count Daisy files.
        If daisyFile = False Then
            progressivo = progressivo + parziale
        End If

        ' Runs only after the whole body is in memory, and saves progressivoFile bytes rather than
        ' the buffer's full length.
        scriviStreamSuFile(byteBuffer, progressivoFile, nomeDirectory, nomeFile)
        Logging.addLog("Download: Completato download-->" & urlSingolo, "I")

        request.Abort()
        request = Nothing
        ' Each ordinary chapter file is reported with its file name as soon as it is saved.
        If tipo = "C" And daisyFile = False Then
            commitChapter(libro.getId, libro.getTitle, capitolo.getTitle, nomeFile)
        End If
        ' A stop requested during the final write or commit is still reported, and the saved file
        ' is kept.
        If bgwDownload.CancellationPending Then
            Logging.addLog("Download: Bloccato a richiesta-->" & urlSingolo, "E")
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reports the book only when more than 70% of its chapter nodes finished: 8 of 10 commits, 7
    ''' of 10 does not. Integer "/" gives a Double, so a book with no chapters gives NaN and never
    ''' commits.
    ''' </summary>
    Private Shared Function commitFullBook(bookId As String, bookTitle As String) As Boolean
        If (capitoliScaricatiLibro / capitoliScaricabiliLibro) > 0.7 Then
            Logging.addLog("Download: Scaricato libro " & bookTitle, "I")
            Return doCommit(bookId, bookTitle, "", "")
        End If
        Return False
    End Function
    ''' <summary>
    ''' Chapter-level report without a file name; the overload below adds one.
    ''' </summary>
    Private Shared Function commitChapter(bookId As String, bookTitle As String, chapter As String) As Boolean
        Return doCommit(bookId, bookTitle, chapter, "")
    End Function

    Private Shared Function commitChapter(bookId As String, bookTitle As String, chapter As String, filename As String) As Boolean
        Return doCommit(bookId, bookTitle, chapter, filename)
    End Function

    ''' <summary>
    ''' Sends the "all" commit only when every top-level node's Book is marked downloaded; the first
    ''' one that is not ends the method. An empty collection sends it at once. Every top-level Tag
    ''' is cast to Book.
    ''' </summary>
    Private Shared Sub commitAll(elenco As TreeNodeCollection)
        Dim libro As Integer
        Dim nodoLibro As TreeNode
        Dim book As Book

        For libro = 0 To elenco.Count - 1
            nodoLibro = elenco(libro)
            book = CType(nodoLibro.Tag, Book)
            If Not book.isDownloaded Then
                Exit Sub
            End If
        Next

        doCommit("", "", "", "")
    End Sub


    ''' <summary>
    ''' Runs the same check as a completed run, so a stopped run still sends "all" when every book
    ''' is marked downloaded.
    ''' </summary>
    Public Shared Sub downloadStop(elenco As TreeNodeCollection)

        commitAll(elenco)

    End Sub

    ''' <summary>
    ''' Posts a form to the commit URL with the credentials and MAC address, then either the "all"
    ''' flag or the book, an optional chapter and an optional file. It returns False only for a
    ''' WebException, after logging it and showing a message; other exceptions reach the caller.
    ''' </summary>
    Private Shared Function doCommit(bookId As String, bookTitle As String, chapter As String, filename As String) As Boolean
        Dim requestCommit As WebRequest = WebRequest.Create(My.Settings.CommitUrl)
        Dim postArray As Byte()
        Dim dataStr As String = ""
        Dim encoding As ASCIIEncoding = New ASCIIEncoding()
        Dim username, password, mac As String
        Dim dataStream As Stream

        addProxySettings(requestCommit)

        Try
            username = My.Settings.Username
            password = Settings.getPassword()
            mac = Settings.getMacAddress()
            requestCommit.Method = "POST"
            requestCommit.ContentType = "application/x-www-form-urlencoded"
            dataStr = "username=" _
                    + Uri.EscapeDataString(username) _
                    + "&password=" _
                    + Uri.EscapeDataString(password) _
                    + "&mac=" _
                    + mac

            ' Empty id and title mean the whole selection, as commitAll sends; commitFullBook
            ' sends an empty chapter and file, so only the book fields are added.
            If bookId = "" And bookTitle = "" Then
                dataStr += "&all=true"
            Else
                dataStr += "&all=false"
                dataStr += "&book_id=" + bookId
                dataStr += "&book=" + Uri.EscapeDataString(bookTitle)
                If chapter <> "" Then
                    dataStr += "&chapter=" + Uri.EscapeDataString(chapter)
                End If
                If filename <> "" Then
                    dataStr += "&file=" + filename
                End If

            End If

            ' ContentLength is set from the UTF-8 byte count before GetRequestStream is called,
            ' because the request needs the length first and the bytes written must match it.
            postArray = System.Text.Encoding.UTF8.GetBytes(dataStr)
            requestCommit.ContentLength = postArray.Length
            requestCommit.Headers.Add("pragma", "no-cache")
            requestCommit.Headers.Add("cache-control", "no-cache")
            requestCommit.Headers.Add(HttpRequestHeader.ContentEncoding, "ISO-8859-1")

            ' Get the request stream.
            dataStream = requestCommit.GetRequestStream
            ' Write the data to the request stream.
            dataStream.Write(postArray, 0, postArray.Length)
            ' Close the Stream object.
            dataStream.Close()

            ' Get the response.
            Dim responseCommit As WebResponse = requestCommit.GetResponse
            dataStream = responseCommit.GetResponseStream
            ' Open the stream using a StreamReader for easy access.
            Dim readerCommit As New StreamReader(dataStream)
            ' Read the content.
            Dim responseFromServerCommit As String = readerCommit.ReadToEnd()
            ' Clean up the streams.
            readerCommit.Close()
            dataStream.Close()
            responseCommit.Close()
            ' The request is logged with the password masked, followed by the server's reply text.
            Logging.addLog("Commit: Invio richiesta-->" + My.Settings.CommitUrl + "?" + nascondiPassword(dataStr) + vbCrLf + "Commit: Invio risposta -->" + responseFromServerCommit, "I")
        Catch ex As WebException

            Logging.addLog("Commit: " & nascondiPassword(dataStr) & " " & ex.Message, "E")
            MsgBox(ex.Message, , My.Settings.AppTitle)

            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Masks the value from "password=" up to the next "&amp;". The password was escaped, so an
    ''' "&amp;" inside it appears as %26 and is masked too:
    ''' "username=a&amp;password=x%26y&amp;mac=m" becomes "username=a&amp;password=***&amp;mac=m".
    ''' </summary>
    Private Shared Function nascondiPassword(testo As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(testo, "password=[^&]*", "password=***")
    End Function

End Class
