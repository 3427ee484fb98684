Public Class MsgForm

    Private Sub MsgForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get Language Strings From Disk
        Language.GetLanguage(My.Settings.LangToUse, "MsgForm")

        ' The title comes from the strings loaded above, so keep this order.
        Me.Text = Language.MsgForm_txt
    End Sub
End Class
