' Main window of a photo uploader. It collects image files from a folder chosen by dialog, by
' command-line argument or by drag and drop, listing them in PhotoGrid and previewing the selected
' one. It then uploads each grid row to an album chosen from the user's albums through
' FacebookClient. Login runs through SetFormStatus, which lays out the window and calls GetAlbums
' to fill four index-aligned list boxes. The upload loop reports to the UploadProgress form and
' watches the public CancelUpload flag. All interface text comes from a language file that
' GetLanguage loads into the public string fields, which other methods splice into labels and
' messages.
Imports System.IO
Imports System.Collections.ObjectModel
Imports Facebook.Schema
Public Class Form1
    ''' <summary>
    ''' Holds the fixed 150 by 120 thumbnail that PhotoPreview shows; img holds the full image only
    ''' long enough to build it.
    ''' </summary>
    Public imgThumb As Image = Nothing
    Public img As Image = Nothing
    Public myPhotos As IList(Of String)
    Public uid As String
    Public bitmap1 As Bitmap
    ''' <summary>
    ''' Checked on entry to UploadPhotos and before each row; when True the run jumps to
    ''' EndOfProgress, which sets it back to False.
    ''' </summary>
    Public CancelUpload As Boolean = False
    ''' <summary>
    ''' Link of the album selected in AlbumList, set in AlbumList_SelectedIndexChanged and opened by
    ''' ViewAlbumButton.
    ''' </summary>
    Public uploadurl As String
    ''' <summary>
    ''' When non-empty after login, LoadAlbumsAndImport imports this folder into the grid.
    ''' </summary>
    Public ImportFolderPath As String
    ''' <summary>
    ''' Capacity that an album's current photo count is subtracted from; an album holding 185 photos
    ''' leaves 200 - 185 = 15.
    ''' </summary>
    Public AlbumMaxSize As Integer = 200
    Public Api_Key As String = "YOUR_API_KEY"
    Public ImLoggedInAlready As Boolean
    ''' <summary>
    ''' Target album id, read from the selected AlbumIdList item for each uploaded row.
    ''' </summary>
    Public aid As String
    ''' <summary>
    ''' Strings filled by GetLanguage, named after their language-file section and key. For example,
    ''' Form1_lb3 prefixes the user name and Form1_mi2 is split around the photo count on the upload
    ''' menu item.
    ''' </summary>
    Public Lang_text As String
    Public Lang_lb1 As String
    Public SetAlbumName_text As String
    Public SetAlbumName_lb1 As String
    Public SetAlbumName_lb2 As String
    Public SetAlbumName_lb3 As String
    Public SetAlbumName_bt1 As String
    Public SetAlbumName_bt2 As String
    Public UploadProgress_txt As String
    Public UploadProgress_lb1 As String
    Public UploadProgress_bt1 As String
    Public UploadProgress_bt2 As String
    Public MsgForm_txt As String
    Public MsgForm_lb1 As String
    Public Form1_But1 As String
    Public Form1_But2 As String
    Public Form1_dgv0 As String
    Public Form1_dgv1 As String
    Public Form1_dgv2 As String
    Public Form1_gbox1 As String
    Public Form1_gbox2 As String
    Public Form1_gbox3 As String
    Public Form1_chb1 As String
    Public Form1_chb2 As String
    Public Form1_chb3 As String
    Public Form1_chb7 As String
    Public Form1_chb9 As String
    Public Form1_lb1 As String
    Public Form1_lb2 As String
    Public Form1_lb3 As String
    Public Form1_lb5 As String
    Public Form1_lb6 As String
    Public Form1_lb10 As String
    Public Form1_lb11 As String
    Public Form1_lb14 As String
    Public Form1_lb15 As String
    Public Form1_lb16 As String
    Public Form1_lb17 As String
    Public Form1_lb21 As String
    Public Form1_lb24 As String
    Public Form1_lb29 As String
    Public Form1_lb32 As String
    Public Form1_mi1 As String
    Public Form1_mi2 As String
    Public Form1_mi3 As String
    Public Form1_mi4 As String
    Public Form1_mi5 As String
    Public Form1_mi6 As String
    Public Form1_mi7 As String
    Public Form1_mi8 As String
    Public Form1_mi9 As String
    Public Form1_mi10 As String
    Public Form1_mi11 As String
    Public Form1_mi12 As String
    Public Form1_mi13 As String
    Public Form1_mi14 As String
    Public Form1_msg1 As String
    Public Form1_msg2 As String
    Public Form1_msg3 As String
    Public Form1_msg4 As String
    Public Form1_msg5 As String
    Public Form1_msg6 As String
    Public Form1_msg7 As String
    Public Form1_msg8 As String
    Public Form1_msg9 As String
    Public Form1_msg10 As String
    Public Form1_msg11 As String
    Public Form1_msg12 As String
    Public Form1_msg13 As String
    Public Form1_msg14 As String
    Public Form1_msg15 As String
    Public Form1_msg16 As String
    Public Form1_msg17 As String
    Public Form1_msg18 As String
    Public Form1_msg19 As String
    Public Form1_msg20 As String
    Public Form1_err1 As String
    Public Form1_err2 As String
    Public Form1_err3 As String
    Public Form1_err4 As String
    Public Form1_err5 As String
    ''' <summary>
    ''' Full name from SetFormStatus, kept so GetLanguage can rebuild the user label after a
    ''' language switch.
    ''' </summary>
    Public UserNameLoggedIn As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Lang.ComboBox4.DrawMode = DrawMode.OwnerDrawFixed
        ' Without AllowDrop the DragEnter and DragDrop handlers below never receive events.
        Me.AllowDrop = True

    End Sub

    ''' <summary>
    ''' Switches the window between its logged-out and logged-in layouts, depending on whether
    ''' FacebookClient holds a session key. Logged out, only the login item is offered. Logged in,
    ''' it fetches the user's info, shows the name and small picture, sizes the grid below them,
    ''' then loads albums.
    ''' </summary>
    Public Sub SetFormStatus()
        If FacebookClient.SessionKey = Nothing Then
            LoginMenuItem.Visible = True
            SelectFolderItem.Visible = False
            UploadMenuItem.Visible = False
            ProfilePicture.Visible = False
            UserNameLabel.Visible = False


        Else
            LoginMenuItem.Visible = False
            SelectFolderItem.Visible = True
            Dim fbUser As user
            fbUser = FacebookClient.Users.GetInfo()
            ' Stored as well as shown so a later language change can rebuild the label with the
            ' new prefix.
            UserNameLoggedIn = fbUser.first_name & " " & fbUser.last_name
            UserNameLabel.Text = Form1_lb3 & " " & UserNameLoggedIn
            ProfilePicture.Image = fbUser.picture_small

            ' The name label sits 20 pixels to the right of the picture, however wide the picture
            ' is.
            UserNameLabel.Location = New Point(fbUser.picture_small.Width + 20, 50)

            ' The grid starts 55 pixels below the picture's height and fills the rest of the form
            ' less 40. A 50-pixel picture on a 600-pixel form gives top 105 and height 600 - 105 -
            ' 40 = 455, with the width fixed at 522.
            Dim PbHeight As Integer = fbUser.picture_small.Height + 55
            PhotoGrid.Location = New Point(15, PbHeight)
            Dim DgbHeight As Integer = Me.Height - PbHeight
            PhotoGrid.Size = New Size(522, DgbHeight - 40)
            UserNameLabel.Visible = True
            ProfilePicture.Visible = True

            ' After login this loads the albums and imports ImportFolderPath if it has been set.
            LoadAlbumsAndImport()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language loads before login because SetFormStatus uses Form1_lb3 when it writes the
        ' user label.
        GetLanguage(My.Settings.LangToUse, "form")
        LoginToFacebook()


        Dim Args As ReadOnlyCollection(Of String) = My.Application.CommandLineArgs
        ' Only the first command-line argument is imported; any others are ignored. Without one,
        ' the grid and both groups stay hidden until a folder is chosen.
        If Args.Count > 0 Then
            MsgForm.Show()
            ImportFolder(Args(0))
            PhotoGrid.Visible = True
            PreviewGroup.Visible = True
            AlbumGroup.Visible = True
            UploadMenuItem.Visible = True
            MsgForm.Hide()
        Else
            PhotoGrid.Visible = False
            AlbumGroup.Visible = False
            PreviewGroup.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Sets the application key and requests three extended permissions: reading photos, publishing
    ''' and offline access. Any exception from the connection is swallowed, so SetFormStatus always
    ''' runs and shows the login item again if no session resulted.
    ''' </summary>
    Public Sub LoginToFacebook()

        FacebookClient.ApplicationKey = Api_Key

        Dim Permissions As New List(Of Facebook.Schema.Enums.ExtendedPermissions)
        Permissions.Add(Facebook.Schema.Enums.ExtendedPermissions.user_photos)
        Permissions.Add(Facebook.Schema.Enums.ExtendedPermissions.publish_stream)
        Permissions.Add(Facebook.Schema.Enums.ExtendedPermissions.offline_access)
        Try
            FacebookClient.ConnectToFacebook(Permissions)
        Catch ex As Exception

        End Try

        SetFormStatus()

    End Sub

    ''' <summary>
    ''' Clears and refills four list boxes in step: AlbumList with names, UrlList with links,
    ''' SizeList with photo counts and AlbumIdList with ids. An item at one index in each therefore
    ''' describes the same album, which AlbumList_SelectedIndexChanged and UploadPhotos rely on.
    ''' </summary>
    Public Sub GetAlbums()

        AlbumList.Items.Clear()
        UrlList.Items.Clear()
        SizeList.Items.Clear()
        AlbumIdList.Items.Clear()


        ' The labels show "-" until an album is picked, since no album is selected after a reload.
        AlbumSizeLabel.Text = "-"
        RemainingLabel.Text = "-"
        Try
            Dim albums As IList(Of album) = FacebookClient.Photos.GetAlbums
            For intX As Integer = 0 To albums.Count - 1
                ' Albums named "mobile uploads", in any letter case, are left out of all four
                ' lists together, so the indices stay aligned.
                If albums(intX).name.ToLower = "mobile uploads" Then
                Else
                    AlbumList.Items.Add(albums(intX).name.ToString)
                    UrlList.Items.Add(albums(intX).link.ToString)
                    SizeList.Items.Add(albums(intX).size.ToString())
                    AlbumIdList.Items.Add(albums(intX).aid.ToString())
                End If
            Next
        Catch ex As Exception
            ' A failure part-way leaves the lists holding the albums added so far.
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Application.Info.ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only from SetFormStatus once a session exists.
    ''' </summary>
    Private Sub LoadAlbumsAndImport()

        GetAlbums()

        ' Import errors are ignored here, leaving the album list already loaded.
        If ImportFolderPath > String.Empty Then
            Try
                MsgForm.Show()
                ImportFolder(ImportFolderPath)
                PhotoGrid.Visible = True
                PreviewGroup.Visible = True
                AlbumGroup.Visible = True
                UploadMenuItem.Visible = True
                MsgForm.Hide()
            Catch ex As Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Copies AlbumList's index into the three hidden lists so their selected items match the
    ''' chosen album.
    ''' </summary>
    Private Sub AlbumList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlbumList.SelectedIndexChanged
        UrlList.SelectedIndex = AlbumList.SelectedIndex
        SizeList.SelectedIndex = AlbumList.SelectedIndex
        AlbumIdList.SelectedIndex = AlbumList.SelectedIndex
        AlbumSizeLabel.Text = Form1_lb1 & " " & SizeList.SelectedItem.ToString
        ' SizeList text is converted with CInt; a size of "185" shows 15 remaining.
        Dim AvailableSpace As Integer = AlbumMaxSize - CInt(SizeList.SelectedItem.ToString)
        RemainingLabel.Text = Form1_lb2 & " " & AvailableSpace
        uploadurl = UrlList.SelectedItem.ToString
    End Sub

    ''' <summary>
    ''' Hides the grid and preview while the dialog is open. OK imports the folder and shows the
    ''' panels; cancel leaves them hidden and returns.
    ''' </summary>
    Private Sub SelectFolderItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFolderItem.Click
        Dim LoadingCancelled As Boolean = False
        PhotoGrid.Visible = False
        PreviewGroup.Visible = False

        If FolderDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgForm.Show()
            ImportFolder(FolderDialog.SelectedPath)
            PhotoGrid.Visible = True
            PreviewGroup.Visible = True
            AlbumGroup.Visible = True
            UploadMenuItem.Visible = True
            MsgForm.Hide()
        Else

            PhotoGrid.Visible = False
            PreviewGroup.Visible = False
            LoadingCancelled = True

        End If
        If LoadingCancelled Then Exit Sub

        ' Reached only after OK, when it reports an empty selected path with Form1_msg2.
        If FolderDialog.SelectedPath = Nothing Then
            MsgBox(Form1_msg2, MsgBoxStyle.Critical, My.Application.Info.ProductName)
            PhotoGrid.Visible = False
            PreviewGroup.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Appends one row per image file found in strPath and, recursively, in every subfolder below
    ''' it. Each row holds the full path, the name without extension and an empty third cell, which
    ''' UploadPhotos sends as the caption. Rows are added to the existing ones rather than replacing
    ''' them. A path that does not exist adds nothing, and an empty path shows Form1_msg2.
    ''' </summary>
    Public Sub ImportFolder(ByVal strPath As String)
        Dim CancelLoading As Boolean = False

        If strPath = Nothing Then

        Else

            Dim objDirectoryInfo As DirectoryInfo = New DirectoryInfo(strPath)
            If objDirectoryInfo.Exists = True Then
                If objDirectoryInfo.GetFiles.Length > 0 Then
                    myPhotos = New List(Of String)
                    For Each objFileInfo As FileInfo In objDirectoryInfo.GetFiles
                        ' Extensions are lower-cased first, so ".JPG" and ".jpg" both qualify;
                        ' other files are skipped.
                        If objFileInfo.Extension.ToLower = ".jpeg" _
                            Or objFileInfo.Extension.ToLower = ".jpg" _
                            Or objFileInfo.Extension.ToLower = ".png" _
                            Or objFileInfo.Extension.ToLower = ".bmp" _
                            Or objFileInfo.Extension.ToLower = ".gif" Then
                            ' Removes the extension text from the file name, so "beach.jpg"
                            ' becomes "beach".
                            Dim strPhotoName As String = objFileInfo.Name.Replace(objFileInfo.Extension, String.Empty)
                            If CancelLoading = False Then
                                Try
                                    ' DoEvents and Refresh around each added row let the grid
                                    ' repaint and the window respond during a long import.
                                    Application.DoEvents()
                                    PhotoGrid.Rows.Add(objFileInfo.FullName, strPhotoName, String.Empty)
                                    Me.Refresh()
                                    Application.DoEvents()
                                Catch ex As Exception
                                    ' If adding a row fails, every row is cleared and the loop
                                    ' goes on with the next file.
                                    MsgBox(Form1_msg3, MsgBoxStyle.Critical, My.Application.Info.ProductName)
                                    PhotoGrid.Rows.Clear()
                                End Try
                                Application.DoEvents()
                            Else

                            End If
                        End If
                    Next
                    Me.Refresh()
                    Application.DoEvents()
                End If

                ' Shown whenever the folder exists, even if it holds no images.
                UploadMenuItem.Visible = True

                ' GetDirectories returns only direct subfolders; each recursive call handles the
                ' next level down.
                For Each strSubDirectory As String In Directory.GetDirectories(strPath)
                    ImportFolder(strSubDirectory)
                Next
            Else

            End If
        End If
        If strPath = Nothing Then
            MsgBox(Form1_msg2, MsgBoxStyle.Critical, My.Application.Info.ProductName)
        End If
    End Sub

    ''' <summary>
    ''' Builds the preview for the current row from the path in column 0. The full image is disposed
    ''' right after the thumbnail is made. If the file cannot be read as an image, the preview is
    ''' cleared. An empty grid leaves the preview unchanged.
    ''' </summary>
    Private Sub PhotoGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhotoGrid.SelectionChanged
        If PhotoGrid.RowCount = 0 Then
        Else

            Dim CurrRow As Integer = PhotoGrid.CurrentRow.Index
            Dim imageLoc As String
            imageLoc = PhotoGrid.Item(0, CurrRow).Value
            Try
                img = Image.FromFile(imageLoc)
                If img IsNot Nothing Then
                    ' The thumbnail is always 150 by 120, whatever the image's proportions.
                    imgThumb = img.GetThumbnailImage(150, 120, Nothing, IntPtr.Zero)
                    img.Dispose()
                    Me.Refresh()
                End If
            Catch ex As Exception
                PhotoPreview.Image = Nothing
                imgThumb = Nothing
            End Try
            PhotoPreview.Image = imgThumb
        End If
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the window to its pre-import state by hiding the album group, the view button and
    ''' the upload item as well as the grid.
    ''' </summary>
    Private Sub RemoveAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllMenuItem.Click
        Try
            PhotoGrid.Rows.Clear()
            PhotoGrid.Visible = False
            PreviewGroup.Visible = False
            AlbumGroup.Visible = False
            ViewAlbumButton.Visible = False
            UploadMenuItem.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Dim line As DataGridViewRow
        ' Each removal raises RowsRemoved, which updates the photo count on the upload item.
        PhotoGrid.Visible = False
        For Each line In PhotoGrid.SelectedRows
            PhotoGrid.Rows.Remove(line)
        Next
        PhotoGrid.Visible = True

    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub CreateAlbumButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateAlbumButton.Click
        SetAlbumName.Show()
    End Sub

    ''' <summary>
    ''' Requires at least one row and a selected album before uploading.
    ''' </summary>
    Private Sub UploadMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadMenuItem.Click
        If PhotoGrid.RowCount <= 0 Then
            MsgBox(Form1_msg4, MsgBoxStyle.Exclamation, My.Application.Info.ProductName)

        Else
            If AlbumList.SelectedIndex >= 0 Then
                Dim AvailableSp As Integer = AlbumMaxSize - CInt(SizeList.SelectedItem.ToString)

                ' A shortfall only triggers a warning; with 30 rows and 15 remaining, Form1_msg5
                ' reports 15 and the upload still goes ahead.
                If PhotoGrid.RowCount > AvailableSp Then
                    MsgBox(Form1_msg5 & " " & AvailableSp, MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                End If
            End If
            If AlbumList.SelectedIndex < 0 Then
                MsgBox(Form1_msg6, MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            Else
                ' Moving the current cell ends any edit in progress, so a caption still being
                ' typed is committed before the rows are read.
                PhotoGrid.CurrentCell = PhotoGrid.Item(1, 0)
                UploadPhotos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the main form and shows UploadProgress, with the bar's maximum set to the row count.
    ''' For each row with a path it copies the cells into strValues and uploads the file to the
    ''' selected album with column 2 as the caption. After the last row it closes the progress form,
    ''' reports success, reloads the albums so their sizes include the new photos, and offers the
    ''' view button.
    ''' </summary>
    Private Sub UploadPhotos()
        Me.Hide()
        ' If the flag is already set on entry, nothing is uploaded and the cancel handling at
        ' EndOfProgress runs at once.
        If CancelUpload = True Then
            GoTo EndOfProgress

        End If
        ' Three slots, indices 0 to 2, for the path, name and caption columns.
        Dim strValues(2) As String
        Dim cCnt As Integer = PhotoGrid.ColumnCount
        Dim rCnt As Integer = PhotoGrid.RowCount
        UploadProgress.ProgressBar1.Maximum = rCnt
        UploadProgress.Show()
        For Each line As DataGridViewRow In PhotoGrid.Rows
            Application.DoEvents()
            If CancelUpload = True Then
                GoTo EndOfProgress
            End If
            ' Rows whose first cell is Nothing are skipped without uploading or advancing the bar.
            If Not line.Cells(0).Value Is Nothing Then
                If Not line.Cells(0).Value.ToString = String.Empty Then
                    For itCnt As Integer = 0 To cCnt - 1
                        strValues(itCnt) = line.Cells(itCnt).Value.ToString
                    Next
                End If

                Dim fileInfo As FileInfo

                fileInfo = New FileInfo(strValues(0))

                aid = AlbumIdList.SelectedItem.ToString
                Try
                    FacebookClient.Photos.Upload(aid, strValues(2), fileInfo)
                Catch ex As Exception
                    ' A failed upload shows its error, then ends the run as a cancel does.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, My.Application.Info.ProductName)
                    CancelUpload = True
                    GoTo EndOfProgress
                End Try

                Application.DoEvents()
                ' The bar and its label both count finished uploads; for 3 rows they read 1, 2,
                ' then 3.
                UploadProgress.ProgressBar1.Value = UploadProgress.ProgressBar1.Value + 1
                UploadProgress.Label1.Text = UploadProgress.ProgressBar1.Value
                Application.DoEvents()


            End If

        Next
        Application.DoEvents()
        UploadProgress.Close()
        MsgBox(Form1_msg7, MsgBoxStyle.Information, My.Application.Info.ProductName)

        ' Reloading clears the album selection, so the size labels return to "-".
        GetAlbums()

        ViewAlbumButton.Visible = True
        Application.DoEvents()
' Both the finished path and the cancelled or failed path arrive here. Only the latter resets the
' flag, the progress button and the progress bar and reloads the albums, so the next upload starts
' afresh.
EndOfProgress:
        If CancelUpload = True Then
            MsgBox(Form1_msg8, MsgBoxStyle.Critical, My.Application.Info.ProductName)
            UploadProgress.Button1.Text = UploadProgress_bt1
            UploadProgress.Button1.Enabled = True
            UploadProgress.ProgressBar1.Value = 0
            CancelUpload = False
            GetAlbums()
        End If

        Application.DoEvents()
        ' Every path ends here, including a cancel before the loop, so the main form hidden at the
        ' start is always shown again.
        Me.Show()
    End Sub

    Private Sub ViewAlbumButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAlbumButton.Click

        ' Opens the album link with the system's default handler for URLs.
        System.Diagnostics.Process.Start(uploadurl)
    End Sub

    ''' <summary>
    ''' Both overloads rebuild the upload item text by placing the row count between the first two
    ''' space-separated words of Form1_mi2. "Upload photos" with 12 rows gives "Upload 12 photos".
    ''' Form1_mi2 needs at least one space, or out(1) is out of range.
    ''' </summary>
    Private Sub UpdateRecordCount(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles PhotoGrid.RowsRemoved

        Dim out() As String
        out = Split(Form1_mi2, " ")
        UploadMenuItem.Text = out(0) & " " & PhotoGrid.RowCount & " " & out(1)
    End Sub

    Private Sub UpdateRecordCount(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles PhotoGrid.RowsAdded
        Dim out() As String
        out = Split(Form1_mi2, " ")
        UploadMenuItem.Text = out(0) & " " & PhotoGrid.RowCount & " " & out(1)
    End Sub

    Private Sub MinimiseMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimiseMenuItem.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file drops are accepted; any other dragged data shows the no-drop cursor.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All

        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Only the first dropped path is used, and it goes to ImportFolder. A dropped image file
        ' adds nothing, because a file path is not an existing directory.
        Dim file() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        MsgForm.Show()

        ImportFolder(file(0))
        PhotoGrid.Visible = True
        PreviewGroup.Visible = True
        AlbumGroup.Visible = True
        UploadMenuItem.Visible = True
        MsgForm.Hide()
    End Sub

    ''' <summary>
    ''' Errors are shown and not rethrown. GetAlbums is not called here, so the new album appears in
    ''' AlbumList only after the next reload.
    ''' </summary>
    Public Sub CreateAlbum(ByVal name As String, ByVal location As String, ByVal description As String)
        Try
            FacebookClient.Photos.CreateAlbum(name, location, description)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Application.Info.ProductName)
        End Try
    End Sub

    Private Sub LoginMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginMenuItem.Click
        LoginToFacebook()
    End Sub

    Private Sub LanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageMenuItem.Click

        Lang.Show()
        Lang.BringToFront()

    End Sub

    ''' <summary>
    ''' Reads interface text from StartupPath\Lang\&lt;name&gt;.Lang, using section and key names
    ''' that match the field prefixes. Sect "form" loads every section, while a section name reloads
    ''' only that form's text; GetLanguage(name, "msgform") touches MsgForm alone. A successful load
    ''' saves name as the language setting.
    ''' </summary>
    Public Sub GetLanguage(ByVal name As String, ByVal Sect As String)
        Dim LangPath As String
        Dim IniCtrl As New IniFile(Application.StartupPath & "\Lang\" & name & ".Lang")
        LangPath = Application.StartupPath & "\Lang\" & name & ".Lang"

        If IO.File.Exists(LangPath) Then

            If Sect = "form" Or Sect = "Lang" Then
                Lang_text = IniCtrl.ReadValue("Lang", "text", "")
                Lang.Text = Lang_text
                Lang_lb1 = IniCtrl.ReadValue("Lang", "lb1", "")
                Lang.Label1.Text = Lang_lb1
            End If
            If Sect = "form" Or Sect = "SetAlbumName" Then
                SetAlbumName_text = IniCtrl.ReadValue("SetAlbumName", "text", "")
                SetAlbumName.Text = SetAlbumName_text
                SetAlbumName_lb1 = IniCtrl.ReadValue("SetAlbumName", "lb1", "")
                ' The lb1 value fills SetAlbumName's text box rather than a label.
                SetAlbumName.TextBox1.Text = SetAlbumName_lb1
                SetAlbumName_lb2 = IniCtrl.ReadValue("SetAlbumName", "lb2", "")
                SetAlbumName.Label1.Text = SetAlbumName_lb2
                SetAlbumName_bt1 = IniCtrl.ReadValue("SetAlbumName", "bt1", "")
                SetAlbumName.Button2.Text = SetAlbumName_bt1
                SetAlbumName_bt2 = IniCtrl.ReadValue("SetAlbumName", "bt2", "")
                SetAlbumName.Button1.Text = SetAlbumName_bt2
            End If
            If Sect = "form" Or Sect = "msgform" Then
                MsgForm_txt = IniCtrl.ReadValue("msgform", "text", "")
                MsgForm_lb1 = IniCtrl.ReadValue("msgform", "lb1", "")
                MsgForm.Text = MsgForm_txt
                MsgForm.Label1.Text = MsgForm_lb1

            End If
            If Sect = "form" Or Sect = "UploadProgress" Then
                UploadProgress_txt = IniCtrl.ReadValue("UploadProgress", "text", "")
                UploadProgress_lb1 = IniCtrl.ReadValue("UploadProgress", "lb1", "")
                UploadProgress_bt1 = IniCtrl.ReadValue("UploadProgress", "bt1", "")
                UploadProgress_bt2 = IniCtrl.ReadValue("UploadProgress", "bt2", "")
                UploadProgress.Text = UploadProgress_txt
                UploadProgress.Label4.Text = UploadProgress_lb1
                UploadProgress.Button1.Text = UploadProgress_bt1
            End If

            If Sect = "form" Or Sect = "Form1" Then
                Form1_msg1 = IniCtrl.ReadValue("Form1", "msg1", "")
                Form1_msg2 = IniCtrl.ReadValue("Form1", "msg2", "")
                Form1_msg3 = IniCtrl.ReadValue("Form1", "msg3", "")
                Form1_msg4 = IniCtrl.ReadValue("Form1", "msg4", "")
                Form1_msg5 = IniCtrl.ReadValue("Form1", "msg5", "")
                Form1_msg6 = IniCtrl.ReadValue("Form1", "msg6", "")
                Form1_msg7 = IniCtrl.ReadValue("Form1", "msg7", "")
                Form1_msg8 = IniCtrl.ReadValue("Form1", "msg8", "")
                Form1_msg9 = IniCtrl.ReadValue("Form1", "msg9", "")
                Form1_msg10 = IniCtrl.ReadValue("Form1", "msg10", "")
                Form1_lb1 = IniCtrl.ReadValue("Form1", "lb1", "")
                Form1_lb2 = IniCtrl.ReadValue("Form1", "lb2", "")
                Form1_lb3 = IniCtrl.ReadValue("Form1", "lb3", "")

                AlbumSizeLabel.Text = Form1_lb1
                RemainingLabel.Text = Form1_lb2
                ' The user label is rewritten only while logged in, reusing the name stored by
                ' SetFormStatus.
                If FacebookClient.SessionKey > Nothing Then
                    UserNameLabel.Text = Form1_lb3 & " " & UserNameLoggedIn
                End If

                Form1_But1 = IniCtrl.ReadValue("Form1", "But1", "")
                Form1_But2 = IniCtrl.ReadValue("Form1", "But2", "")
                CreateAlbumButton.Text = Form1_But1
                ViewAlbumButton.Text = Form1_But2
                Form1_gbox1 = IniCtrl.ReadValue("Form1", "gbox1", "")
                Form1_gbox2 = IniCtrl.ReadValue("Form1", "gbox2", "")
                PreviewGroup.Text = Form1_gbox1
                AlbumGroup.Text = Form1_gbox2
                Form1_dgv0 = IniCtrl.ReadValue("Form1", "dgv0", "")
                PhotoGrid.Columns(0).HeaderText = Form1_dgv0
                Form1_dgv1 = IniCtrl.ReadValue("Form1", "dgv1", "")
                PhotoGrid.Columns(1).HeaderText = Form1_dgv1
                Form1_dgv2 = IniCtrl.ReadValue("Form1", "dgv2", "")
                PhotoGrid.Columns(2).HeaderText = Form1_dgv2
                Form1_mi1 = IniCtrl.ReadValue("Form1", "mi1", "")
                Form1_mi2 = IniCtrl.ReadValue("Form1", "mi2", "")
                Form1_mi3 = IniCtrl.ReadValue("Form1", "mi3", "")
                Form1_mi4 = IniCtrl.ReadValue("Form1", "mi4", "")
                Form1_mi5 = IniCtrl.ReadValue("Form1", "mi5", "")
                Form1_mi6 = IniCtrl.ReadValue("Form1", "mi6", "")
                Form1_mi7 = IniCtrl.ReadValue("Form1", "mi7", "")
                Form1_mi8 = IniCtrl.ReadValue("Form1", "mi8", "")
                Form1_mi9 = IniCtrl.ReadValue("Form1", "mi9", "")

                SelectFolderItem.Text = Form1_mi1
                UploadMenuItem.Text = Form1_mi2
                MinimiseMenuItem.Text = Form1_mi3
                AboutMenuItem.Text = Form1_mi4
                ExitMenuItem.Text = Form1_mi5
                DeleteMenuItem.Text = Form1_mi6
                RemoveAllMenuItem.Text = Form1_mi7
                LoginMenuItem.Text = Form1_mi8
                LanguageMenuItem.Text = Form1_mi9

            End If
            Me.Refresh()
            My.Settings.LangToUse = name
            My.Settings.Save()

        Else
            ' When the file is missing, nothing is loaded. The first entry of Lang.ComboBox4 is
            ' selected and saved as the language setting for later runs.
            MsgBox("Sorry. The language file you selected was not found.You will default back to English", MsgBoxStyle.Information, Application.ProductName)

            Lang.ComboBox4.SelectedIndex = 0
            My.Settings.LangToUse = Lang.ComboBox4.SelectedItem.ToString
            My.Settings.Save()
        End If

    End Sub

End Class
