' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' the helper modules UF, CF, ControlMgr and DF_LIST, which the program only imports and calls nothing from.
Public Module UF
End Module

Public Module CF
End Module

Public Module ControlMgr
End Module

Public Module DF_LIST
End Module
