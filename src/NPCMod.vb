Module NPCMod
    ' Set by frmMain.GetAgent each time an agent type is chosen, and read by the generator form
    ' and NonPlayerCharacter. AGENT_COUNT numbers the character sheet files.
    Public AGENT_COUNT As Integer
    Public AGENT_TYPE As String
    Public NPC As NonPlayerCharacter
End Module
