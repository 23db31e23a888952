''' <summary>
''' Holds one shared integer constant, SS_All, set to zero.
''' </summary>
Public Module Mod_Search_Setting
    Public Const SS_All As Integer = 0
End Module
