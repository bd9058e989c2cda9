''' <summary>
''' Network type describing one startup action: unsigned uid, title, text, description and picture
''' URLs, and items with quantities.
''' </summary>
Public Class StartupActionAddObject
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public uid As UInteger
    Public title As String
    Public text As String
    Public descUrl As String
    Public pictureUrl As String
    Public items As List(Of ObjectItemInformationWithQuantity)
End Class
