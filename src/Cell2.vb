Imports System.Drawing

Public Class Cell2
    ''' <summary>Gets or sets whether or not this cell is paired.</summary>
    Private m_Pair As Boolean
    ''' <summary>Gets or sets whether or if it can change to one map.</summary>
    Private m_ChangeMap As Boolean
    ''' <summary>Gets or sets whether this cell is walkable.</summary>
    Private m_Walkable As Boolean
    ''' <summary>Gets or sets whether this cell has a line of sight.</summary>
    Private m_Los As Boolean
    ''' <summary>
    ''' The open and closed list flags are independent, and nothing here stops both being true.
    ''' </summary>
    Private m_InOpenList As Boolean
    Private m_InClosedList As Boolean
    ''' <summary>Gets or sets whether this cell is the Start cell.</summary>
    Private m_Start As Boolean
    ''' <summary>Gets or sets whether this cell is the End cell.</summary>
    Private m_End As Boolean
    ''' <summary>
    ''' This array field starts as Nothing, so check it before indexing.
    ''' </summary>
    Private m_Position As Byte()
    ''' <summary>Gets or sets the location of this cell in the grid.</summary>
    Private m_Location As Point
    ''' <summary>
    ''' Integer defaults to 0, so an unassigned id cannot be told apart from id 0.
    ''' </summary>
    Private m_Id As Integer
    ''' <summary>Gets or sets the parent cell.</summary>
    Private m_Parent As Cell2
    ''' <summary>Gets or sets the F for this cell.</summary>
    Private m_F As UInteger
    ''' <summary>Gets or sets the G for this cell.</summary>
    Private m_G As UInteger
    ''' <summary>Gets or sets the H for this cell.</summary>
    Private m_H As UInteger
    ''' <summary>Gets or sets the orientation for this cell.</summary>
    Private m_Orientation As Integer

End Class
