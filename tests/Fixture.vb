<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's own windows, as the program joins them, on a new store of the Facebook
''' stand-in, and answers the message boxes that they show.
''' </summary>
Friend Module Fixture
    Public ReadOnly Property Forms As Facebook_Uploader.My.MyProject.MyForms
        Get
            Return Facebook_Uploader.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Settings As Facebook_Uploader.My.MySettings
        Get
            Return Facebook_Uploader.My.MySettings.Default
        End Get
    End Property

    Public Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>
    ''' Makes the store that FACEBOOK_STUB_DIR names: Ann Smith's account, or none, and one album
    ''' for each "name:photo count".
    ''' </summary>
    Public Function NewStore(ByVal signedIn As Boolean, ByVal ParamArray albums() As String) As String
        Dim store As String = NewFolder()
        If signedIn Then File.WriteAllText(Path.Combine(store, "user.txt"), "Ann Smith")
        For i As Integer = 0 To albums.Length - 1
            Dim album() As String = albums(i).Split(":"c)
            Dim folder As String = Directory.CreateDirectory(Path.Combine(store, CStr(i + 1))).FullName
            File.WriteAllLines(Path.Combine(folder, "album.txt"), {album(0), "", ""})
            For n As Integer = 1 To CInt(album(1))
                File.WriteAllText(Path.Combine(folder, n & ".jpg"), "")
            Next
        Next
        Environment.SetEnvironmentVariable("FACEBOOK_STUB_DIR", store)
        Return store
    End Function

    ''' <summary>
    ''' Makes a folder with a small image under each name; a name may start with a subfolder.
    ''' </summary>
    Public Function PhotoFolder(ByVal ParamArray names() As String) As String
        Dim folder As String = NewFolder()
        For Each name As String In names
            Dim file As String = Path.Combine(folder, name)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            Using image As New Drawing.Bitmap(8, 8)
                image.Save(file, Drawing.Imaging.ImageFormat.Png)
            End Using
        Next
        Return folder
    End Function

    ''' <summary>
    ''' Opens a new main window in English with these command-line arguments, as the program starts.
    ''' </summary>
    Public Function Start(ByVal ParamArray args() As String) As Form1
        Settings.LangToUse = "UK"
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(Facebook_Uploader.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
        Forms.Form1 = Nothing
        Forms.Lang = Nothing
        Forms.SetAlbumName = Nothing
        Forms.UploadProgress = Nothing
        Forms.AboutBox1 = Nothing
        Forms.MsgForm = Nothing
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    Public Function AlbumNames(ByVal main As Form1) As String()
        Return main.AlbumList.Items.Cast(Of String).ToArray()
    End Function

    ''' <summary>
    ''' Runs the action, closing each message box that it shows, and returns their texts.
    ''' </summary>
    Public Function Answer(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Runs the action that ends in Process.Start of a link. Mono's Process.Start opens no link,
    ''' so it throws there: the throw shows that the call was made.
    ''' </summary>
    Public Sub AssertOpens(ByVal action As Action)
        Dim thrown As Exception = Assert.ThrowsAny(Of Exception)(action)
        If TypeOf thrown Is TargetInvocationException Then thrown = thrown.InnerException
        Assert.Contains("System.Diagnostics.Process.Start", thrown.StackTrace)
    End Sub
End Module
