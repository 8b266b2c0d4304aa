' Declares a public class with no members of its own and imports two namespaces for it.
Imports NControlLibrary3
Imports NControlLibrary3.VistaControls

Public Class frmUncollectStatusMember
End Class
