''' <summary>
''' Stores one spell's ids, name, target team, turn and relaunch counters and melee flags in private
''' fields; Serializable lets runtime serializers persist them.
''' </summary>
<Serializable>
Public Class Spell
    Private m_Id As Integer
    Private m_SpellId As Integer
    Private m_Name As String
    Private m_Target As TeamEnum
    Private m_Turns As Integer
    Private m_Relaunch As Integer
    Private m_LastTurn As Integer
    Private m_IsHandToHand As Boolean
    Private m_TouchMonster As Boolean
    Private m_TargetLife As Integer

End Class
