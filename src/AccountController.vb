' Holds one private component per account area (character, inventory, map, chat, fights and more),
' plus a MITM reference; the MoonSharp attribute lets Lua scripts receive instances of this class.
Imports SwiftBotTouch.Classes.Host
Imports MoonSharp.Interpreter
Imports SwiftBotTouch.hook

<MoonSharpUserData>
Public Class AccountController

    Private characterVar As character
    Private exchangeVar As Exchangeplug
    Private globalVar As globall
    Private inventoryVar As inventory
    Private jobVar As job
    Private mapVar As mapplug
    Private npcVar As npc
    Private saleVar As Sale
    Private craftVar As craft
    Private chatVar As chat
    Private mountVar As mount
    Private merchantVar As merchant
    Private developerVar As developer
    Private fightCharacterVar As characterAI
    Private fightActionVar As fightAI
    Private fightDebugVar As debugAI
    Private fightChallengeVar As challengeAI
    Private _mitm As MITM

    Private ExecuteLineLua As String
End Class
