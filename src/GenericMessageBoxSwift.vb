Public Class GenericMessageBoxSwift

    ''' <summary>
    ''' Dim at class level makes these Private. Invoking a callback that is Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Dim _button1Task As Action(Of GenericMessageBoxSwift)
    Dim _button2Task As Action(Of GenericMessageBoxSwift)
    Dim _label As String
    Dim _b1Label As String
    Dim _b2Label As String

End Class
