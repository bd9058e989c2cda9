''' <summary>
''' Shows a message with two buttons whose captions come from the constructor, and runs a callback
''' passed in by the caller when either button is clicked. Each callback receives this form, so the
''' caller decides what a click does, such as closing the form.
''' </summary>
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

    Sub New(label As String, b1Label As String, b2Label As String,
            button1Task As Action(Of GenericMessageBoxSwift), button2Task As Action(Of GenericMessageBoxSwift))
        _label = label
        _b1Label = b1Label
        _b2Label = b2Label
        _button1Task = button1Task
        _button2Task = button2Task
        InitializeComponent()
        ' Control text is set only after InitializeComponent, because the controls are created
        ' there.
        Label1.Text = _label
        PepButton1.Text = _b1Label
        PepButton2.Text = _b2Label
    End Sub

    Private Sub PepButton1_Click(sender As Object, e As EventArgs) Handles PepButton1.Click
        _button1Task(Me)
    End Sub

    Private Sub PepButton2_Click(sender As Object, e As EventArgs) Handles PepButton2.Click
        _button2Task(Me)
    End Sub

End Class
