''' <summary>
''' Message carrying one ActorOrientation value in its orientation field, plus ProtocolID.
''' </summary>
Public Class GameMapChangeOrientationMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public orientation As ActorOrientation

    End Class
