' Lets the user set a member's photo, either by capturing a frame from a PC webcam or by loading
' an image file, and then stores it in the database or deletes the stored one. Load decides
' whether to probe the webcam. If the probe succeeds, it shows a live preview inside picSource.
' Capture and file loading both put the image in picPhoto and enable OK. OK saves the image as
' JPEG through a stored procedure, or deletes the stored photo when the box is empty. The fields
' lwndC and IsCam carry the capture window state from Load to the other handlers.
Imports Microsoft.VisualBasic.Compatibility
Imports NControlLibrary3

Public Class frmMemberPhotoTake
    ''' <summary>
    ''' Holds the member index from the constructor as text; the Int SQL parameters convert it back.
    ''' </summary>
    Dim MemberCode As String = ""
    ''' <summary>
    ''' Becomes True only after the capture driver connects, and it gates the video-source dialog.
    ''' </summary>
    Dim IsCam As Boolean = False
    ''' <summary>
    '''  비디오 입력장치의 윈도우 생성
    ''' </summary>
    ''' <remarks></remarks>
    Const WS_CHILD As Long = &H40000000
    Const WS_VISIBLE As Long = &H10000000
    ''' <summary>
    ''' Handle of the capture window, reset to 0 whenever connection fails.
    ''' </summary>
    Dim lwndC As Integer

    ''' <summary>
    ''' Stays False through Load so that the checkbox changes made there are not saved back to
    ''' settings.
    ''' </summary>
    Dim FormLoadComplete As Boolean = False

    Sub New(ByVal InMemberCode As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        MemberCode = CStr(InMemberCode)
    End Sub

    Private Sub frmPhotoTake_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        '사진확장에 따른 사진 보여주기방식 결정
        Select Case VARS_CONFIG.VARS_PHOTO_VIEW_METHOD
            Case 0
                '보통크기
                picPhoto.SizeMode = PictureBoxSizeMode.CenterImage
            Case 1
                '확대
                picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
        End Select

        '최초 PC 웹캠을 인식한다.
        chkNoDetectCam.Checked = My.Settings.CONFIG_AUTO_DETACT_CAM

        ' The checkbox mirrors the saved setting, and the webcam is probed only while it is
        ' unchecked.
        If chkNoDetectCam.Checked = False Then
            Dim strCaption As New VB6.FixedLengthString(100)
            Dim strDriverName As New VB6.FixedLengthString(100)

            Try
                ' Creates a visible child capture window of 182x218 inside picSource and connects
                ' it to capture driver 0.
                lwndC = DF_AVICAP.capCreateCaptureWindowA(strCaption.Value, WS_VISIBLE Or WS_CHILD, 0, 0, 182, 218, picSource.Handle.ToInt32, 0)
                If DF_AVICAP.capDriverConnect(lwndC, 0) Then
                    DF_AVICAP.capPreviewScale(lwndC, True)
                    DF_AVICAP.capPreviewRate(lwndC, 16)
                    DF_AVICAP.capPreview(lwndC, True)
                    IsCam = True
                Else
                    DF_AVICAP.capDriverDisconnect(lwndC)
                    lwndC = 0
                    IsCam = False
                End If

            Catch ex As Exception
                Call FUNC_REPORT.fnErrorReport(Text & ":capCreateCaptureWindowA", ex)
                MsgBox("PC 캠 초기화에 실패하였습니다.", MsgBoxStyle.Exclamation)
                ' This assignment raises CheckedChanged, but FormLoadComplete is still False, so
                ' the saved setting is left unchanged.
                chkNoDetectCam.Checked = False
                chkNoDetectCam.Enabled = False
                DF_AVICAP.capDriverDisconnect(lwndC)
                lwndC = 0
                IsCam = False
            End Try
        Else
            IsCam = False
        End If

        ' Without a camera, only loading from a file remains possible.
        If IsCam = False Then
            pnlNoCam.Visible = True
            btnTake.Enabled = False
            btnCamSource.Visible = False
        End If

        Try
            Dim PhotoFilePath As String = ""

            UcMemberNamePanel1.SetMemberCode = MemberCode

            ' For example, member 15 maps to Photo\Member_15.jpg under the startup folder.
            PhotoFilePath = Application.StartupPath & "\Photo\" & "Member_" & MemberCode & ".jpg"

            ' Removes the local photo file unless it is read-only. A failed delete, such as one on
            ' a file held open elsewhere, falls to the catch, which only shows a notice.
            If IO.File.Exists(PhotoFilePath) = True AndAlso (IO.File.GetAttributes(PhotoFilePath) And IO.FileAttributes.ReadOnly) <> IO.FileAttributes.ReadOnly Then
                IO.File.Delete(PhotoFilePath)
            End If

        Catch ex As Exception
            MsgBox("정상적인 사진 변경을 위해서는 다른 사용중인 프로세서를 종료하여야 합니다." & vbCrLf & _
                           "프로그램내의 사진이 나오는 다른 창을 종료하여 주세요.", MsgBoxStyle.Information)
        End Try

        FormLoadComplete = True

    End Sub

    Private Sub btnPhotoTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhotoTake.Click

        Try
            Dim ImgWidth As Integer = 0
            Dim ImgHeight As Integer = 0

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim img As IO.Stream = OpenFileDialog1.OpenFile
                Dim Photo As Image
                Try
                    ' The image is copied into a new Bitmap so that the file stream can be closed;
                    ' an image built from a stream needs that stream to stay open.
                    Using src As Image = Bitmap.FromStream(img)
                        Photo = New Bitmap(src)
                    End Using
                Finally
                    img.Close()
                End Try

                '보통크기사진: 가로320 * 세로 240
                '여권크기사진: 320 * 471
                '반명함크기: 266 * 354
                If Photo.Width > 320 Or Photo.Height > 240 Then
                    If MsgBox("선택한 이미지는 너무 큰 이미지 입니다." & vbCrLf & _
                                    "이미지를 자동으로 축소하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The side that exceeds its limit by more sets the scale. 640x480 becomes
                        ' 320x240, and 1200x1600 becomes 180x240.
                        If Photo.Width * 240 > Photo.Height * 320 Then
                            ' For example, 1000x700 gives 240000 > 224000, so the width is capped
                            ' at 320 and the height becomes 224.
                            ImgWidth = 320
                            ImgHeight = CInt((320 * Photo.Height) / Photo.Width)
                        Else
                            ImgWidth = CInt((240 * Photo.Width) / Photo.Height)
                            ImgHeight = 240
                        End If
                        Photo = Photo.GetThumbnailImage(ImgWidth, ImgHeight, Nothing, IntPtr.Zero)
                    Else
                        ' Declining leaves the current picture and OK state unchanged.
                        Exit Sub
                    End If
                End If

                picPhoto.Image = Photo


                txtFile.Text = OpenFileDialog1.FileName.ToString

                ' OK is enabled only once an image is shown, and any failure above disables it
                ' instead.
                btnOK.Enabled = True
            End If
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            btnOK.Enabled = False
        End Try
    End Sub

    Private Sub btnTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTake.Click
        Try
            ' The current frame reaches picPhoto through the system clipboard. If no bitmap is
            ' there, the picture box ends up empty, and OK then offers deletion.
            DF_AVICAP.capEditCopy(lwndC)

            Dim ClipData As IDataObject = Clipboard.GetDataObject
            picPhoto.Image = CType(ClipData.GetData(DataFormats.Bitmap, True), Bitmap)

            btnOK.Enabled = True

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' An empty picture box leads to deleting the stored photo after confirmation; otherwise the
    ''' image is saved. Both paths share strConn and cmdSQL, closing the connection in Finally.
    ''' DialogResult is set only after the procedure succeeds, which closes a modal dialog, so on
    ''' error the form stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim IsDeleteProcess As Boolean = False

        If picPhoto.Image Is Nothing Then
            If MsgBox("저장할 이미지가 없습니다." & vbCrLf & _
                           "기존의 사진을 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                IsDeleteProcess = True
            Else
                Exit Sub
            End If
        End If

        If IsDeleteProcess = True Then

            Try

                Me.Cursor = Cursors.WaitCursor
                strConn.Open()
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_Member_Photo_DELETE"
                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                        .Add("@MemberIdx", SqlDbType.Int).Value = MemberCode
                    End With
                    .ExecuteNonQuery()
                    Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Delete, "사진 삭제", "")
                    Call fnShowMsg("사진이 삭제되었습니다.", mdCommonFunction.OUTPUT_TYPE.MSG_NOMAL)
                End With

                Me.DialogResult = Windows.Forms.DialogResult.OK

            Catch ex As Exception
                Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try

        Else

            Try
                ' Stopping the preview is in its own Try, so a failure here does not block the
                ' save.
                If picNoCam.Visible = False Then
                    DF_AVICAP.capPreview(lwndC, False)
                End If
            Catch ex As Exception
                Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            End Try

            Try
                Dim ms As New IO.MemoryStream
                ' The image is re-encoded as JPEG, whatever its source format was.
                picPhoto.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim bytePicData() As Byte = ms.ToArray
                ms.Close()

                Me.Cursor = Cursors.WaitCursor
                strConn.Open()
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_Member_Photo_INSERT"
                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                        .Add("@MemberIdx", SqlDbType.Int).Value = MemberCode
                        .Add("@PhotoImage", SqlDbType.Image).Value = bytePicData
                    End With
                    .ExecuteNonQuery()
                    Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "사진 수정", "")
                    Call fnShowMsg("사진이 변경되었습니다.", mdCommonFunction.OUTPUT_TYPE.MSG_NOMAL)
                End With

                Me.DialogResult = Windows.Forms.DialogResult.OK
                ' The driver is disconnected only after a successful save.
                If picNoCam.Visible = False Then
                    DF_AVICAP.capDriverDisconnect(lwndC)
                End If

            Catch ex As Exception
                Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try

        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Releases the capture driver before closing the dialog as cancelled.
            If picNoCam.Visible = False Then
                DF_AVICAP.capDriverDisconnect(lwndC)
            End If
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnCamSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCamSource.Click
        Try
            If IsCam = True Then
                ' Opens the driver's video-source dialog for the connected capture window.
                DF_AVICAP.capDlgVideoSource(lwndC)
            End If
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub chkNoDetectCam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoDetectCam.CheckedChanged
        If FormLoadComplete = False Then
            Exit Sub
        End If

        ' Checked means the webcam is skipped on the next open, not in this one.
        If chkNoDetectCam.Checked = True Then
            MsgBox("다음에 사진 변경 시부터 웹캠을 인식하지 않습니다.", MsgBoxStyle.Information)
        End If

        ' The stored setting equals the checkbox state, which Load reads to decide whether to
        ' probe.
        My.Settings.CONFIG_AUTO_DETACT_CAM = chkNoDetectCam.Checked

    End Sub

End Class
