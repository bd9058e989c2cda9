''' <summary>
''' Extends the basic dialog message with collector stats, counts and loot totals, with experience
''' held as a Double.
''' </summary>
Public Class TaxCollectorDialogQuestionExtendedMessage
    Inherits TaxCollectorDialogQuestionBasicMessage
    ''' <summary>
    ''' Shadows the base ProtocolID; a reference typed as the basic message reads the base value
    ''' instead.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public maxPods As UInteger
    Public prospecting As UInteger
    Public wisdom As UInteger
    Public taxCollectorsCount As UInteger
    Public taxCollectorAttack As Integer
    Public kamas As UInteger
    Public experience As Double
    Public pods As UInteger
    Public itemsValue As UInteger
End Class
