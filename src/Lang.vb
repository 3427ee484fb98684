''' <summary>
''' Lets the user pick the interface language from an owner-drawn drop-down, where each item is an
''' ImageList1 key drawn beside its image. On load the form gets its strings through
''' Form1.GetLanguage, fills and sizes the combo box, and then selects the saved language with
''' Loading set, so that selection does not trigger a reload. A later pick passes the chosen key to
''' Form1.GetLanguage with "form" and hides the window.
''' </summary>
Public Class Lang
    ''' <summary>
    ''' Set just before the saved language is selected in Lang_Load so the resulting
    ''' SelectedValueChanged skips reloading; cleared at the end of that handler.
    ''' </summary>
    Dim Loading As Boolean
    ''' <summary>
    ''' The format of the About window's version line.
    ''' </summary>
    Public Const VersionFormat As String = "Version {0}"

    Sub New()
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        ComboBox4.DrawMode = DrawMode.OwnerDrawFixed
    End Sub

    Private Sub Lang_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Get Language Strings From Disk
        Form1.GetLanguage(My.Settings.LangToUse, "Lang")

        'Set Languages in ComboBox4
        Dim L(ImageList1.Images.Count - 1) As String
        Dim C As Integer
        ' Keys are copied in image order, so item index N matches image N when DrawItem paints it.
        For C = 0 To ImageList1.Images.Count - 1
            L(C) = ImageList1.Images.Keys.Item(C).ToString
        Next
        ComboBox4.Items.AddRange(L)

        ComboBox4.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox4.ItemHeight = ImageList1.ImageSize.Height
        ' The extra 150 pixels leave room for the name drawn beside the image, e.g. a 16-pixel
        ' image gives a 166-pixel box.
        ComboBox4.Width = ImageList1.ImageSize.Width + 150
        ComboBox4.MaxDropDownItems = ImageList1.Images.Count
        Me.Width = ComboBox4.Width + 50

        ' This is needed to avoid calling ComboBox_SelectedValueChanged event
        Loading = True
        ' Loading is already True here, so the change event this raises does not call GetLanguage.
        ComboBox4.SelectedItem = My.Settings.LangToUse
    End Sub

    Private Sub ComboBox4_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox4.DrawItem
        Dim fnt As New Font("Segoe UI", 12)
        ' An index of -1 means there is no item to paint, so nothing is drawn.
        If e.Index <> -1 Then
            e.Graphics.DrawImage(ImageList1.Images(e.Index), e.Bounds.Left, e.Bounds.Top)
            ' The white backing for the name starts 30 pixels right of the image's left edge, so
            ' images wider than 30 pixels are partly covered.
            e.Graphics.DrawRectangle(Pens.White, e.Bounds.Left + 30, e.Bounds.Top, 125, ImageList1.ImageSize.Height)
            e.Graphics.FillRectangle(Brushes.White, e.Bounds.Left + 30, e.Bounds.Top, 125, ImageList1.ImageSize.Height)
            e.Graphics.DrawString(ImageList1.Images.Keys.Item(e.Index).ToString, fnt, Brushes.Black, e.Bounds.Left + 30, e.Bounds.Top)
        End If
        fnt.Dispose()
    End Sub

    Private Sub ComboBox4_MeasureItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles ComboBox4.MeasureItem
        ' WinForms raises MeasureItem only for OwnerDrawVariable; with OwnerDrawFixed, row height
        ' comes from ItemHeight set in Lang_Load.
        e.ItemHeight = ImageList1.ImageSize.Height
        e.ItemWidth = ImageList1.ImageSize.Width
    End Sub

    Private Sub ComboBox4_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedValueChanged
        If Not Loading Then
            Me.Cursor = Cursors.Default

            ' Get New Language Strings From Disk
            Form1.GetLanguage(ComboBox4.SelectedItem.ToString, "form")
            Me.Hide()
        End If

        ' This is needed to avoid calling ComboBox_SelectedValueChanged event
        ComboBox4.SelectedItem = My.Settings.LangToUse
        ' Cleared after the first pass so later user selections are acted on.
        Loading = False
    End Sub

    Private Sub ComboBox4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub ComboBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
End Class
