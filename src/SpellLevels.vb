''' <summary>
''' Property bag for one level of a spell: AP cost, ranges, cast limits and cooldowns, cell and
''' state conditions, and effects.
''' </summary>
Public Class SpellLevels
    Public Property apCost As Integer
    Public Property canBomb As Boolean
    Public Property canSummon As Boolean
    Public Property castInDiagonal As Boolean
    Public Property castInLine As Boolean
    Public Property castTestLos As Boolean
    ''' <summary>
    ''' Untyped ArrayList, so each element comes back as Object and must be cast by whoever reads
    ''' it.
    ''' </summary>
    Public Property effects As ArrayList
    Public Property globalCooldown As Integer
    Public Property hidden As Boolean
    Public Property hideEffects As Boolean
    Public Property id As Integer
    Public Property initialCooldown As Integer
    Public Property maxCastPerTarget As Integer
    Public Property maxCastPerTurn As Integer
    Public Property maxStack As Integer
    Public Property minCastInterval As Integer
    Public Property minPlayerLevel As Integer
    ''' <summary>
    ''' Nothing in this class keeps minRange at or below range; both are plain integers.
    ''' </summary>
    Public Property minRange As Integer
    Public Property needFreeCell As Boolean
    Public Property needFreeTrapCell As Boolean
    Public Property needTakenCell As Boolean
    Public Property range As Integer
    Public Property rangeCanBeBoosted As Boolean
    Public Property spellBreed As Integer
    Public Property spellId As Integer
    ''' <summary>
    ''' Forbidden and required states are also untyped ArrayLists whose elements need casting when
    ''' read.
    ''' </summary>
    Public Property statesForbidden As ArrayList
    Public Property statesRequired As ArrayList

End Class
