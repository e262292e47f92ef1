''' <summary>
''' The main window, as frmLogin opens it after a sign-in at the lending service's stand-in.
''' </summary>
Public Class FrmMainTest

    ''' <summary>
    ''' Node texts in tree order, so whole lists can be compared with Assert.Equal.
    ''' </summary>
    Private Function testi(nodi As TreeNodeCollection) As String()
        Return nodi.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    <Fact>
    Public Sub LAlberoSegueLeSpunteEIComandi()
        Using servizio As New Servizio()
            Dim finestra = servizio.finestraPrincipale()
            Dim libro = finestra.TreeViewLibri.Nodes(0)
            Assert.True(finestra.btnScaricaRALVEVAN.Visible)
            Assert.EndsWith(" 5", finestra.btnScaricaRALVEVAN.Text)

            ' Gray marks a chapter as already downloaded; the next steps expect checking the book
            ' to skip such a chapter.
            libro.Nodes(1).ForeColor = Color.Gray
            libro.Checked = False
            Assert.False(libro.Nodes(0).Checked Or libro.Nodes(1).Checked)
            libro.Checked = True
            Assert.True(libro.Nodes(0).Checked)
            Assert.False(libro.Nodes(1).Checked)
            ' With its only checked chapter cleared, the book itself is expected to clear as well.
            libro.Nodes(0).Checked = False
            Assert.False(libro.Checked)

            ' btnSeleziona is expected to check the first book and its chapter, but not the second
            ' book.
            finestra.btnSeleziona.PerformClick()
            Assert.True(libro.Checked And libro.Nodes(0).Checked)
            Assert.False(finestra.TreeViewLibri.Nodes(1).Checked)
            ' btnExpand toggles: the first click expands every book and the second collapses them.
            finestra.btnExpand.PerformClick()
            Assert.True(libro.IsExpanded And finestra.TreeViewLibri.Nodes(2).IsExpanded)
            finestra.btnExpand.PerformClick()
            Assert.False(libro.IsExpanded)

            ' The first item of the first menu is expected to close and dispose the window.
            finestra.mnuMain.MenuItems(0).MenuItems(0).PerformClick()
            Assert.True(finestra.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub EliminaEAggiornaRicaricanoLElenco()
        Using servizio As New Servizio(), finestre As New Finestre()
            Dim finestra = servizio.finestraPrincipale()
            finestra.TreeViewLibri.Nodes(1).Checked = False
            finestra.TreeViewLibri.Nodes(2).Checked = False
            finestra.btnElimina.PerformClick()
            Assert.Equal({"I Malavoglia ", "Notiziario nr. 02 del 2013"}, testi(finestra.TreeViewLibri.Nodes))

            ' Emptying the tree first shows that Aggiorna rebuilds it from the service, which no
            ' longer lists the cleared book.
            finestra.TreeViewLibri.Nodes.Clear()
            finestra.btnAggiorna.PerformClick()
            Assert.Equal({"I Malavoglia ", "Notiziario nr. 02 del 2013"}, testi(finestra.TreeViewLibri.Nodes))
            Assert.True(DorvoTec.Login.doClear(finestra.TreeViewLibri.Nodes))
            finestra.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ScaricaLavoraSenzaToccareIControlliEArrestaRidaIComandiAllaFine()
        Using servizio As New Servizio(), finestre As New Finestre()
            Dim finestra = servizio.finestraPrincipale()
            ' As .NET under a debugger: a control touched from another thread throws.
            Control.CheckForIllegalCrossThreadCalls = True
            Try
                finestra.BtnScarica.PerformClick()
                ' Blocks until the worker ends while still pumping messages, so the worker's calls
                ' back to this thread run.
                attendi(finestra)
                Assert.True(IO.File.Exists(IO.Path.Combine(servizio.Cartella, "MyRalvevan", "downloaded", "Notiziario_2013_02", "edit.mp3")))

                ' A second start, stopped at once: BtnScarica hides while the worker runs and
                ' shows again after it ends.
                finestra.BtnScarica.PerformClick()
                finestra.btnArresta.PerformClick()
                Assert.False(finestra.BtnScarica.Visible)
                attendi(finestra)
                Assert.True(finestra.BtnScarica.Visible)
            Finally
                ' Put back in Finally, so a failing assert cannot leave later tests throwing on
                ' cross-thread calls.
                Control.CheckForIllegalCrossThreadCalls = False
            End Try
            ' No modal window may have opened during either download.
            Assert.Empty(finestre.Testi)
            finestra.Close()
        End Using
    End Sub

    Private Sub attendi(finestra As DorvoTec.frmMain)
        ' The worker's completion is posted to this thread, and IsBusy turns False only once that
        ' is handled, so without DoEvents this loop would never end.
        Do While finestra.BGWDownload.IsBusy
            Application.DoEvents()
        Loop
    End Sub

End Class
