''' <summary>
''' Decodes a message, writes and reads back another, then opens the message box. An argument 1
''' or 2 presses that button as soon as the box shows, for a run where nobody can click.
''' </summary>
Module Program
    <STAThread>
    Sub Main(args As String())
        ' days 2, hours 150 (two var-length bytes), minutes 30
        Dim kicked As New AccountLoggingKickedMessage()
        kicked.Deserialize(New BigEndianReader(New Byte() {2, &H96, 1, 30}))
        Console.WriteLine("Kicked for {0} days, {1} hours and {2} minutes", kicked.days, kicked.hours, kicked.minutes)

        Dim writer As New FastReader()
        Dim quantity As New ObjectQuantityMessage With {.objectUID = 42, .quantity = 7}
        quantity.Serialize(writer)
        Dim read As New ObjectQuantityMessage()
        read.Deserialize(New FastReader(writer.ToArray()))
        Console.WriteLine("ObjectQuantityMessage {0}: object {1}, quantity {2}",
                          BitConverter.ToString(writer.ToArray()), read.objectUID, read.quantity)

        Dim box As New GenericMessageBoxSwift("Keep this account?", "Yes", "No",
            Sub(dialog)
                Console.WriteLine("Yes was pressed")
                dialog.Close()
            End Sub,
            Sub(dialog)
                Console.WriteLine("No was pressed")
                dialog.Close()
            End Sub)
        If args.Length > 0 Then
            AddHandler box.Shown, Sub() CType(box.Controls.Find("PepButton" & args(0), True)(0), Button).PerformClick()
        End If
        Application.Run(box)
    End Sub
End Module
