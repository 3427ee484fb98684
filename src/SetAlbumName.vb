Public Class SetAlbumName

    Private Sub SetAlbumName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get Language Strings From Disk
        Form1.GetLanguage(My.Settings.LangToUse, "SetAlbumName")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.CreateAlbum(TextBox1.Text, String.Empty, String.Empty)
        ' CreateAlbum does not reload the album lists, so the new album is listed here.
        Form1.GetAlbums()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
