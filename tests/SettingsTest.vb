''' <summary>
''' Checks the settings helpers: a saved password is stored in another form and read back equal,
''' Colori5 gives white on black at the large sizes, a save keeps the defaults, and a theme change
''' recolors a shown window. Both theme tests put Colori1 back at the end.
''' </summary>
Public Class SettingsTest

    <Fact>
    Public Sub LaPasswordSalvataECifrataSiRileggeUguale()
        DorvoTec.Settings.setLoginParameters("mario.rossi", "a b&c", False)
        Assert.NotEqual("a b&c", DorvoTec.My.Settings.Password)
        Assert.Equal("a b&c", DorvoTec.Settings.getPassword())
    End Sub

    <Fact>
    Public Sub IlTemaColori5EBiancoSuNeroConDimensioniGrandi()
        DorvoTec.My.Settings.Colori = "Colori5"
        DorvoTec.Settings.setColor()
        With DorvoTec.My.Settings
            Assert.Equal(Color.Black, .SelBackColor)
            Assert.Equal(Color.White, .SelForeColor)
            Assert.Equal(.Grande, .SelFontSize)
            Assert.Equal(.FrmLogin_txt_GrandeSize, .FrmLogin_txt_SelSize)
            Assert.Equal(.FrmMain_GrandeTreeRowSize, .FrmMain_SelTreeRowSize)
            .Colori = "Colori1"
        End With
        DorvoTec.Settings.setColor()
    End Sub

    <Fact>
    Public Sub IlSalvataggioConservaIValoriPredefiniti()
        ' The save runs MySettings_SettingsSaving, which reassigns every value so defaults get
        ' written too; the new instance reads them back.
        DorvoTec.My.Settings.Save()
        Dim riletti As New DorvoTec.My.MySettings()
        Assert.Equal("4.1", riletti.Version)
        Assert.Equal("RalvevanPlayer.ini", riletti.RalvevanPlayerINI)
        Assert.Equal(Color.Black.ToArgb(), riletti.Nero.ToArgb())
    End Sub

    <Fact>
    Public Sub IlTemaSceltoRicoloraLaFinestraAperta()
        Dim login = DorvoTec.My.MyProject.Forms.frmLogin
        ' Shown so that it is in OpenForms, where MySettings_PropertyChanged rereads the bindings
        ' that recolor it.
        login.Show()
        DorvoTec.My.Settings.Colori = "Colori5"
        DorvoTec.Settings.setColor()
        Assert.Equal(Color.Black.ToArgb(), login.btnOK.BackColor.ToArgb())
        DorvoTec.My.Settings.Colori = "Colori1"
        DorvoTec.Settings.setColor()
        login.Close()
    End Sub

End Class
