''' <summary>
''' Only raises events; the host decides which screen follows either button.
''' </summary>
Public Class ucRaldeLinOpening
    '에듀하이 신규 가입
    Public Event StartRaldeLinRegister()
    '기존 에듀하이 회원 전환
    Public Event StartMoveToUp()

    Private Sub btnRegisterStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegisterStart.Click
        RaiseEvent StartRaldeLinRegister()
    End Sub

    Private Sub btnMoveToUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveToUp.Click
        RaiseEvent StartMoveToUp()
    End Sub

    ''' <summary>Scaled with its host form as frm1UserControl is (Mono would scale its location only).</summary>
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        MyBase.ScaleControl(factor, If(specified = BoundsSpecified.Location, BoundsSpecified.All, specified))
    End Sub
End Class
