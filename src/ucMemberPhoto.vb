''' <summary>
''' A user control that shows one member's photo in a picture box, fetched by
''' FUNC_MEMBER.fnReturnMemberPhoto for the current member code. Setting the code reloads the photo
''' at once. Setting the upload flag swaps the placeholder background between the first and second
''' images of imgBackground. On load, the control applies the size mode, then the background, then
''' the photo. A click opens a capture dialog when no photo is shown and uploads are allowed, or a
''' viewer when a photo is shown.
''' </summary>
Public Class ucMemberPhoto
    Dim MemberCode As Integer = 0
    Dim PhotoUploadTF As Boolean = True
    Public Property SetMemberCode() As String
        Get
            Return CStr(MemberCode)
        End Get
        Set(ByVal value As String)
            ' A non-numeric value makes CInt throw, so PhotoUpdate is not reached.
            MemberCode = CInt(value)
            PhotoUpdate()
        End Set
    End Property
    Public Property SetPhotoUpload() As Boolean
        Get
            Return PhotoUploadTF
        End Get
        Set(ByVal value As Boolean)
            PhotoUploadTF = value
            SettingBackground()
        End Set
    End Property
    Private Sub ucMemberPhoto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Any value other than 0 or 1 leaves the designer's size mode in place.
        Select Case VARS_PHOTO_VIEW_METHOD
            Case 0
                picMemberPhoto.SizeMode = PictureBoxSizeMode.CenterImage
            Case 1
                picMemberPhoto.SizeMode = PictureBoxSizeMode.StretchImage
        End Select
        SettingBackground()
        PhotoUpdate()
    End Sub
    Private Sub PhotoUpdate()
        Try
            picMemberPhoto.Image = FUNC_MEMBER.fnReturnMemberPhoto(MemberCode)
            ' With no photo the placeholder background shows; a loaded photo clears it.
            If picMemberPhoto.Image Is Nothing Then
                SettingBackground()
            Else
                picMemberPhoto.BackgroundImage = Nothing
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    Private Sub SettingBackground()
        If PhotoUploadTF Then
            picMemberPhoto.BackgroundImage = Me.imgBackground.Images(0)
        Else
            picMemberPhoto.BackgroundImage = Me.imgBackground.Images(1)
        End If
    End Sub
    Private Sub picMemberPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMemberPhoto.Click
        ' Zero is the initial code and means no member is chosen yet.
        If MemberCode = 0 Then
            mdCommonFunction.fnMessageBox(11, "학생을 선택(색반전)하세요.")
            Exit Sub
        End If
        If PhotoUploadTF = False Then Exit Sub
        If picMemberPhoto.Image Is Nothing Then
            picMemberPhoto.Image = Nothing

            Try
                Using P As New frmMemberPhotoTake(MemberCode)
                    ' The photo is reloaded only when the capture dialog returns OK.
                    If P.ShowDialog = System.Windows.Forms.DialogResult.OK Then PhotoUpdate()
                End Using
            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            End Try
        Else
            Try
                Dim P As New frmMemberPhotoView(CStr(MemberCode))
                ' The viewer is modeless, so this call returns at once.
                P.Show()
            Catch ex As Exception
                FUNC_REPORT.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    Public Sub fnSetChangePhoto()
        ' Clearing the image forces the click handler into the capture branch. If the dialog is
        ' cancelled, or the handler exits early, PhotoUpdate below restores the stored photo.
        picMemberPhoto.Image = Nothing
        picMemberPhoto_Click(Nothing, Nothing)
        PhotoUpdate()
    End Sub
End Class
