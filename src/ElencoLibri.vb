' Holds one XML document, filled from a server response or from a local file, and reads it in
' three ways: a version number compared with the application's setting, a check for books or
' magazines elements, and a walk that turns each element of a chosen name into a TreeView node
' carrying a Book, with Chapter child nodes. Shared fields carry the document between calls, so
' scaricaDaURLXML or caricaXML must run before the readers return anything. With disabledXml True,
' nothing is read from or written to disk, and the document exists only once scaricaDaURLXML has
' loaded it.
Imports System.Xml
Public Class ElencoLibri

    ''' <summary>
    ''' When True, loading and saving of the configuration file are skipped everywhere in this
    ''' class.
    ''' </summary>
    Const disabledXml As Boolean = True
    Private Shared nomeFileConfigurazione As String = "elenco.xml"
    Private Shared xDocDownload As New XmlDocument
    Private Shared xDocBooks As New XmlDocument
    ''' <summary>
    ''' Fore colour given to chapter and book nodes whose content counts as downloaded.
    ''' </summary>
    Private Shared coloreScaricato As System.Drawing.Color = Drawing.Color.Gray

    Public Shared Function getXDocDownload() As XmlDocument
        Return xDocDownload
    End Function

    ''' <summary>
    ''' Returns the text of the last "version" element, or "" when there is none.
    ''' </summary>
    Public Shared Function getVersionNr() As String
        Return ElencoLibri.getValueByTagName("version")
    End Function

    ''' <summary>
    ''' Returns True and shows a balloon tip on frmMain only when the document's version is greater
    ''' than My.Settings.Version as integers. A missing version gives "", CInt throws, and the catch
    ''' turns that into False.
    ''' </summary>
    Public Shared Function getVersion() As Boolean
        Try
            ' The file is read only when nothing has been loaded yet and disabledXml is False, so
            ' an already loaded response is never replaced.
            If xDocDownload.InnerXml = "" And Not disabledXml Then
                xDocDownload.Load(Settings.getMyXMLDir() + "\" + nomeFileConfigurazione)
            End If

            Dim szVersion As String
            szVersion = ElencoLibri.getValueByTagName("version")

            If CInt(My.Settings.Version) < CInt(szVersion) Then
                frmMain.NotifyIcon1.BalloonTipTitle = " Aggiornamento software "
                frmMain.NotifyIcon1.BalloonTipText = "E' disponibile la nuova versione del prodotto " & szVersion
                frmMain.NotifyIcon1.ShowBalloonTip(100)

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    'verifica che, in uno xml renderizzato dalla rest a partire da un file m3u, 
    'esista il tag books
    Public Shared Function findBooks() As Boolean
        ' True when at least one "books" or at least one "magazines" element exists anywhere in
        ' the document.
        If xDocDownload.GetElementsByTagName("books").Count = 0 And xDocDownload.GetElementsByTagName("magazines").Count = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads the response into the shared document. Any text before the first "&lt;?xml" is
    ''' dropped. With no "&lt;?xml" at all, IndexOf gives -1, Substring throws, and the exception
    ''' reaches the caller.
    ''' </summary>
    Public Shared Sub scaricaDaURLXML(ByVal rispostaUrl As String)
        'la risposta inizicia dal primo "<?xml"
        rispostaUrl = rispostaUrl.Substring(rispostaUrl.IndexOf("<?xml"))
        rispostaUrl = rispostaUrl.Replace("  <", "<")
        ' Visual Basic strings have no escape sequences, so this removes the two characters
        ' backslash and n, not line breaks.
        rispostaUrl = rispostaUrl.Replace("\n", "")
        xDocDownload.LoadXml(rispostaUrl)
        If Not disabledXml Then
            xDocDownload.Save(Settings.getMyXMLDir() + "\" + nomeFileConfigurazione)
        End If
    End Sub

    Public Shared Sub caricaXML()
        'qua caricare il file emulato
        If Not disabledXml Then
            xDocDownload.Load(Settings.getMyXMLDir() + "\" + nomeFileConfigurazione)
        End If
    End Sub

    ''' <summary>
    ''' When several elements share the name, each overwrites valore, so the last one in document
    ''' order wins. With no match the result is "".
    ''' </summary>
    Private Shared Function getValueByTagName(ByVal nome As String) As String
        Dim nodes As XmlNodeList = xDocDownload.GetElementsByTagName(nome)
        Dim elemento As XmlNode
        Dim valore As String = ""

        For Each elemento In nodes
            valore = elemento.InnerText
        Next

        getValueByTagName = valore

    End Function

    ''' <summary>
    ''' Rebuilds the tree from scratch, one node per element named nomeNodo that has child nodes.
    ''' Elements without children are skipped. Any exception stops the walk and shows a message box,
    ''' so books after the failing one are not added.
    ''' </summary>
    Public Shared Sub popolaAlbero(ByVal elenco As TreeNodeCollection, ByVal nomeNodo As String)
        Try
            elenco.Clear()
            Dim nodes As XmlNodeList = xDocDownload.GetElementsByTagName(nomeNodo)

            Dim libroNode As XmlNode

            For Each libroNode In nodes
                ' Empty for each book, so a book with no URL gets no magazine number.
                Dim szPrefix As String = ""

                Dim nodoLibro As New TreeNode
                Dim libro As New Book
                Dim szSuffix As String
                Dim szId As String = ""

                ' A book without an id attribute keeps an empty id.
                If libroNode.Attributes.GetNamedItem("id") IsNot Nothing Then
                    szSuffix = "(" + libroNode.Attributes.GetNamedItem("id").InnerText + ")"
                    szId = libroNode.Attributes.GetNamedItem("id").InnerText
                End If

                If libroNode.HasChildNodes Then
                    Dim bookChildNode As XmlNode
                    For Each bookChildNode In libroNode.ChildNodes
                        szSuffix = ""
                        If bookChildNode.Name = "title" Then
                            libro.setTitle(bookChildNode.InnerText & szSuffix)
                            libro.setId(szId)
                        End If
                        If bookChildNode.Name = "urls" Then
                            Dim bookUrlNode As XmlNode
                            For Each bookUrlNode In bookChildNode.ChildNodes
                                ' Any url whose type is not marker, or that has no type, goes to
                                ' setUrlDaisy.
                                If bookUrlNode.Attributes.GetNamedItem("type")?.InnerText = "marker" Then
                                    libro.setUrlMarker(bookUrlNode.InnerText)
                                    Dim szFolderName As String = Utility.specialChars(libro.getTitle() & "_" & libro.getId())
                                    Dim szRemoteName As String
                                    Dim szRemoteFolder As String
                                    '20-15/04/2015/
                                    Try
                                        ' Example marker url
                                        ' "...?file=20130301/001Libri_parlati-13-02/709/x": the
                                        ' text after "file=" is cut at its first "-", giving
                                        ' "-13-02/709/x". If there is no "-", Substring(-1) throws
                                        ' and the name falls back to "".
                                        szRemoteName = libro.getUrlMarker()
                                        szRemoteName = szRemoteName.Substring(szRemoteName.IndexOf("file=") + 5)
                                        szRemoteName = szRemoteName.Substring(szRemoteName.IndexOf("-"))
                                    Catch ex As Exception
                                        szRemoteName = ""
                                    End Try

                                    If szRemoteName = "" Then
                                        szFolderName = Utility.specialChars(libro.getTitle() & "_" & libro.getId())
                                    Else
                                        ' Continuing the example: the text after the "-" is
                                        ' "13-02/709/x", it is cut at the "/" to "13-02", prefixed
                                        ' to "2013-02", and becomes "2013_02". If no "/" follows,
                                        ' this throws outside the inner Try and ends the walk.
                                        szRemoteName = szRemoteName.Substring(szRemoteName.IndexOf("-") + 1)
                                        szRemoteName = szRemoteName.Substring(0, szRemoteName.IndexOf("/"))

                                        szRemoteName = "20" & szRemoteName

                                        szRemoteName = Replace(szRemoteName, "-", "_")

                                        szFolderName = Utility.specialChars(libro.getTitle() & "_" & szRemoteName)
                                    End If

                                    ' For "file=20130301/001Libri_parlati-13-02/...", szPrefix
                                    ' becomes "20130301". szRemoteFolder loses every "20130301/"
                                    ' occurrence, not only the first. A url with no "/" after
                                    ' "file=" throws here.
                                    szRemoteFolder = bookUrlNode.InnerText.Substring(bookUrlNode.InnerText.IndexOf("file=") + 5)
                                    szPrefix = szRemoteFolder.Substring(0, szRemoteFolder.IndexOf("/"))
                                    szRemoteFolder = szRemoteFolder.Replace(szPrefix & "/", "")

                                Else
                                    libro.setUrlDaisy(bookUrlNode.InnerText)
                                End If
                            Next
                        End If

                        If bookChildNode.Name = "chapters" Then
                            Dim bookChaptersNode As XmlNode
                            Dim capitoloNode As XmlNode
                            For Each bookChaptersNode In bookChildNode.ChildNodes
                                Dim nodoCapitolo As New TreeNode
                                Dim capitolo As New Chapter

                                For Each capitoloNode In bookChaptersNode.ChildNodes
                                    If capitoloNode.Name = "title" Then
                                        capitolo.setTitle(capitoloNode.InnerText)
                                    End If
                                    If capitoloNode.Name = "urls" Then
                                        ' Counts the mp3 urls ahead of the loop, so the chapter
                                        ' node is added exactly once, when the last of them is
                                        ' handled. A chapter with no mp3 url is never added.
                                        Dim conta As Integer = capitoloNode.SelectNodes("*[@type='mp3']").Count
                                        Dim ctr As Integer = 0
                                        Dim bookUrlNode As XmlNode

                                        For Each bookUrlNode In capitoloNode.ChildNodes
                                            If bookUrlNode.Attributes.GetNamedItem("type")?.InnerText = "mp3" Then
                                                ctr += 1
                                                capitolo.setUrlMp3(bookUrlNode.InnerText)
                                                ' The folder name is built from the book's marker
                                                ' url, not this mp3 url. It therefore depends on the
                                                ' book's "urls" element coming before "chapters".
                                                ' Otherwise getUrlMarker has nothing parsed yet and
                                                ' the name falls back to title and id.
                                                Dim szFolderName As String = Utility.specialChars(libro.getTitle() & "_" & libro.getId())
                                                Dim szRemoteName As String
                                                Dim szRemoteFolder As String
                                                '20-15/04/2015/
                                                Try
                                                    szRemoteName = libro.getUrlMarker()
                                                    szRemoteName = szRemoteName.Substring(szRemoteName.IndexOf("file=") + 5)
                                                    szRemoteName = szRemoteName.Substring(szRemoteName.IndexOf("-"))
                                                Catch ex As Exception
                                                    szRemoteName = ""
                                                End Try

                                                If szRemoteName = "" Then
                                                    szFolderName = Utility.specialChars(libro.getTitle() & "_" & libro.getId())
                                                Else
                                                    szRemoteName = szRemoteName.Substring(szRemoteName.IndexOf("-") + 1)
                                                    szRemoteName = szRemoteName.Substring(0, szRemoteName.IndexOf("/"))

                                                    szRemoteName = "20" & szRemoteName

                                                    szRemoteName = Replace(szRemoteName, "-", "_")

                                                    szFolderName = Utility.specialChars(libro.getTitle() & "_" & szRemoteName)
                                                End If
                                                szRemoteFolder = bookUrlNode.InnerText.Substring(bookUrlNode.InnerText.IndexOf("file=") + 5)
                                                szPrefix = szRemoteFolder.Substring(0, szRemoteFolder.IndexOf("/"))
                                                szRemoteFolder = szRemoteFolder.Replace(szPrefix & "/", "")

                                                'ralvevan:///001Libri_parlati/download.xml?file=20130301/001Libri_parlati-13-02/709/CLP3-134/04-INAD.mp3
                                                If System.IO.File.Exists(Settings.getMyDownloadDir(szFolderName) & "\" & szRemoteFolder) Then
                                                    capitolo.setDownloaded(True)
                                                    nodoCapitolo.ForeColor = coloreScaricato
                                                End If

                                                nodoCapitolo.Text = capitolo.getTitle()
                                                nodoCapitolo.Tag = capitolo
                                                nodoCapitolo.ImageKey = "capitolo"
                                                nodoCapitolo.SelectedImageKey = nodoCapitolo.ImageKey

                                                ' The chapter is added while handling its last mp3
                                                ' url, whatever urls follow it.
                                                If ctr = conta Then
                                                    If Not capitolo.isDownloaded() Then
                                                        ' Only chapters not yet downloaded start checked.
                                                        nodoCapitolo.Checked = True
                                                    Else
                                                        nodoCapitolo.Checked = False
                                                    End If

                                                    nodoLibro.Nodes.Add(nodoCapitolo)
                                                End If

                                            Else
                                                capitolo.setUrlDaisy(bookUrlNode.InnerText)
                                            End If
                                        Next

                                    End If

                                Next

                            Next
                        End If
                    Next

                    ' The magazine text is appended only when szPrefix splits into three parts on
                    ' "-". Otherwise an empty string follows the title and its trailing space.
                    nodoLibro.Text = libro.getTitle() & " " & GetMagazineInfo(szPrefix)
                    nodoLibro.Tag = libro

                    nodoLibro.ImageKey = "libro"
                    nodoLibro.SelectedImageKey = nodoLibro.ImageKey

                    If libro.isDownloaded() Then
                        nodoLibro.ForeColor = coloreScaricato
                    End If

                    ' Every book node starts checked, whether or not it is downloaded.
                    nodoLibro.Checked = True

                    elenco.Add(nodoLibro)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Example: "x-13-02" splits into three parts and gives "nr. 02 del 2013". Any other number of
    ''' "-" parts, including an empty string, returns "".
    ''' </summary>
    Private Shared Function GetMagazineInfo(ByVal szParam As String) As String
        Dim szRet As String = ""
        Try
            Dim oSplit() As String
            oSplit = szParam.Split("-"c)
            If oSplit.Length = 3 Then
                szRet = "nr. " + oSplit(2) & " del 20" & oSplit(1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return szRet
    End Function
End Class
