''' <summary>
''' Settings dialog that shows stored login, proxy, colour-theme and download-folder values and
''' writes the user's changes back through the Settings module and My.Settings. Load fills the
''' controls, and it reuses the colour buttons' Click handlers through PerformClick to restore the
''' saved theme. OK hands the proxy fields to Settings, calls Settings.save and
''' Settings.setRegistryDownloadPath, then closes with DialogResult.OK. Cancel only resets the login
''' form's fields from stored values. Colour and download-folder choices are written to My.Settings
''' as soon as they are made, so Cancel does not undo them.
''' </summary>
Public Class frmSettings


    'Save the new settings.
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'salva anche i parametri proxy
        Settings.setProxyParameters(chkProxyServer.Checked, txtProxyUserName.Text, txtProxyPassword.Text, txtProxyDomain.Text, txtProxyServer.Text, txtProxyPort.Text)

        ' The proxy values are handed to Settings before save is called, so this call runs after
        ' they are set; moving it above setProxyParameters would reverse that order.
        Settings.save()
        ' salva la directory dei files scaricati sul registro di windows
        Settings.setRegistryDownloadPath()
        ' Setting DialogResult lets a caller that opened this form with ShowDialog see OK once
        ' Close returns.
        DialogResult = Global.System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    'ripristina i parametri d'accesso dopo la chiusura delle opzioni
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'Torna ai parametri d'accesso precedenti a quelli immessi 

        If My.Settings.AutomaticLogon Then
            ' Cancel discards any credentials typed elsewhere by reloading frmLogin's fields from
            ' the stored username and password.
            frmLogin.txtUserName.Text = My.Settings.Username
            frmLogin.txtPassword.Text = Settings.getPassword()
            frmLogin.chkSavePassword.Checked = True
        Else
            ' With automatic logon off, the login fields are emptied and save-password unchecked
            ' rather than restored.
            frmLogin.txtUserName.Text = ""
            frmLogin.txtPassword.Text = ""
            frmLogin.chkSavePassword.Checked = False
        End If
        DialogResult = Global.System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'carica le impostazioni del form opzioni
    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Stored credentials are shown only when automatic logon is on; otherwise these boxes keep
        ' their designer contents.
        If My.Settings.AutomaticLogon Then
            CheckMemorizza.Checked = True
            txtUserName.Text = My.Settings.Username
            txtPassword.Text = Settings.getPassword()
        End If
        ' Changing Checked fires chkProxyServer_CheckedChanged, which sets the port to "80" or
        ' clears every proxy box. The stored values are assigned after that, so they overwrite
        ' what the handler wrote. For example, stored ProxyPort "8080" replaces the "80" set by
        ' the handler.
        chkProxyServer.Checked = My.Settings.ProxyEnabled
        txtProxyDomain.Text = My.Settings.ProxyDomain
        txtProxyServer.Text = My.Settings.ProxyServer
        txtProxyPort.Text = My.Settings.ProxyPort
        txtProxyUserName.Text = My.Settings.ProxyUserName
        txtProxyPassword.Text = Settings.getProxyPassword()
        ' Each PerformClick runs that button's Click handler, which writes the same name back to
        ' My.Settings.Colori and calls Settings.setColor. A stored name that matches no Case
        ' clicks nothing, so no colour is applied here.
        Select Case My.Settings.Colori
            Case "Colori1"
                Colori1.PerformClick()
            Case "Colori2"
                Colori2.PerformClick()
            Case "Colori3"
                Colori3.PerformClick()
            Case "Colori4"
                Colori4.PerformClick()
            Case "Colori5"
                Colori5.PerformClick()
            Case "Colori6"
                Colori6.PerformClick()
            Case "Colori7"
                Colori7.PerformClick()
            Case "Colori8"
                Colori8.PerformClick()
            Case "Colori9"
                Colori9.PerformClick()
            Case "Colori10"
                Colori10.PerformClick()
            Case "Colori11"
                Colori11.PerformClick()
            Case "Colori12"
                Colori12.PerformClick()

        End Select

        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Refresh()
        ' The download folder is filled last, and BtnDirSearch later uses this text as the
        ' dialog's starting path.
        txtPathDest.Text = Settings.getDownloadFileDir()

    End Sub

    'apri finestra di dialogo per selezionare la cartella dove scaricare i files audiolibri
    Private Sub BtnDirSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDirSearch.Click
        ' The dialog opens at the path currently in txtPathDest.
        With FolderBrowserDialog1
            .ShowNewFolderButton = True
            .RootFolder = Environment.SpecialFolder.Desktop
            .SelectedPath = txtPathDest.Text
            .Description = "Seleziona la directory di destinazione degli audiolibri scaricati (a questa cartella il sistema aggiungerà MyRalvevan\Downloaded"

            ' On OK the new folder goes straight into My.Settings.DownloadFileDir without waiting
            ' for the OK button, so Cancel leaves it changed. If the dialog is dismissed, the text
            ' box and the setting are left unchanged.
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txtPathDest.Text = .SelectedPath
                My.Settings.DownloadFileDir = txtPathDest.Text
            End If
        End With
    End Sub

    ''' <summary>
    ''' Checking the box enables the five proxy boxes, sets the port to "80" and moves focus to the
    ''' server box. Unchecking disables and clears all five. So unchecking and checking again leaves
    ''' every box empty except the port, which reads "80".
    ''' </summary>
    Private Sub chkProxyServer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProxyServer.CheckedChanged
        If chkProxyServer.Checked Then
            txtProxyUserName.Enabled = True
            txtProxyPassword.Enabled = True
            txtProxyDomain.Enabled = True
            txtProxyServer.Enabled = True
            txtProxyPort.Enabled = True
            txtProxyPort.Text = "80"
            txtProxyServer.Focus()
        Else
            txtProxyUserName.Enabled = False
            txtProxyPassword.Enabled = False
            txtProxyDomain.Enabled = False
            txtProxyServer.Enabled = False
            txtProxyPort.Enabled = False
            txtProxyUserName.Text = ""
            txtProxyPassword.Text = ""
            txtProxyDomain.Text = ""
            txtProxyServer.Text = ""
            txtProxyPort.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains activation, so focus returns to the username box
    ''' every time, not only on first display.
    ''' </summary>
    Private Sub frmSettings_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtUserName.Focus()
    End Sub

    Private Sub txtUserName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.Leave
        txtUserName.Text = txtUserName.Text
    End Sub

    Private Sub txtPassword_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.Leave
        txtPassword.Text = txtPassword.Text
    End Sub

#Region "colori"

    ''' <summary>
    ''' Every colour handler stores its own button name, which must match a Case string in
    ''' frmSettings_Load so the theme can be restored on the next load.
    ''' </summary>
    Private Sub Colori1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori1.Click
        My.Settings.Colori = "Colori1"
        Settings.setColor()

    End Sub

    Private Sub Colori2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori2.Click
        My.Settings.Colori = "Colori2"
        Settings.setColor()
    End Sub
    Private Sub Colori3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori3.Click
        My.Settings.Colori = "Colori3"
        Settings.setColor()
    End Sub

    Private Sub Colori4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori4.Click
        My.Settings.Colori = "Colori4"
        Settings.setColor()
    End Sub

    Private Sub Colori5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori5.Click
        My.Settings.Colori = "Colori5"
        Settings.setColor()
    End Sub
    Private Sub Colori6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori6.Click
        My.Settings.Colori = "Colori6"
        Settings.setColor()
    End Sub
    Private Sub Colori7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori7.Click
        My.Settings.Colori = "Colori7"
        Settings.setColor()
    End Sub
    Private Sub Colori8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori8.Click
        My.Settings.Colori = "Colori8"
        Settings.setColor()
    End Sub
    Private Sub Colori9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori9.Click
        My.Settings.Colori = "Colori9"
        Settings.setColor()
    End Sub
    Private Sub Colori10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori10.Click
        My.Settings.Colori = "Colori10"
        Settings.setColor()
    End Sub
    Private Sub Colori11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori11.Click
        My.Settings.Colori = "Colori11"
        Settings.setColor()
    End Sub

    Private Sub Colori12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colori12.Click
        My.Settings.Colori = "Colori12"
        Settings.setColor()
    End Sub

#End Region

End Class
