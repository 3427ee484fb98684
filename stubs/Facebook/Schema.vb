' Stand-in for the Facebook developer toolkit's schema classes: only the members that the uploader
' uses. The service they come from is the folder store of FacebookService.vb.
Namespace Schema

    Public Class user
        Public first_name As String
        Public last_name As String
        Public picture_small As Image
    End Class

    Public Class album
        Public aid As String
        Public name As String
        Public size As Integer
        Public link As String
    End Class

    Namespace Enums
        Public Enum ExtendedPermissions
            user_photos
            publish_stream
            offline_access
        End Enum
    End Namespace

End Namespace
