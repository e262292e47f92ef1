Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class AvvioTest

    <Fact>
    Public Sub LaFinestraDiAccessoSiApreDallAvvioDelProgrammaEEsciToglieLIcona()
        ' The application object is only built, never run, so the test drives its startup steps by
        ' hand on this thread.
        Dim app As New DorvoTec.My.MyApplication()
        Dim tipo = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        ' OnCreateMainForm is protected, so it is called through reflection; it is what sets
        ' MainForm, which is then read from WindowsFormsApplicationBase, where that property is
        ' declared.
        GetType(DorvoTec.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim login = CType(tipo.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), DorvoTec.frmLogin)

        Assert.Same(DorvoTec.My.MyProject.Forms.frmLogin, login)
        login.Show()
        Assert.Equal("DorvoTec 4.1", login.Text)
        Assert.Equal({"Accedi", "Opzioni", "Esci", "Utente", "Password", "Avvio automatico"},
                     {login.btnOK.Text, login.btnSettings.Text, login.Cancel.Text, login.Label1.Text, login.Label2.Text, login.chkSavePassword.Text})
        Assert.Equal("*"c, login.txtPassword.PasswordChar)
        Assert.True(login.StatusStrip1.Visible)
        Dim iconaTolta = False
        ' The flag turns True only when the tray icon itself is disposed, which is how the test
        ' tells that Esci removes it.
        AddHandler login.NotifyIcon1.Disposed, Sub() iconaTolta = True
        login.Cancel.PerformClick()
        Assert.True(login.IsDisposed And iconaTolta)
    End Sub

End Class
