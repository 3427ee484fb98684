''' <summary>
''' The AboutBox1 form's class
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Handles the form load event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This sets the proper application information
        Me.ProductNameLabel.Text = My.Application.Info.ProductName
        Me.VersionLabel.Text = String.Format(Lang.VersionFormat, My.Application.Info.Version.ToString())
        Me.CopyrightLabel.Text = My.Application.Info.Copyright
        Me.CompanyLabel.Text = My.Application.Info.CompanyName
        Me.Label5.Text = My.Application.Info.Description
    End Sub

    ''' <summary>
    ''' Handles the label's Click event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Label5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' The shell opens whatever the label text names, so the assembly Description must hold the
        ' address to open.
        Process.Start(Label5.Text)
    End Sub

    ''' <summary>
    ''' Handles the link mouse pointer type
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Label5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseHover
        ' The cursor is set on the whole form, not the label, so MouseLeave must reset it.
        ' MouseHover fires only after the pointer rests, so the hand appears late.
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Handles the link mouse pointer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
End Class
