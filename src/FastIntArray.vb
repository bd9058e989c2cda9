''' <summary>
''' Not a NetworkType and has no ProtocolID. length is not kept equal to data.Count.
''' </summary>
Public Class FastIntArray

#Region " Fields "

    ''' <summary>
    ''' Gets or sets the protocol type fields.
    ''' </summary>
    Public data As List(Of Integer)
    ''' <summary>
    ''' A separate field. Setting data does not update it, and the reverse is also true.
    ''' </summary>
    Public length As Integer
#End Region
End Class
