''' <summary>
''' 원생 사진 확대
''' </summary>
''' <remarks></remarks>
Public Class frmMemberPhotoView

    '원생 코드 저장
    Dim MemberCode As Integer = 0

    '원생 저장
    Public Sub New(ByVal InMemberCode As String)

        Call InitializeComponent()

        ' InMemberCode must hold integer text; it is converted implicitly here, so other text
        ' throws before the form opens.
        MemberCode = InMemberCode
    End Sub

    '화면 로드시 조회 함수 호출
    Private Sub frmPhotoView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'frmMemberPhotoView 조회 함수 호출
        Call PhotoRefresh()
    End Sub

    '사진 새로고침
    Private Sub PhotoRefresh()
        Try
            ' With no image, the resize below throws and is reported, keeping the designer size. A
            ' 400x300 photo gives a 408x359 window; 59 includes the 25-pixel status strip.
            picMemberPhoto.Image = fnReturnMemberPhoto(MemberCode)

            '체크 Path 보기
            ToolStripStatusLabel1.Text = Application.StartupPath & "\Photo\Member_" & MemberCode & ".jpg"

            '사진 크기에 맞춰 화면 크기 변경
            Me.Size = New Size(picMemberPhoto.Image.Size.Width + 8, picMemberPhoto.Image.Size.Height + 59)
        Catch ex As Exception
            '에러 리포트 작성
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '사진 저장
    Private Sub tssPhotoSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssPhotoSave.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Without a format, Save keeps the image's own encoding; a .jpg name alone does not
            ' make a JPEG.
            If picMemberPhoto.Image IsNot Nothing Then picMemberPhoto.Image.Save(SaveFileDialog1.FileName)
        End If
    End Sub

    '이미지 클릭 시 닫기
    Private Sub picMemberPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMemberPhoto.Click
        '창 닫기
        Me.Close()
    End Sub
End Class
