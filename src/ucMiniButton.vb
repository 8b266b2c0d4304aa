''' <summary>
''' Works the same way as ucButton over btnMyButtons, but with a smaller image list. Every style
''' shares one rest image at index 0, hover images sit at 1 to 5 and pressed images at 6 to 10.
''' Load, mouse leave and mouse up show the rest image, mouse enter shows the hover image and mouse
''' down shows the pressed image. The inner Click is re-raised as this control's Click, with the
''' inner button as the sender. The enums only name style numbers for ButtonStyle, which takes a
''' Short.
''' </summary>
<System.ComponentModel.DefaultEvent("Click")> _
Public Class ucMiniButton

    ''' <summary>
    ''' Styles are expected from 1 to 5, and other values use style 1's hover and pressed images.
    ''' </summary>
    Private StyleNumber As Short = 1
    Private TextString As String = "Button1"

    Private Sub ucMiniButtons_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call ButtonOnMouseOut()
    End Sub

#Region "Control Event Catch"
    Private Sub btnMyButtons_Click(sender As Object, e As System.EventArgs) Handles btnMyButtons.Click
        RaiseEvent Click(sender, e)
    End Sub
    Private Sub btnMyButtons_MouseEnter(sender As Object, e As System.EventArgs) Handles btnMyButtons.MouseEnter
        Call ButtonOnMouseOver()
    End Sub
    Private Sub btnMyButtons_MouseLeave(sender As Object, e As System.EventArgs) Handles btnMyButtons.MouseLeave
        Call ButtonOnMouseOut()
    End Sub
    Private Sub btnMyButtons_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMyButtons.MouseDown
        Call ButtonOnClick()
    End Sub
    Private Sub btnMyButtons_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMyButtons.MouseUp
        Call ButtonOnMouseOut()
    End Sub
#End Region

#Region "Event Handler Section"
    Private Sub ButtonOnMouseOut()
        ' The rest image ignores StyleNumber, so all styles look the same until hovered or
        ' pressed.
        btnMyButtons.ImageIndex = 0
    End Sub
    Private Sub ButtonOnMouseOver()
        Select Case StyleNumber
            ' The hover index equals the style number, so style 4 hovers at index 4.
            Case 1 : btnMyButtons.ImageIndex = 1
            Case 2 : btnMyButtons.ImageIndex = 2
            Case 3 : btnMyButtons.ImageIndex = 3
            Case 4 : btnMyButtons.ImageIndex = 4
            Case 5 : btnMyButtons.ImageIndex = 5
            Case Else : btnMyButtons.ImageIndex = 1
        End Select
    End Sub
    Private Sub ButtonOnClick()
        Select Case StyleNumber
            ' The pressed index is the style number plus 5, so style 4 shows index 9.
            Case 1 : btnMyButtons.ImageIndex = 6
            Case 2 : btnMyButtons.ImageIndex = 7
            Case 3 : btnMyButtons.ImageIndex = 8
            Case 4 : btnMyButtons.ImageIndex = 9
            Case 5 : btnMyButtons.ImageIndex = 10
            Case Else : btnMyButtons.ImageIndex = 6
        End Select
    End Sub
#End Region

#Region "Properties and Event"
    ' Style numbers for ButtonStyle (1 to 5), under the names the designers use.
    Public Enum ButtonStyles As Short : Card = 1 : Modify = 2 : SendSms = 3 : btnEdit = 4 : btnGear = 5 : btnSend = 3 : End Enum
    ''' <summary>
    ''' Names in one enum can share a value, as ViolteButton and BlackButton both give 1 and select
    ''' the same images.
    ''' </summary>
    Public Enum ButtonStyleType As Short : BlackButton = 1 : BlueButton = 2 : ElegantBlue = 3 : PillGreen = 4 : Safari = 5 : ViolteButton = 1 : End Enum
    Public Enum enButtonStyle As Short : Print = 1 : Refresh = 2 : End Enum
    Public Enum ButtonType As Short : CircleBlue = 2 : End Enum
    Public Enum ButtonThema As Short : NormalOrange = 5 : NormalRed = 4 : End Enum
    Public Enum ButtonStype As Short : Attend = 1 : Delete = 4 : SMS = 3 : End Enum

    Public Event Click As EventHandler

    Public Property ButtonStyle() As Short
        Get
            Return StyleNumber
        End Get
        Set(ByVal value As Short)
            ' This is only stored, so the image updates at the next load or mouse event.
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
