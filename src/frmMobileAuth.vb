' Replaces the SKELETON of phase 1: the form that ucUserInfo's mobile button opens (no file held
' it). It confirms a mobile number by a code sent by SMS, as frmMainMoveToUp does; the SMS is
' queued through DF.fnSmsSend_Ngram on the connection given.
Imports NControlLibrary3

Public Class frmMobileAuth
    Inherits frm1ShowDialogParent

    Private objConn As Object
    Private strSender As String = ""
    Private strAuthNumber As String = String.Empty
    Private strAuthMobile As String = String.Empty

    Public Sub New(ByVal conn As Object, ByVal title As String)
        InitializeComponent()
        objConn = conn
        strSender = title
    End Sub

    Private Sub frmMobileAuth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnOK.Enabled = False
        isFormLoadComplete = True
    End Sub

    Private Sub btnRequestAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequestAuth.Click
        If txtPhone.fnValidInput("휴대폰번호", "를") = False Then Exit Sub

        Dim strPost As String = ""

        strAuthNumber = DF.fnGetRandom(6, True, False)
        strPost = strSender & " 휴대폰 인증번호 [" & strAuthNumber & "]입니다. 정확히 입력하세요."
        If DF.fnSmsSend_Ngram(objConn, strSender, txtPhone.fnGetOnlyNumber, "", strPost) Then
            strAuthMobile = txtPhone.fnGetOnlyNumber
            btnCheckAuth.Enabled = True
            MsgBox("인증 번호가 전송되었습니다." & vbNewLine & "전송 받은 인증 번호를 정확히 입력하여 주세요.", MsgBoxStyle.Information)
            txtAuthNum.Focus()
        Else
            MsgBox("인증 번호를 전송하지 못했습니다. 잠시 후 다시 시도하여 주세요.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnCheckAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckAuth.Click
        If txtAuthNum.Text.Length = 0 Then MsgBox("인증번호를 입력하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub

        ' The code holds only for the number it was sent to.
        If txtAuthNum.Text = strAuthNumber And txtPhone.fnGetOnlyNumber = strAuthMobile Then
            btnCheckAuth.Enabled = False
            btnOK.Enabled = True
            MsgBox("휴대폰 인증이 완료되었습니다.", MsgBoxStyle.Information)
        Else
            MsgBox("잘못된 인증번호를 입력하였습니다. 다시 입력하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If btnCheckAuth.Enabled Or strAuthMobile.Length = 0 Then MsgBox("휴대폰 인증을 받으시기 바랍니다.", MsgBoxStyle.Exclamation) : Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function fnGetMobile() As String
        Return strAuthMobile
    End Function
End Class
