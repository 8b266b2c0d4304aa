' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' CodeItems, the text/value item that combos, list rows and tags hold. Written from its callers.
Public Class CodeItems
    ''' <summary>The item's text: the caller-ID code joins it into its log lines with +, as text.</summary>
    Public TextData As String
    Public CodeData As Object
    Public CodeData2 As Object
    Public CodeData3 As Object
    Public CodeObject As Object()

    Public Sub New(ByVal text As Object, ByVal code As Object, Optional ByVal code2 As Object = Nothing, Optional ByVal code3 As Object = Nothing, Optional ByVal codeObj As Object() = Nothing)
        TextData = If(text Is Nothing, Nothing, text.ToString()) : CodeData = code : CodeData2 = code2 : CodeData3 = code3 : CodeObject = codeObj
    End Sub

    ''' <summary>The first value as text (the key that lists carry in their tags).</summary>
    Public ReadOnly Property CodeAString() As String
        Get
            Return If(TextData Is Nothing, "", TextData.ToString())
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return CodeAString
    End Function

    ''' <summary>The CodeItems of a tag, a list item, a combo's selection or a list's first selected row.</summary>
    Public Shared Function fnCtype(ByVal obj As Object) As CodeItems
        If TypeOf obj Is CodeItems Then Return obj
        If TypeOf obj Is ListViewItem Then Return fnCtype(CType(obj, ListViewItem).Tag)
        If TypeOf obj Is ListView Then
            Dim lv As ListView = obj
            If lv.SelectedItems.Count = 0 Then Return Nothing
            Return fnCtype(lv.SelectedItems(0).Tag)
        End If
        If TypeOf obj Is ComboBox Then Return fnCtype(CType(obj, ComboBox).SelectedItem)
        Return Nothing
    End Function

    Public Shared Function fnCtypeCodeItems(ByVal obj As Object) As CodeItems
        Return fnCtype(obj)
    End Function
End Class
