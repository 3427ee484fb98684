Public Class UploadProgress

    Private Sub UploadProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get Language Strings From Disk
        Form1.GetLanguage(My.Settings.LangToUse, "UploadProgress")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Form1's upload loop reads the flag between photos. It restores the button text and
        ' enables the button again once the cancel has been handled.
        Form1.CancelUpload = True
        Button1.Text = Form1.UploadProgress_bt2
        Button1.Enabled = False
    End Sub
End Class
