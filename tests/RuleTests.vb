''' <summary>
''' The rules and branches that the jobs rest on.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub IniFile_ReadsTheKeyOfItsSectionElseTheDefault()
        Dim file As String = Path.Combine(NewFolder(), "test.Lang")
        ' Keys and sections differ in case and spacing to show that ReadValue trims and ignores
        ' case; "other" is only in One, so looking for it in Two falls back.
        IO.File.WriteAllLines(file, {"[One]", "key=first", "other=x", "[Two]", " Key = second "})
        Dim ini As New IniFile(file)
        Assert.Equal("first", ini.ReadValue("One", "key", "none"))
        Assert.Equal("second", ini.ReadValue("two", "KEY", "none"))
        Assert.Equal("none", ini.ReadValue("Two", "other", "none"))
        Assert.Equal("none", ini.ReadValue("Three", "key", "none"))
        ' A missing file leaves Lines empty, so every lookup gives the default.
        Assert.Equal("none", New IniFile(file & ".missing").ReadValue("One", "key", "none"))
    End Sub

    <Fact>
    Public Sub ImportFolder_TakesTheFiveImageTypesInAnyCase_FromSubfoldersToo()
        NewStore(True)
        Dim main As Form1 = Start()
        ' notes.txt must be left out and sub/f.GIF taken, so the import goes into subfolders and
        ' matches extensions in any case.
        Dim folder As String = PhotoFolder("a.jpg", "b.JPEG", "c.Png", "d.BMP", "e.gif", "notes.txt", "sub/f.GIF")
        main.ImportFolder(folder)
        ' The rows are sorted by name first, because the order in which files are listed is not
        ' fixed.
        Dim rows As DataGridViewRow() = main.PhotoGrid.Rows.Cast(Of DataGridViewRow).OrderBy(Function(row) row.Cells(1).Value).ToArray()
        Assert.Equal({"a", "b", "c", "d", "e", "f"}, rows.Select(Function(row) CStr(row.Cells(1).Value)))
        Assert.Equal(Path.Combine(folder, "sub", "f.GIF"), rows(5).Cells(0).Value)
        ' Column 0 keeps the full path and column 2 starts as an empty caption.
        Assert.Equal("", rows(5).Cells(2).Value)
        Assert.False(main.PathColumn.Visible)
        Assert.Equal("Upload 6 Photos", main.UploadMenuItem.Text)
    End Sub

    <Fact>
    Public Sub ImportFolder_OfAFileAddsNothing_OfNoPathSaysMsg2()
        NewStore(True)
        Dim main As Form1 = Start()
        ' A file's path adds nothing and shows no box; only an empty path shows one.
        Assert.Empty(Answer(Sub() main.ImportFolder(Path.Combine(PhotoFolder("a.png"), "a.png"))))
        Assert.Equal(0, main.PhotoGrid.RowCount)
        Assert.Equal({"No folder was selected."}, Answer(Sub() main.ImportFolder("")))
    End Sub

    <Fact>
    Public Sub AlbumList_LeavesOutMobileUploadsInAnyCase()
        ' Only the exact name Mobile Uploads, in any case, is left out; Mobile Uploads 2 stays.
        NewStore(True, "mOBILE uPLOADS:0", "Trip:0", "Mobile Uploads 2:0")
        Assert.Equal({"Trip", "Mobile Uploads 2"}, AlbumNames(Start()))
    End Sub

    <Fact>
    Public Sub Upload_WithNoRowsOrNoAlbum_SendsNothing()
        Dim store As String = NewStore(True, "Trip:0")
        Dim main As Form1 = Start(NewFolder())
        Assert.Equal({"There are no photos to upload."}, Answer(AddressOf main.UploadMenuItem.PerformClick))
        main.ImportFolder(PhotoFolder("a.png"))
        ' With a row but no album selected, the upload is refused before anything is sent.
        Assert.Equal({"Please select an album first."}, Answer(AddressOf main.UploadMenuItem.PerformClick))
        Assert.Empty(Directory.GetFiles(Path.Combine(store, "1"), "*.png"))
    End Sub

    <Fact>
    Public Sub Upload_OfMoreRowsThanRoom_WarnsAndStillSends()
        ' 199 of 200 leaves one free place, so two rows bring the warning but both are still sent.
        Dim store As String = NewStore(True, "Trip:199")
        Dim main As Form1 = Start(PhotoFolder("a.png", "b.png"))
        main.AlbumList.SelectedIndex = 0
        Assert.Equal({"The album has not enough room for all the photos. Free places: 1", "All photos uploaded."},
                     Answer(AddressOf main.UploadMenuItem.PerformClick))
        Assert.Equal(2, Directory.GetFiles(Path.Combine(store, "1"), "*.png").Length)
    End Sub
End Class
