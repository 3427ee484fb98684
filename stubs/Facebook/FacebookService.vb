' Stand-in for the Facebook developer toolkit's FacebookService component and for Facebook's servers,
' which cannot be reached here. Its "server" is a folder on this machine, named by the environment
' variable FACEBOOK_STUB_DIR:
'   user.txt          the signed-in account, one line "First Last"; without it sign-in fails
'   <aid>\album.txt   one album a subfolder: name, location and description, one a line
'   <aid>\*           the album's photos, with their captions in captions.txt (file name, tab, caption)
Imports Facebook.Schema

Namespace Winforms.Components

    Public Class FacebookService
        Inherits System.ComponentModel.Component

        Public ApplicationKey As String
        Public SessionKey As String
        Public uid As Long
        Public ReadOnly Users As New UsersApi
        Public ReadOnly Photos As New PhotosApi

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Friend Shared Function Store() As String
            Return Environment.GetEnvironmentVariable("FACEBOOK_STUB_DIR")
        End Function

        ''' <summary>
        ''' Signs in with the account of the store's user.txt; throws, as a failed sign-in does,
        ''' when there is none.
        ''' </summary>
        Public Sub ConnectToFacebook(ByVal permissions As List(Of Enums.ExtendedPermissions))
            If Not File.Exists(Path.Combine(Store(), "user.txt")) Then
                Throw New InvalidOperationException("Sign-in failed: the store has no user.txt")
            End If
            SessionKey = Guid.NewGuid().ToString("N")
        End Sub

        Public Class UsersApi
            Public Function GetInfo() As user
                Dim names() As String = File.ReadAllLines(Path.Combine(Store(), "user.txt"))(0).Split(New Char() {" "c}, 2)
                Dim result As New user
                result.first_name = names(0)
                result.last_name = If(names.Length > 1, names(1), "")
                result.picture_small = New Bitmap(50, 50)
                Return result
            End Function
        End Class

        Public Class PhotosApi
            Public Function GetAlbums() As IList(Of album)
                Dim albums As New List(Of album)
                For Each folder As String In Directory.GetDirectories(Store())
                    If File.Exists(Path.Combine(folder, "album.txt")) Then albums.Add(ReadAlbum(folder))
                Next
                albums.Sort(Function(a, b) String.CompareOrdinal(a.aid, b.aid))
                Return albums
            End Function

            Public Function CreateAlbum(ByVal name As String, ByVal location As String, ByVal description As String) As album
                Dim aid As Integer = 1
                While Directory.Exists(Path.Combine(Store(), aid.ToString()))
                    aid += 1
                End While
                Dim folder As String = Directory.CreateDirectory(Path.Combine(Store(), aid.ToString())).FullName
                File.WriteAllLines(Path.Combine(folder, "album.txt"), New String() {name, location, description})
                Return ReadAlbum(folder)
            End Function

            Public Sub Upload(ByVal aid As String, ByVal caption As String, ByVal photo As FileInfo)
                Dim folder As String = Path.Combine(Store(), aid)
                If Not File.Exists(Path.Combine(folder, "album.txt")) Then
                    Throw New ArgumentException("No album has the id " & aid)
                End If
                photo.CopyTo(Path.Combine(folder, photo.Name), True)
                File.AppendAllText(Path.Combine(folder, "captions.txt"), photo.Name & vbTab & caption & Environment.NewLine)
            End Sub

            Private Shared Function ReadAlbum(ByVal folder As String) As album
                Dim result As New album
                result.aid = Path.GetFileName(folder)
                result.name = File.ReadAllLines(Path.Combine(folder, "album.txt"))(0)
                result.size = Directory.GetFiles(folder).Length - Directory.GetFiles(folder, "*.txt").Length
                result.link = New Uri(folder).AbsoluteUri
                Return result
            End Function
        End Class

    End Class

End Namespace
