''' <summary>
''' Wraps the inner button btnMyButtons so its image shows one of five styles in three mouse states,
''' picked by StyleNumber. Load, mouse leave and mouse up show the rest image, mouse enter shows the
''' hover image and mouse down shows the pressed image. The inner button's Click is re-raised as
''' this control's Click. The image list holds rest images at indexes 0 to 4, hover images at 5 to 9
''' and pressed images at 10 to 14.
''' </summary>
<System.ComponentModel.DefaultEvent("Click")> _
Public Class ucButton

    ''' <summary>
    ''' Styles run from 1 to 5, and any other value falls back to style 1's images in all three
    ''' states.
    ''' </summary>
    Private StyleNumber As Short = 1
    Private TextString As String = "Button1"

    Private Sub ucButtons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ButtonOnMouseOut()
    End Sub

#Region "Control Event Catch"
    Private Sub btnMyButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMyButtons.Click
        ' Handlers of this control's Click receive btnMyButtons, not the user control, as the
        ' sender.
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub btnMyButtons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMyButtons.MouseEnter
        Call ButtonOnMouseOver()
    End Sub

    Private Sub btnMyButtons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMyButtons.MouseLeave
        Call ButtonOnMouseOut()
    End Sub

    Private Sub btnMyButtons_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnMyButtons.MouseDown
        Call ButtonOnClick()
    End Sub

    Private Sub btnMyButtons_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnMyButtons.MouseUp
        ' Mouse up goes to the rest image rather than the hover image, even while the pointer is
        ' still over the button.
        Call ButtonOnMouseOut()
    End Sub
#End Region

#Region "Event Handler Section"
    Private Sub ButtonOnMouseOut()
        Select Case StyleNumber
            Case 1
                btnMyButtons.ImageIndex = 0
            Case 2
                btnMyButtons.ImageIndex = 1
            Case 3
                btnMyButtons.ImageIndex = 2
            Case 4
                btnMyButtons.ImageIndex = 3
            Case 5
                btnMyButtons.ImageIndex = 4
            Case Else
                btnMyButtons.ImageIndex = 0
        End Select
    End Sub

    Private Sub ButtonOnMouseOver()
        ' The hover index is the rest index plus 5, so style 3 rests at 2 and hovers at 7.
        Select Case StyleNumber
            Case 1
                btnMyButtons.ImageIndex = 5
            Case 2
                btnMyButtons.ImageIndex = 6
            Case 3
                btnMyButtons.ImageIndex = 7
            Case 4
                btnMyButtons.ImageIndex = 8
            Case 5
                btnMyButtons.ImageIndex = 9
            Case Else
                btnMyButtons.ImageIndex = 5
        End Select
    End Sub

    Private Sub ButtonOnClick()
        ' The pressed index is the rest index plus 10, so style 3 shows index 12.
        Select Case StyleNumber
            Case 1
                btnMyButtons.ImageIndex = 10
            Case 2
                btnMyButtons.ImageIndex = 11
            Case 3
                btnMyButtons.ImageIndex = 12
            Case 4
                btnMyButtons.ImageIndex = 13
            Case 5
                btnMyButtons.ImageIndex = 14
            Case Else
                btnMyButtons.ImageIndex = 10
        End Select
    End Sub
#End Region

#Region "Properties and Event"

    Public Event Click As EventHandler

    Public Property ButtonStyle() As Short
        Get
            Return StyleNumber
        End Get
        Set(ByVal value As Short)
            ' This only stores the style, so the image changes at the next load or mouse event.
            StyleNumber = value
        End Set
    End Property

    Public Property ButtonText() As String
        Get
            Return TextString
        End Get
        Set(ByVal value As String)
            TextString = value
            btnMyButtons.Text = value
        End Set
    End Property
#End Region

End Class
