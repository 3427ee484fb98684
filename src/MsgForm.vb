''' <summary>
''' Sets the window title from the "msgform" language strings when the form loads.
''' </summary>
Public Class MsgForm

    Private Sub MsgForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get Language Strings From Disk
        Form1.GetLanguage(My.Settings.LangToUse, "msgform")

        Me.Text = Form1.MsgForm_txt
    End Sub
End Class
