''' <summary>
''' Controls and layout come from the designer half; this part adds no members.
''' </summary>
Public Class frmUncollectMemoModify

End Class
