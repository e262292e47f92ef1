' Main window that lists downloadable books in TreeViewLibri and drives their download, deletion
' and refresh. On load it asks ElencoLibri whether a newer version exists and fills the tree,
' showing frmNoBooking when nothing is found. Scarica hands the tree to Download on the
' BGWDownload worker. While it runs, disattivaPulsanti hides the commands and the BeforeCheck and
' BeforeSelect handlers refuse changes because they test BtnScarica.Visible. RunWorkerCompleted
' restores everything and triggers a refresh. Refresh, deletion and settings changes go through
' Login and Settings, and re-run frmMain_Load to rebuild the tree.
Imports Microsoft.Win32
Imports System.ComponentModel
Public Class frmMain
    ''' <summary>
    ''' Records whether the last btnExpand click expanded the tree, so the next click collapses it;
    ''' it starts False, so the first click expands.
    ''' </summary>
    Dim aperti As Boolean
    Dim xDocDownload As Xml.XmlDocument
    ''' <summary>
    ''' Blank HtmlDocument built on the UI thread in BtnScarica_Click and passed to Download.start
    ''' on the worker thread.
    ''' </summary>
    Dim emptyHTMLDocument As HtmlDocument
    ''' <summary>
    ''' The window caption and the About menu text both come from the assembly title.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
        Dim ai As New AssemblyInfo
        Me.Text = ai.Title
        mnuAbout.Text = String.Format("&About {0} ...", ai.Title)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs at startup and again from btnElimina_Click and btnAggiorna_Click after a successful
    ''' logon, so the version check and the tree fill repeat on each refresh.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tray tooltip set here is replaced in RunWorkerCompleted when a download ends.
        NotifyIcon1.Text = " Download in progress "
        Dim newVersionStatus As Boolean = ElencoLibri.getVersion()
        ' The update button appears only when getVersion reports a newer version, and then shows
        ' the number from getVersionNr.
        If newVersionStatus Then
            btnScaricaRALVEVAN.Visible = True
            btnScaricaRALVEVAN.Text = "Nuova versione " + ElencoLibri.getVersionNr()
        Else
            btnScaricaRALVEVAN.Visible = False
        End If
        ' frmNoBooking is shown modally in two cases: findBooks fails, or it succeeds but
        ' popolaAlbero adds no nodes under "book".
        If Not ElencoLibri.findBooks() Then
            Dim f As New frmNoBooking()
            f.ShowDialog()
        Else
            ElencoLibri.popolaAlbero(Me.TreeViewLibri.Nodes, "book")
            If Me.TreeViewLibri.Nodes.Count = 0 Then
                Dim f As New frmNoBooking()
                f.ShowDialog()
            End If
        End If
    End Sub
    Private Sub btnCarica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TreeViewLibri.CheckBoxes = True
    End Sub
    ''' <summary>
    ''' The settings dialog is modal, so its controls are read after ShowDialog returns and before
    ''' Dispose at the end.
    ''' </summary>
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Dim SettForm As New frmSettings
        SettForm.ShowDialog()
        ' Credentials are rewritten only when the remember flag changed or, with it on, the user
        ' name differs. Example: the flag stays on and the name is unchanged, so nothing is saved
        ' and the window is just reactivated, even if only the password was edited.
        If Not My.Settings.AutomaticLogon = SettForm.CheckMemorizza.Checked Or _
        (SettForm.CheckMemorizza.Checked And SettForm.txtUserName.Text <> My.Settings.Username) Then
            If SettForm.CheckMemorizza.Checked Then
                Settings.setLoginParameters(SettForm.txtUserName.Text, SettForm.txtPassword.Text, True)
                ' Copies the stored values into frmLogin's default instance, reading the password
                ' back through Settings.getPassword rather than from the text box.
                frmLogin.txtUserName.Text = My.Settings.Username
                frmLogin.txtPassword.Text = Settings.getPassword()
                frmLogin.chkSavePassword.Checked = My.Settings.AutomaticLogon
            Else
                Settings.setLoginParameters("", "", False)
                frmLogin.txtUserName.Text = ""
                frmLogin.txtPassword.Text = ""
                frmLogin.chkSavePassword.Checked = False
            End If
            ' After saving, the main window closes with DialogResult Cancel, which differs from
            ' the OK result set by btnEsci_Click.
            Settings.save()
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.Activate()
        End If
        SettForm.Dispose()
    End Sub
    ''' <summary>
    ''' Hides every command except btnArresta while a download runs. Hiding BtnScarica also locks
    ''' the tree, since both Before handlers cancel while it is hidden.
    ''' </summary>
    Private Sub disattivaPulsanti()
        CheckBoxDaisy.Visible = False
        btnApriClipPayer.Visible = False
        btnOpenFolder.Visible = False
        btnEsci.Visible = False
        btnSeleziona.Visible = False
        btnSettings.Visible = False
        btnExpand.Visible = False
        btnArresta.Visible = True
        BtnScarica.Visible = False
        btnAggiorna.Visible = False
        btnElimina.Visible = False

    End Sub

    ''' <summary>
    ''' Inverse of disattivaPulsanti, called from RunWorkerCompleted.
    ''' </summary>
    Private Sub attivaPulsanti()
        CheckBoxDaisy.Visible = True
        btnApriClipPayer.Visible = True
        btnOpenFolder.Visible = True
        btnEsci.Visible = True
        btnSeleziona.Visible = True
        btnSettings.Visible = True
        btnExpand.Visible = True
        btnArresta.Visible = False
        BtnScarica.Visible = True
        btnAggiorna.Visible = True
        btnElimina.Visible = True

    End Sub
    ''' <summary>
    ''' The WebBrowser and its blank document are created here on the UI thread; DoWork receives
    ''' only the resulting HtmlDocument.
    ''' </summary>
    Private Sub BtnScarica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScarica.Click
        Dim wb As New WebBrowser()
        wb.DocumentText = ""
        Me.emptyHTMLDocument = wb.Document

        Me.UseWaitCursor = True
        Me.Cursor = Cursors.WaitCursor
        Call disattivaPulsanti()
        ' Download.init receives the worker, the status label, the tray icon and the CheckBoxDaisy
        ' state before the worker starts. RunWorkerAsync throws if a run is already active, and
        ' hiding BtnScarica keeps this click from happening then.
        Download.init(Me.BGWDownload, Me.StatusLabel, Me.NotifyIcon1, Me.CheckBoxDaisy.Checked)
        BGWDownload.RunWorkerAsync("OK")
    End Sub
    Private Sub btnArresta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArresta.Click
        ' CancelAsync only asks the worker to stop. The buttons come back in RunWorkerCompleted,
        ' once it has.
        BGWDownload.CancelAsync()
        ' The cursor and the stop button change at once, while the worker may still be running.
        Me.UseWaitCursor = False
        btnArresta.Visible = False
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub BGWDownload_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWDownload.DoWork
        ' No control is touched here, on the worker's thread: the click set the wait cursor and
        ' RunWorkerCompleted brings back the buttons, the cursor and the tray text.
        ' When Download.start returns True, setting e.Cancel makes RunWorkerCompleted see
        ' e.Cancelled and show the cancelled balloon.
        If Download.start(Me.TreeViewLibri.Nodes, Me.emptyHTMLDocument) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread with percentages that Download reports through the worker given to
    ''' init. A value outside the progress bar's Minimum to Maximum range makes the Value assignment
    ''' throw.
    ''' </summary>
    Private Sub BGWDownload_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWDownload.ProgressChanged
        Me.StatusProgressBar.Value = e.ProgressPercentage
        Me.ToolStripStatusLabel1.Text = e.ProgressPercentage & "%"
    End Sub
    ''' <summary>
    ''' The outcomes are tested in order: cancelled, then error, then success. Only the first two
    ''' set a balloon title, so success reuses whatever title was set last.
    ''' </summary>
    Private Sub BGWDownload_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWDownload.RunWorkerCompleted
        If e.Cancelled Then
            Me.NotifyIcon1.BalloonTipTitle = " Download files "
            Me.NotifyIcon1.BalloonTipText = "Operazione di download annullata"
            Me.NotifyIcon1.ShowBalloonTip(100)
        ElseIf Not e.Error Is Nothing Then
            Me.NotifyIcon1.BalloonTipTitle = " Download files "
            Me.NotifyIcon1.BalloonTipText = "Si è verificato un errore durante il download"
            Me.NotifyIcon1.ShowBalloonTip(100)
        Else
            Me.NotifyIcon1.BalloonTipText = "Il download è stato completato correttamente"
            Me.NotifyIcon1.ShowBalloonTip(100)
        End If
        Me.UseWaitCursor = False
        Me.Cursor = Cursors.Default
        Me.BtnScarica.Text = "Scarica selezionati"
        Call attivaPulsanti()
        NotifyIcon1.Text = "DorvoTec"
        Me.StatusLabel.Text = "Attività di download completata"
        ' Every download ends with a refresh, including cancelled or failed ones: the click logs
        ' on again and reloads the tree through frmMain_Load.
        btnAggiorna.PerformClick()
    End Sub

    ''' <summary>
    ''' Acts on root nodes only and follows the shared aperti flag rather than each node's own
    ''' state, so a node opened by hand still gets the same action as the others.
    ''' </summary>
    Private Sub btnExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpand.Click
        For Each node As TreeNode In Me.TreeViewLibri.Nodes
            If (aperti) Then
                node.Collapse()
            Else
                node.ExpandAll()
            End If
        Next
        ' The flag flips after the loop, so every node gets the same action within one click.
        If (aperti) Then
            aperti = False
        Else
            aperti = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the tray icon before the window goes away and sets OK as the dialog result.
    ''' </summary>
    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.NotifyIcon1.Visible = False
        Me.DialogResult = DialogResult.OK
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles each root node: a checked book is cleared with its children, and an unchecked one is
    ''' checked with them. Example: root A checked and root B unchecked end as A unchecked and B
    ''' checked. Each assignment passes through the BeforeCheck and AfterCheck handlers, so the
    ''' final child states follow TreeViewLibri_AfterCheck's rules.
    ''' </summary>
    Private Sub btnSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        For Each node As TreeNode In Me.TreeViewLibri.Nodes
            If node.Checked Then
                For Each child As TreeNode In node.Nodes
                    If node.Checked Then
                        child.Checked = False
                    End If
                Next
                node.Checked = False
            Else
                For Each child As TreeNode In node.Nodes
                    If Not node.Checked Then
                        child.Checked = True
                    End If
                Next
                node.Checked = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the NewVersionUrl setting in the browser; the button is visible only when frmMain_Load
    ''' found a newer version.
    ''' </summary>
    Private Sub btnScaricaRALVEVAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScaricaRALVEVAN.Click
        Utility.launchBrowser(My.Settings.NewVersionUrl)
    End Sub

    Private Sub btnApriClipPayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriClipPayer.Click
        Utility.launchRalvevanPlayer()
    End Sub

    ''' <summary>
    ''' Opens the folder from Settings.getMyDownloadDir with explorer.
    ''' </summary>
    Private Sub btnOpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFolder.Click
        Utility.launchApplicationUrl(Settings.getMyDownloadDir(), "explorer")
    End Sub

    ''' <summary>
    ''' Hovering gives the button the normal cursor even when the form is in wait mode. MouseLeave
    ''' copies the form's current cursor back, so it follows any change made in the meantime.
    ''' </summary>
    Private Sub BtnScarica_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnScarica.MouseHover
        Me.BtnScarica.UseWaitCursor = False
        Me.BtnScarica.Cursor = Cursors.Default
    End Sub
    Private Sub BtnScarica_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnScarica.MouseLeave
        BtnScarica.UseWaitCursor = Me.UseWaitCursor
        BtnScarica.Cursor = Me.Cursor
    End Sub

    ''' <summary>
    ''' BtnScarica.Visible serves as the "no download running" flag. While the button is hidden,
    ''' check changes are cancelled, whether they come from the user or from code.
    ''' </summary>
    Private Sub TreeViewLibri_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeViewLibri.BeforeCheck
        If Not Me.BtnScarica.Visible Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Selection is frozen the same way during a download.
    ''' </summary>
    Private Sub TreeViewLibri_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeViewLibri.BeforeSelect
        If Not Me.BtnScarica.Visible Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation first, and Cancel leaves everything untouched. An exception from Login
    ''' or the reload is shown in a message box instead of propagating.
    ''' </summary>
    Private Sub btnElimina_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnElimina.Click
        Dim msgtxt As String = "Sei sicuro di voler eliminare le prenotazioni selezionate? Questa operazione non potrà essere annullata."
        If MsgBox(msgtxt, MsgBoxStyle.OkCancel, My.Settings.AppTitle) = MsgBoxResult.Ok Then
            Try
                Me.NotifyIcon1.BalloonTipTitle = " Eliminazione dei libri prenotati "
                Me.NotifyIcon1.BalloonTipText = " Operazione in corso..."
                Me.NotifyIcon1.ShowBalloonTip(100)
                ' Once the bookings are cleared the list is read again from the service. When
                ' clearing fails, a fresh logon is tried, and the list is still reloaded if it succeeds.
                If Login.doClear(TreeViewLibri.Nodes) Then
                    Me.NotifyIcon1.BalloonTipTitle = " Aggiornamento in corso "
                    Me.NotifyIcon1.BalloonTipText = " Operazione completata"
                    Me.NotifyIcon1.ShowBalloonTip(100)
                    If Login.doLogon() Then frmMain_Load(sender, e)
                ElseIf Login.doLogon() Then
                    Me.NotifyIcon1.BalloonTipTitle = " Aggiornamento in corso "
                    Me.NotifyIcon1.BalloonTipText = " Operazione completata"
                    Me.NotifyIcon1.ShowBalloonTip(100)
                    frmMain_Load(sender, e)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.AppTitle)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Puts keyboard focus on the tree each time the window is activated, including after the
    ''' settings dialog closes.
    ''' </summary>
    Private Sub frmMain_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        TreeViewLibri.Focus()
    End Sub

    ''' <summary>
    ''' Shows a wait cursor around the synchronous logon. If the logon fails, the tree is emptied so
    ''' no stale list remains.
    ''' </summary>
    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnAggiorna.Click
        Me.UseWaitCursor = True
        Me.Cursor = Cursors.WaitCursor
        Me.NotifyIcon1.BalloonTipTitle = " Aggiornamento elenco libri scaricabili "
        Me.NotifyIcon1.BalloonTipText = " Operazione in corso..."
        Me.NotifyIcon1.ShowBalloonTip(100)
        If Login.doLogon() Then
            Me.NotifyIcon1.BalloonTipTitle = " Aggiornamento elenco libri scaricabili "
            Me.NotifyIcon1.BalloonTipText = " Operazione completata"
            Me.NotifyIcon1.ShowBalloonTip(100)
            frmMain_Load(sender, e)
        Else
            TreeViewLibri.Nodes.Clear()
        End If
        Me.UseWaitCursor = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Configures an OpenFileDialog for MP3 files that starts in the download folder and restores
    ''' the working directory afterwards.
    ''' </summary>
    Private Sub BtnMP3_Click(sender As Object, e As EventArgs) Handles BtnMP3.Click
        Dim openFileDialog1 As New OpenFileDialog
        With openFileDialog1
            .Filter = ".mp3 files (*.mp3|*.mp3"
            .FilterIndex = 1
            .RestoreDirectory = True
            .InitialDirectory = Settings.getMyDownloadDir()
        End With
    End Sub

    ''' <summary>
    ''' Keeps the check states of books and their child nodes consistent; nodes without a Tag are
    ''' ignored.
    ''' </summary>
    Private Sub TreeViewLibri_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles TreeViewLibri.AfterCheck
        Dim node As TreeNode = e.Node
        Dim bIsBook As Boolean = False
        Dim fColor As Color = Color.Gray

        If node.Tag Is Nothing Then
            Exit Sub
        Else
            bIsBook = TypeOf node.Tag Is Book
            ' The handler detaches itself while it changes other nodes, so those changes do not
            ' re-enter it, although BeforeCheck still runs for each of them.
            RemoveHandler TreeViewLibri.AfterCheck, AddressOf TreeViewLibri_AfterCheck
            If bIsBook = True Then
                ' Checking a book checks only the children whose ForeColor is not Gray, and
                ' unchecking clears all of them. Example: children drawn Black, Gray and Black end
                ' as checked, unchecked and checked.
                For i = 0 To node.Nodes.Count - 1
                    If node.Checked = True Then
                        node.Nodes(i).Checked = node.Nodes(i).ForeColor <> fColor
                    Else
                        node.Nodes(i).Checked = False
                    End If
                Next
            Else
                ' For any other tagged node, the parent ends checked when at least one of its
                ' children, this node included, is checked, and unchecked when none is.
                Dim parentNode As TreeNode = node.Parent
                If Not parentNode Is Nothing Then
                    Dim bCheckState As Boolean = False
                    For j = 0 To parentNode.Nodes.Count - 1
                        If parentNode.Nodes(j).Checked = True Then
                            bCheckState = True
                            Exit For
                        End If
                    Next
                    parentNode.Checked = bCheckState
                End If
            End If
            AddHandler TreeViewLibri.AfterCheck, AddressOf TreeViewLibri_AfterCheck
        End If

    End Sub
End Class
