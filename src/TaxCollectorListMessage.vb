''' <summary>
''' Collector list message adding a maximum collector count and fighter information per collector.
''' </summary>
Public Class TaxCollectorListMessage
    Inherits AbstractTaxCollectorListMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public nbcollectorMax As UInteger
    Public fightersInformations As List(Of TaxCollectorFightersInformation)

End Class
