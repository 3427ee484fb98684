''' <summary>
''' One test for each job that the program offers, started the way a user starts it.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Start_ShowsEnglishTextsAndSignsIn()
        ' NewStore(True) writes user.txt, so ConnectToFacebook succeeds and GetInfo splits "Ann
        ' Smith" at its first space into first and last name.
        NewStore(True)
        Dim main As Form1 = Start()
        Assert.Equal("Select Folder...", main.SelectFolderItem.Text)
        Assert.Equal("Language", main.LanguageMenuItem.Text)
        Assert.Equal("Logged in as Ann Smith", main.UserNameLabel.Text)
        ' GetInfo always returns a new 50 by 50 bitmap as picture_small, so a width of 50 shows
        ' that the picture came from the signed-in account.
        Assert.Equal(50, main.ProfilePicture.Image.Width)
        ' Available is read rather than Visible, because a ToolStripItem's Visible also reads
        ' False while its menu is closed.
        Assert.False(main.LoginMenuItem.Available)
    End Sub

    <Fact>
    Public Sub FailedSignIn_LeavesOnlyLogin_WhichSignsInLater()
        ' Without user.txt, ConnectToFacebook throws, so the window opens signed out.
        Dim store As String = NewStore(False)
        Dim main As Form1 = Start()
        Assert.True(main.LoginMenuItem.Available)
        Assert.False(main.SelectFolderItem.Available)
        Assert.False(main.UserNameLabel.Visible)
        ' Writing user.txt after the start lets the same store accept the sign-in that the menu
        ' item tries again.
        File.WriteAllText(Path.Combine(store, "user.txt"), "Ann Smith")
        main.LoginMenuItem.PerformClick()
        Assert.Equal("Logged in as Ann Smith", main.UserNameLabel.Text)
        Assert.True(main.SelectFolderItem.Available)
        Assert.False(main.LoginMenuItem.Available)
    End Sub

    <Fact>
    Public Sub PickingAnAlbum_ShowsItsCountAndFreeSpace()
        ' "Trip:15" makes folder 1 with 15 empty .jpg files; ReadAlbum counts all files less the
        ' .txt files, so 16 - 1 gives a size of 15.
        NewStore(True, "Trip:15")
        Dim main As Form1 = Start()
        Assert.Equal({"Trip"}, AlbumNames(main))
        main.AlbumList.SelectedIndex = 0
        Assert.Equal("Photos in album: 15", main.AlbumSizeLabel.Text)
        ' 185 is 200 - 15, and Upload_OfMoreRowsThanRoom's 199 photos leave 1, so the free places
        ' are counted against 200 a album.
        Assert.Equal("Free places: 185", main.RemainingLabel.Text)
    End Sub

    <Fact>
    Public Sub CreateAlbum_MakesTheNamedAlbumAndListsIt()
        Dim store As String = NewStore(True, "Trip:0")
        ' The command-line folder is empty, so the window starts with no photos imported.
        Dim main As Form1 = Start(NewFolder())
        main.CreateAlbumButton.PerformClick()
        ' Button1 closes the dialog without creating anything, so the store still holds only
        ' Trip's folder.
        Forms.SetAlbumName.Button1.PerformClick()
        Assert.Single(Directory.GetDirectories(store))
        main.CreateAlbumButton.PerformClick()
        Dim dialog As SetAlbumName = Forms.SetAlbumName
        Assert.Equal("New Album", dialog.TextBox1.Text)
        dialog.TextBox1.Text = "Holidays"
        dialog.Button2.PerformClick()
        ' CreateAlbum takes the lowest number with no folder, so with folder 1 taken the new album
        ' gets aid 2.
        Assert.Equal("Holidays", File.ReadAllLines(Path.Combine(store, "2", "album.txt"))(0))
        ' GetAlbums sorts ordinally by aid, so "1" (Trip) comes before "2" (Holidays).
        Assert.Equal({"Trip", "Holidays"}, AlbumNames(main))
        ' The dialog is disposed after closing, and the next read of Forms.SetAlbumName gives a
        ' new instance.
        Assert.True(dialog.IsDisposed)
        ' A creation that the server refuses is told, and the program goes on.
        File.WriteAllText(Path.Combine(store, "3"), "")
        ' Directory.Exists is False for the plain file named 3, so CreateAlbum picks 3, and
        ' CreateDirectory then throws because a file holds that path.
        main.CreateAlbumButton.PerformClick()
        Dim failing As SetAlbumName = Forms.SetAlbumName
        ' Answer closes every message box that the action shows; exactly one reports the failed
        ' creation.
        Assert.Single(Answer(AddressOf failing.Button2.PerformClick))
        Assert.Equal({"Trip", "Holidays"}, AlbumNames(main))
        Assert.True(failing.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartingWithAFolder_ImportsIt()
        NewStore(True)
        ' The first argument names a folder that is imported at start: two images give two rows.
        Dim main As Form1 = Start(PhotoFolder("a.png", "b.png"))
        Assert.Equal(2, main.PhotoGrid.RowCount)
        Assert.True(main.PhotoGrid.Visible)
        Assert.True(main.UploadMenuItem.Available)
    End Sub

    <Fact>
    Public Sub DroppingAFolder_ImportsIt()
        NewStore(True)
        Dim main As Form1 = Start()
        ' Text data carries no file list, so the drag is refused with None; OnDragEnter and
        ' OnDragDrop are Form's protected raisers, called through reflection to reach the handlers
        ' without a real drag.
        Dim enter As New DragEventArgs(New DataObject(DataFormats.Text, "a"), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
        GetType(Form).GetMethod("OnDragEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {enter})
        Assert.Equal(DragDropEffects.None, enter.Effect)
        ' FileDrop data is an array of paths; the one folder of three images yields three rows.
        Dim drop As New DataObject(DataFormats.FileDrop, New String() {PhotoFolder("a.png", "b.png", "c.png")})
        GetType(Form).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {New DragEventArgs(drop, 0, 0, 0, DragDropEffects.All, DragDropEffects.All)})
        Assert.Equal(3, main.PhotoGrid.RowCount)
        Assert.True(main.AlbumGroup.Visible)
    End Sub

    <Fact>
    Public Sub SelectingARow_ShowsItsThumbnail()
        NewStore(True)
        Dim main As Form1 = Start(PhotoFolder("a.png", "b.png"))
        ' Clearing the image first shows that the thumbnail below comes from the change of current
        ' cell, not from the import.
        main.PhotoPreview.Image = Nothing
        ' Item takes the column first and the row second, so this moves to the second row, b.png.
        main.PhotoGrid.CurrentCell = main.PhotoGrid.Item(1, 1)
        ' The 8 by 8 image is shown at 150 by 120, so the preview holds a thumbnail of that fixed
        ' size.
        Assert.Equal(New Drawing.Size(150, 120), main.PhotoPreview.Image.Size)
    End Sub

    <Fact>
    Public Sub DeleteSelectedAndRemoveAll_EditTheList()
        NewStore(True)
        Dim main As Form1 = Start(PhotoFolder("a.png", "b.png", "c.png"))
        main.PhotoGrid.ClearSelection()
        ' Only the middle row is selected, so Delete must remove that row alone.
        main.PhotoGrid.Rows(1).Selected = True
        ' Column 1 holds the photo's name; keeping it lets the check below look for the row by
        ' content instead of by position.
        Dim deleted As Object = main.PhotoGrid.Rows(1).Cells(1).Value
        main.DeleteMenuItem.PerformClick()
        Assert.Equal(2, main.PhotoGrid.RowCount)
        Assert.DoesNotContain(deleted, main.PhotoGrid.Rows.Cast(Of DataGridViewRow).Select(Function(row) row.Cells(1).Value))
        ' The Upload item's text follows the row count, here 3 - 1 = 2.
        Assert.Equal("Upload 2 Photos", main.UploadMenuItem.Text)
        main.RemoveAllMenuItem.PerformClick()
        Assert.Equal(0, main.PhotoGrid.RowCount)
        Assert.False(main.UploadMenuItem.Available)
    End Sub

    <Fact>
    Public Sub Upload_SendsEveryPhotoWithItsCaptionToTheChosenAlbum()
        ' Two albums make index 1 Trip with aid 2, so the photos must go to the selected album
        ' rather than the first.
        Dim store As String = NewStore(True, "Empty:0", "Trip:0")
        Dim main As Form1 = Start(PhotoFolder("a.png", "b.png", "c.png"))
        main.AlbumList.SelectedIndex = 1
        main.PhotoGrid.Rows(1).Cells(2).Value = "Sunny beach"
        ' Upload appends name, tab and caption to captions.txt; column 1 holds the name without
        ' its extension, so ".png" is added back.
        Dim captioned As String = main.PhotoGrid.Rows(1).Cells(1).Value & ".png" & vbTab & "Sunny beach"
        ' The progress window is taken before the upload so that its bar can still be read
        ' afterwards.
        Dim progress As UploadProgress = Forms.UploadProgress
        Assert.Equal({"All photos uploaded."}, Answer(AddressOf main.UploadMenuItem.PerformClick))
        ' The bar moves one step a photo, ending at 3.
        Assert.Equal(3, progress.ProgressBar1.Value)
        Assert.Equal(3, Directory.GetFiles(Path.Combine(store, "2"), "*.png").Length)
        Assert.Contains(captioned, File.ReadAllLines(Path.Combine(store, "2", "captions.txt")))
        ' SizeList's item 1 is Trip's count, now 3, so the counts are read again after the upload.
        Assert.Equal("3", main.SizeList.Items(1))
        Assert.True(main.Visible)
        ' An upload that the server refuses shows its error, stops as a cancel does and shows the
        ' main window again.
        main.AlbumList.SelectedIndex = 1
        ' With the folder gone, Upload throws ArgumentException, whose message is the first box
        ' shown.
        Directory.Delete(Path.Combine(store, "2"), True)
        Assert.Equal({"No album has the id 2", "The upload was cancelled."}, Answer(AddressOf main.UploadMenuItem.PerformClick))
        ' The failed upload reloads the albums, and only Empty's folder is left.
        Assert.Equal({"Empty"}, AlbumNames(main))
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub CancellingAnUpload_StopsBetweenPhotos()
        Dim store As String = NewStore(True, "Trip:0")
        Dim main As Form1 = Start(PhotoFolder("a.png", "b.png", "c.png", "d.png"))
        main.AlbumList.SelectedIndex = 0
        Dim progress As UploadProgress = Forms.UploadProgress
        Dim cancelAtTwo As EventHandler =
            Sub()
                ' Cancel is pressed once the counter shows 2, so the flag is set while the second
                ' photo is being sent.
                If progress.Label1.Text = "2" Then progress.Button1.PerformClick()
            End Sub
        AddHandler progress.Label1.TextChanged, cancelAtTwo
        Assert.Equal({"The upload was cancelled."}, Answer(AddressOf main.UploadMenuItem.PerformClick))
        ' Two files arrive, because the flag is read only between photos and the second one is
        ' finished first.
        Assert.Equal(2, Directory.GetFiles(Path.Combine(store, "1"), "*.png").Length)
        Assert.Equal("Cancel", progress.Button1.Text)
        Assert.True(progress.Button1.Enabled)
        ' The handled cancel restores the button and clears CancelUpload, so the next upload is
        ' not stopped at once.
        Assert.False(main.CancelUpload)
        ' The progress window stays open; uploading again starts the bar afresh.
        RemoveHandler progress.Label1.TextChanged, cancelAtTwo
        ' The album is selected again, since an upload needs a selected album.
        main.AlbumList.SelectedIndex = 0
        Assert.Equal({"All photos uploaded."}, Answer(AddressOf main.UploadMenuItem.PerformClick))
        ' Four files: CopyTo overwrites a.png and b.png, and c.png and d.png are added.
        Assert.Equal(4, Directory.GetFiles(Path.Combine(store, "1"), "*.png").Length)
    End Sub

    <Fact>
    Public Sub ViewAlbum_OpensTheSelectedAlbumsLink()
        Dim store As String = NewStore(True, "Trip:0")
        Dim main As Form1 = Start(NewFolder())
        main.AlbumList.SelectedIndex = 0
        ' uploadurl takes the album's link, which ReadAlbum makes from the folder's file URI.
        Assert.Equal(New Uri(Path.Combine(store, "1")).AbsoluteUri, main.uploadurl)
        AssertOpens(AddressOf main.ViewAlbumButton.PerformClick)
    End Sub

    <Fact>
    Public Sub Language_SwitchesEveryTextAndFallsBackToTheFirst()
        NewStore(True)
        Dim main As Form1 = Start()
        Try
            main.LanguageMenuItem.PerformClick()
            Dim window As Lang = Forms.Lang
            Assert.Equal("Language select", window.Text)
            Assert.Equal("Language", window.Label1.Text)
            ' Ten languages are offered.
            Assert.Equal(10, window.ComboBox4.Items.Count)
            ' Choosing an item applies it at once: the main window's texts change, the setting is
            ' saved and the window hides.
            window.ComboBox4.SelectedItem = "RU"
            Assert.Equal("Выбрать папку...", main.SelectFolderItem.Text)
            Assert.Equal("Альбомы", main.AlbumGroup.Text)
            Assert.Equal("RU", Settings.LangToUse)
            Assert.False(window.Visible)
            main.LanguageMenuItem.PerformClick()
            Assert.Equal({"Sorry. The language file you selected was not found.You will default back to English"},
                         Answer(Sub() window.ComboBox4.SelectedItem = "JP"))
            Assert.Equal("UK", Settings.LangToUse)
            Assert.Equal("Select Folder...", main.SelectFolderItem.Text)
        Finally
            ' The settings are shared by every test, so English is restored even when an assertion
            ' fails.
            Settings.LangToUse = "UK"
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsTheAssemblyInformationAndOpensItsLink()
        NewStore(True)
        Start().AboutMenuItem.PerformClick()
        Dim about As AboutBox1 = Forms.AboutBox1
        ' The expected texts come from the assembly's own attributes, not from fixed strings.
        Dim info As ApplicationServices.AssemblyInfo = Facebook_Uploader.My.MyProject.Application.Info
        Assert.Equal(info.ProductName, about.ProductNameLabel.Text)
        Assert.Equal("Version " & info.Version.ToString(4), about.VersionLabel.Text)
        Assert.Equal(info.Description, about.Label5.Text)
        Assert.StartsWith("https://", GetType(Form1).Assembly.GetCustomAttribute(Of AssemblyDescriptionAttribute)().Description)
        ' A Label has no PerformClick, so OnClick is raised through reflection.
        AssertOpens(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(about.Label5, {EventArgs.Empty}))
    End Sub

    <Fact>
    Public Sub MinimiseAndExit_ActOnTheMainWindow()
        NewStore(True)
        Dim main As Form1 = Start()
        main.MinimiseMenuItem.PerformClick()
        Assert.Equal(FormWindowState.Minimized, main.WindowState)
        main.ExitMenuItem.PerformClick()
        ' Exit disposes the main window instead of only hiding it.
        Assert.True(main.IsDisposed)
    End Sub
End Class
