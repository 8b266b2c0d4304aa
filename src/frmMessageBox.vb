''' <summary>
''' Shows a fixed status message picked by MessageType, then hides itself when Enter or Escape is
''' pressed or when the AutoClose countdown reaches zero. Callers set MessageType and AutoClose
''' before the form loads, and can call Update to refresh the text later.
''' </summary>
Public Class frmMessageBox
    Public AutoClose As Integer = 5
    Public MessageType As MessageList

    Private Sub frmMessageBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateMessage()
        ' Caps the countdown at ten ticks. A starting value of zero or less never hits zero, so
        ' the form stays until a key hides it.
        If AutoClose > 10 Then
            AutoClose = 10
        End If
        Timer1.Start()
    End Sub

    Public Overloads Sub Update()
        UpdateMessage()
    End Sub

    Private Sub UpdateMessage()
        ' MsgElse, or any other value, leaves the current text as it is.
        Select Case MessageType
            Case MessageList.MsgNewAdd
                txtMessage.Text = "새로운 정보가 등록되었습니다."
            Case MessageList.MsgSave
                txtMessage.Text = "입력한 정보가 저장되었습니다."
            Case MessageList.MsgModify
                txtMessage.Text = "수정한 정보가 저장되었습니다."
            Case MessageList.MsgRemove
                txtMessage.Text = "선택한 정보가 삭제되었습니다."
        End Select
    End Sub

    Private Sub frmMessageBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then Me.Hide()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AutoClose = AutoClose - 1
        ' Hiding, not closing, keeps the instance so it can be shown again.
        If AutoClose = 0 Then Me.Hide()
    End Sub

    Public Enum MessageList
        MsgNewAdd = 0
        MsgSave = 1
        MsgModify = 2
        MsgRemove = 3
        MsgElse = 10
    End Enum
End Class
