''' <summary>
''' Extends the alliance information type with one alliance name string.
''' </summary>
Public Class BasicNamedAllianceInformations
Inherits BasicAllianceInformations


Public Property ProtocolID As Integer

Public allianceName As String


End Class
