''' <summary>
''' Item subtype adding an unsigned sum, carried by the gold-added message.
''' </summary>
Public Class GoldItem
        Inherits Item

        Public Property ProtocolID As Integer

        Public sum As UInteger

    End Class
