' Login form that collects a user name and password, stores them through Settings and checks them
' with Login.doLogon before opening frmMain as a modal dialog. Load sets TLS 1.2, applies colors
' and, when AutomaticLogon is on, fills the fields from saved settings and clicks OK itself, so
' automatic and manual logins take the same path. Pressing Enter in either text box also clicks
' OK. The login form stays hidden while frmMain is open and comes back only if frmMain returns
' Cancel. The settings form can refill the credentials before a login.
Imports System.Net

Public Class frmLogin

    ''' <summary>
    ''' Adds one line for each empty field, so the user sees every problem in a single message box,
    ''' and returns True only when both fields have text. A value made only of spaces passes this
    ''' check, because nothing is trimmed here.
    ''' </summary>
    Private Function validation() As Boolean
        Dim Errore As String = ""
        If Me.txtUserName.Text = "" Then Errore = Errore & "- Non digitato il codice utente" & vbCr
        If Me.txtPassword.Text = "" Then Errore = Errore & "- Non digitata la password utente" & vbCr

        If Errore.Length = 0 Then
            validation = True
        Else
            MsgBox("Presenti errori:" + vbCr + Errore + vbCr + "Impossibile procedere", , My.Settings.AppTitle)
            validation = False
        End If

        Me.txtUserName.Text = Me.txtUserName.Text
        Me.txtPassword.Text = Me.txtPassword.Text

    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Returns before setLoginParameters or setRegistryDownloadPath run, so a failed check
        ' writes nothing.
        If Not validation() Then Exit Sub


        ' setting login parameters
        Settings.setLoginParameters(txtUserName.Text.Trim, txtPassword.Text.Trim, chkSavePassword.Checked)

        ' setting download path registry value
        Settings.setRegistryDownloadPath()

        '===================================================================================================================
        '===================================================================================================================

        ' doing verification logon
        Me.UseWaitCursor = True
        Me.Cursor = Cursors.WaitCursor

        NotifyIcon1.BalloonTipText = "Verifica utente e password in corso..."
        NotifyIcon1.ShowBalloonTip(100)


        ' Only a successful logon goes on to frmMain. On failure the form stays shown and the
        ' cursor reset at the end of this method runs.
        If Login.doLogon Then
            NotifyIcon1.BalloonTipText = "Accesso effettuato"
            NotifyIcon1.ShowBalloonTip(100)
            System.Threading.Thread.Sleep(200)

            NotifyIcon1.Visible = False

            ' verification logon succed
            Dim fm As New frmMain

            Me.Cursor = Cursors.Default
            Me.UseWaitCursor = False

            Me.Visible = False
            Me.Hide()


            ' ShowDialog blocks until frmMain closes. Cancel brings the login form back with the
            ' same field contents, and any other result closes this form.
            If fm.ShowDialog = DialogResult.Cancel Then
                fm.Dispose()
                Me.Show()
            Else
                ' user request application's closing
                NotifyIcon1.Visible = False

                Dispose()
                Close()
            End If

        Else
            Me.Show()
        End If

        Me.Cursor = Cursors.Arrow
        Me.UseWaitCursor = False

        '===================================================================================================================
        '===================================================================================================================
    End Sub


    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set process-wide at load, so later connections made through ServicePointManager-based
        ' classes negotiate TLS 1.2.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        NotifyIcon1.BalloonTipText = "Avvio applicativo in corso..."
        NotifyIcon1.ShowBalloonTip(500)

        ' getting color settings
        Settings.setColor()

        ' verifying if you have to do automatic logon
        If My.Settings.AutomaticLogon Then
            ' Automatic path: the credentials come from saved settings rather than from the user.
            Me.UseWaitCursor = True
            Me.Cursor = Cursors.AppStarting

            txtUserName.Text = My.Settings.Username

            txtPassword.Text = Settings.getPassword()


            ' Checked so that the setLoginParameters call made from the OK handler keeps the
            ' password saved.
            chkSavePassword.Checked = True

            Me.Enabled = False
            NotifyIcon1.BalloonTipText = "Logon automatico al sito in corso..."
            NotifyIcon1.ShowBalloonTip(2000)
            System.Threading.Thread.Sleep(500)
            Me.Enabled = True

            ' Goes through the same validation and logon as a manual click.
            btnOK.PerformClick()

            Me.Cursor = Cursors.Default
            Me.UseWaitCursor = False
        End If


        Me.Cursor = Cursors.Default
        Me.UseWaitCursor = False
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Dispose()
        Close()
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Dim fs As New frmSettings

        ' The dialog is modal, so the fields below are read only after the settings form closes,
        ' whichever button closed it.
        fs.ShowDialog()

        ' assigning values from settings' form
        txtUserName.Text = fs.txtUserName.Text
        txtPassword.Text = fs.txtPassword.Text
        chkSavePassword.Checked = fs.CheckMemorizza.Checked
        fs.Dispose()

        Me.PerformAutoScale()
    End Sub

    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txtUserName.Focus()

        StatusStrip1.TextDirection = ToolStripTextDirection.Horizontal
        ' Runs on every activation, so the label is refreshed each time the form gets focus again,
        ' including after frmMain or the settings form closes.
        ToolStripStatusLabel1.Text = Settings.getMacAddress
    End Sub

    Private Sub txtUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress
        ' activating OK Button with "Enter" pressed
        If e.KeyChar = ControlChars.Cr Then
            btnOK.PerformClick()
        End If
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        ' activating OK Button with "Enter" pressed
        If e.KeyChar = ControlChars.Cr Then
            btnOK.PerformClick()
        End If
    End Sub

    Private Sub txtUserName_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.txtUserName.Text = Me.txtUserName.Text
    End Sub

    Private Sub txtPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.txtPassword.Text = Me.txtPassword.Text
    End Sub

End Class
