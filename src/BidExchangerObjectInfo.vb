''' <summary>
''' Holds one object's UID, its list of effects and its list of prices.
''' </summary>
Public Class BidExchangerObjectInfo
Inherits NetworkType


Public Property ProtocolID As Integer

Public objectUID As UInteger
Public effects As List(Of ObjectEffect)
Public prices As List(Of UInteger)


End Class
