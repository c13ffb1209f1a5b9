''' <summary>
''' Holds module-wide constants and state for view options, licence stages, and the password and
''' demo flags.
''' </summary>
Module modFriendVariables
    Public Const ViewOpt_Herbst_Month As Short = 2000, ViewOpt_Herbst_Day As Short = 2001, Dll_License_Stage_Free As Byte = 0, DLL_License_Stage_Normal As Byte = 1, DLL_License_Stage_Advance As Byte = 2
    Dim P As String = "٠١٢٣٤٥٦٧٨٩"
    Friend Dll_License_Stage As Byte
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Public Password_Is_True As Boolean = False, Demo As Boolean = False
End Module
