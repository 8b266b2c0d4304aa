' Stand-in for CheckComboBox.CheckedComboBox: a ComboBox whose drop-down is a list of check boxes.
' The items live in that CheckedListBox; the box's text shows the checked items joined by
' ValueSeparator. ItemCheck is raised with the CheckedListBox as sender, DropDownClosed when the
' check list closes.

Public Class CheckedComboBox
    Inherits System.Windows.Forms.ComboBox

    Private WithEvents lstItems As New CheckedListBox
    Private WithEvents dropList As New ToolStripDropDown
    Private hostList As ToolStripControlHost
    Private m_ValueSeparator As String = ", "
    Private isListClosing As Boolean = False

    Public Event ItemCheck As ItemCheckEventHandler

    Public Sub New()
        lstItems.BorderStyle = BorderStyle.None
        hostList = New ToolStripControlHost(lstItems)
        hostList.AutoSize = False
        hostList.Margin = Padding.Empty
        hostList.Padding = Padding.Empty
        dropList.Padding = Padding.Empty
        dropList.Items.Add(hostList)
    End Sub

    Public Property CheckOnClick() As Boolean
        Get
            Return lstItems.CheckOnClick
        End Get
        Set(ByVal value As Boolean)
            lstItems.CheckOnClick = value
        End Set
    End Property

    Public Property ValueSeparator() As String
        Get
            Return m_ValueSeparator
        End Get
        Set(ByVal value As String)
            m_ValueSeparator = value
        End Set
    End Property

    Public Shadows Property DisplayMember() As String
        Get
            Return lstItems.DisplayMember
        End Get
        Set(ByVal value As String)
            MyBase.DisplayMember = value
            lstItems.DisplayMember = value
        End Set
    End Property

    Public Shadows ReadOnly Property Items() As CheckedListBox.ObjectCollection
        Get
            Return lstItems.Items
        End Get
    End Property

    Public ReadOnly Property CheckedItems() As CheckedListBox.CheckedItemCollection
        Get
            Return lstItems.CheckedItems
        End Get
    End Property

    Public Function GetItemChecked(ByVal index As Integer) As Boolean
        Return lstItems.GetItemChecked(index)
    End Function

    Public Sub SetItemChecked(ByVal index As Integer, ByVal value As Boolean)
        lstItems.SetItemChecked(index, value)
    End Sub

    Public Sub SetItemCheckState(ByVal index As Integer, ByVal value As CheckState)
        lstItems.SetItemCheckState(index, value)
    End Sub

    Private Sub lstItems_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles lstItems.ItemCheck
        RaiseEvent ItemCheck(sender, e)

        ' The new state of e.Index is applied only after this event, so it is taken from e.
        Dim lstText As New List(Of String)
        For i As Integer = 0 To lstItems.Items.Count - 1
            If If(i = e.Index, e.NewValue = CheckState.Checked, lstItems.GetItemChecked(i)) Then
                lstText.Add(lstItems.GetItemText(lstItems.Items(i)))
            End If
        Next
        Me.Text = String.Join(m_ValueSeparator, lstText.ToArray())
    End Sub

    ''' <summary>The ComboBox's own list is replaced by the check list.</summary>
    Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
        MyBase.OnDropDown(e)
        Me.BeginInvoke(New MethodInvoker(AddressOf ShowCheckList))
    End Sub

    Private Sub ShowCheckList()
        Me.DroppedDown = False
        hostList.Size = New Size(Me.Width, Math.Max(1, Math.Min(lstItems.Items.Count, 12)) * lstItems.ItemHeight + 4)
        dropList.Show(Me, 0, Me.Height)
        lstItems.Focus()
    End Sub

    Private Sub dropList_Closed(ByVal sender As Object, ByVal e As ToolStripDropDownClosedEventArgs) Handles dropList.Closed
        isListClosing = True
        Try
            OnDropDownClosed(EventArgs.Empty)
        Finally
            isListClosing = False
        End Try
    End Sub

    ''' <summary>Only the check list's closing counts; the ComboBox's own list is closed at once.</summary>
    Protected Overrides Sub OnDropDownClosed(ByVal e As EventArgs)
        If isListClosing Then MyBase.OnDropDownClosed(e)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then dropList.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class

''' <summary>An item of the check list: the shown name and its value.</summary>
Public Class CCBoxItem

    Private m_Name As String
    Private m_Value As Integer

    Public Sub New(ByVal name As String, ByVal value As Integer)
        m_Name = name
        m_Value = value
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return m_Name
        End Get
    End Property

    Public ReadOnly Property Value() As Integer
        Get
            Return m_Value
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return m_Name
    End Function

End Class
