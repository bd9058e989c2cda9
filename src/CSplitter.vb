Public Class CSplitter
    ''' <summary>
    ''' Shared: one expression and delimiter for every instance, not one per object.
    ''' </summary>
    Private Shared m_Expression As String
    Private Shared m_Delimiter As String


End Class
