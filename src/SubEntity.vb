Public Class SubEntity
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public bindingPointegerCategory As UInteger
    Public bindingPointegerIndex As UInteger
    ''' <summary>
    ''' subEntityLook is a full EntityLook held inside this entry.
    ''' </summary>
    Public subEntityLook As EntityLook
End Class
