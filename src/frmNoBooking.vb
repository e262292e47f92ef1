''' <summary>
''' Dialog form whose Cancel button closes it with a Cancel result, while its other buttons leave it
''' open and hand off to Utility helpers: the shop URL setting, the download folder with "explorer",
''' and the Ralvevan player.
''' </summary>
Public Class frmNoBooking

    Private Sub Cancel_Button_Click_1(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Set before Close so a caller using ShowDialog receives Cancel.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GoSite_Button_Click(sender As Object, e As EventArgs) Handles GoSite_Button.Click
        Utility.launchBrowser(My.Settings.ShopUrl)
    End Sub

    Private Sub OpenFolder_button_Click(sender As Object, e As EventArgs) Handles OpenFolder_button.Click
        Utility.launchApplicationUrl(Settings.getMyDownloadDir(), "explorer")
    End Sub

    Private Sub frmNoBooking_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub RalvevanPlayer_button_Click(sender As Object, e As EventArgs) Handles RalvevanPlayer_button.Click
        Utility.launchRalvevanPlayer()
    End Sub

    Private Sub frmNoBooking_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires whenever the form regains activation, so TextBox1 gets focus again each
        ' time, not only on first display.
        TextBox1.Focus()
    End Sub
End Class
