Imports System.IO

Public Class ElencoLibriTest

    ''' <summary>
    ''' One book with two chapters (the first with two mp3 urls, the second with an mp3 and a Daisy
    ''' url), then one magazine whose marker prefix is Notiziario-13-02; no version element is
    ''' given.
    ''' </summary>
    Private Const Risposta As String = "<?xml version=""1.0""?><ralvevan><books>" &
        "<book id=""12""><title>Il fu Mattia Pascal</title><urls><url type=""marker"">http://s/d?file=B12/marker.txt</url></urls><chapters>" &
        "<chapter><title>Capitolo primo</title><urls><url type=""mp3"">http://s/d?file=B12/cap1a.mp3</url><url type=""mp3"">http://s/d?file=B12/cap1b.mp3</url></urls></chapter>" &
        "<chapter><title>Capitolo secondo</title><urls><url type=""mp3"">http://s/d?file=B12/cap2.mp3</url><url type=""daisy"">http://s/d?file=B12/cap2.smil</url></urls></chapter>" &
        "</chapters></book></books><magazines>" &
        "<book id=""21""><title>Notiziario</title><urls><url type=""marker"">http://s/d?file=Notiziario-13-02/marker.txt</url></urls><chapters>" &
        "<chapter><title>Editoriale</title><urls><url type=""mp3"">http://s/d?file=Notiziario-13-02/edit.mp3</url></urls></chapter>" &
        "</chapters></book></magazines></ralvevan>"

    <Fact>
    Public Sub LAlberoMostraLibriRivisteECapitoliGiaScaricatiInGrigio()
        Dim cartella = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        DorvoTec.My.Settings.DownloadFileDir = cartella
        Directory.CreateDirectory(Path.Combine(cartella, "MyRalvevan", "downloaded", "Il_fu_Mattia_Pascal_12"))
        ' A file named like the second chapter's mp3 in the book's downloaded folder is what the
        ' asserts below expect to mark that chapter as already downloaded.
        File.WriteAllText(Path.Combine(cartella, "MyRalvevan", "downloaded", "Il_fu_Mattia_Pascal_12", "cap2.mp3"), "x")

        Dim albero As New TreeView()
        ' The XML goes in behind a "risposta: " prefix, and findBooks is still expected to find
        ' the books in it.
        DorvoTec.ElencoLibri.scaricaDaURLXML("risposta: " & Risposta)
        Assert.True(DorvoTec.ElencoLibri.findBooks())
        DorvoTec.ElencoLibri.popolaAlbero(albero.Nodes, "book")
        ' Set back before the asserts, so a failing assert cannot leave the temporary folder in
        ' the settings for later tests.
        DorvoTec.My.Settings.DownloadFileDir = ""

        ' The book text keeps a trailing space, and the magazine text expected here carries the 02
        ' and the 13 of its prefix as number and year.
        Assert.Equal({"Il fu Mattia Pascal ", "Notiziario nr. 02 del 2013"}, albero.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Dim libro = albero.Nodes(0)
        Assert.Equal("12", CType(libro.Tag, DorvoTec.Book).getId())
        Assert.Equal({"Capitolo primo", "Capitolo secondo"}, libro.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' Two urls set give three slots, because Chapter keeps one trailing Nothing after the last
        ' url set.
        Assert.Equal({"http://s/d?file=B12/cap1a.mp3", "http://s/d?file=B12/cap1b.mp3", Nothing}, CType(libro.Nodes(0).Tag, DorvoTec.Chapter).getUrlMp3())
        ' A chapter not yet downloaded starts checked; the one found on disk starts unchecked,
        ' gray and flagged as downloaded.
        Assert.True(libro.Nodes(0).Checked)
        Assert.False(libro.Nodes(1).Checked)
        Assert.Equal(Color.Gray, libro.Nodes(1).ForeColor)
        Assert.True(CType(libro.Nodes(1).Tag, DorvoTec.Chapter).isDownloaded())
    End Sub

End Class
