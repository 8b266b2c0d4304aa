' Shows the details of one sent SMS, LMS or MMS record. The constructor stores the record index,
' date and selection code. The Load handler then calls Update_MMS_Detail, which fills dtDataTable
' from a stored procedure through the shared command, adapter and connection, and copies each
' returned row into the text boxes.
Imports NControlLibrary3.DF

Public Class frmSmsMMSDetail
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' With one argument, the record is looked up for the current date with selection code "C".
    ''' </summary>
    Public Sub New(ByVal inIdx As Integer)
        '기본 문자 메세지 보여준다.
        Me.new(inIdx, Now(), "C")
    End Sub
    Public Sub New(ByVal inIdx As Integer, _
                   ByVal inTargetDate As Date, _
                   ByVal inSelectDiv As String)


        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intIdx = inIdx
        dtTargetdateStart = inTargetDate
        strSelectDiv = inSelectDiv
    End Sub

    Private isMember As Boolean = False
    Private intMemberIdx As Integer = 0

    Private dtTargetdateStart As DateTime = Now()

    Private strSelectDiv As String = "C"

    Private Sub frmSmsMMSDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The picture stays empty unless a stored file name matches an image list key.
        picMMS.Image = Nothing
        Update_MMS_Detail()
    End Sub
    Private Sub Update_MMS_Detail()
        Try
            '전송실패 포함
            Select Case strSelectDiv
                ' "C" becomes "CD", "D" becomes "DD" and "H" becomes "CD"; other codes pass
                ' unchanged.
                Case "C", "D"
                    strSelectDiv += "D"
                Case "H"
                    strSelectDiv = "CD"
            End Select

            Me.Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SMS_SELECT_FOR_ALL"
            With cmdSQL.Parameters
                .Clear()
                .Add("@SmsIdx", SqlDbType.Int).Value = intIdx
                ' TargetDate and EndDate get the same value, so the one-day query covers only that
                ' date.
                .Add("@OneDayTF", SqlDbType.Bit).Value = True
                .Add("@TargetDate", SqlDbType.DateTime).Value = dtTargetdateStart
                .Add("@EndDate", SqlDbType.DateTime).Value = dtTargetdateStart
                .Add("@SelectDiv", SqlDbType.VarChar).Value = strSelectDiv
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' The connection closes even if the fill failed, and the display step below still runs
            ' on whatever the table holds.
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' Every row overwrites the same boxes, so the last row returned is the one shown.
                For Each dr As DataRow In dtDataTable.Rows
                    If dr.Item("FILE_PATH1").ToString().Length > 0 Then
                        For intCount As Int16 = 0 To imgMMS.Images.Count - 1
                            ' The key is the third backslash-separated part of the path, so
                            ' "a\b\c.jpg" gives "c.jpg". A shorter path throws, and the catch
                            ' below reports it.
                            If dr.Item("FILE_PATH1").ToString().Split("\")(2) = imgMMS.Images.Keys(intCount) Then
                                picMMS.Visible = True
                                picMMS.Image = imgMMS.Images(intCount)
                                Exit For
                            End If
                        Next
                        '이미지 보여주기
                        txtSmsSendDiv.Text = "MMS"   'static 이니깐 그냥 직접 수정
                    Else
                        txtSmsSendDiv.Text = "LMS"
                    End If

                    If dr.Item("MemberName").ToString().Length = 0 Then
                        txtMemberName.Text = "등록되지 않은 번호입니다."
                    Else
                        txtMemberName.Text = dr.Item("MemberName").ToString()
                    End If

                    txtSmsResult.Text = dr.Item("result_name").ToString()
                    txtSendDate.Text = fnFormatDate(CDate(dr.Item("TR_SENDDATE")), DateFormat.YYYY_MM_DD_HH_MM_SS)
                    ' A result time that is not a date leaves the result date box unchanged.
                    If IsDate(dr.Item("TR_RSLTDATE")) Then
                        txtRsltDate.Text = fnFormatDate(CDate(dr.Item("TR_RSLTDATE")), DateFormat.YYYY_MM_DD_HH_MM_SS)
                    End If
                    txtPhone.Text = fnFormatPhoneNumber(dr.Item("TR_PHONE").ToString())
                    txtCallBack.Text = fnFormatPhoneNumber(dr.Item("TR_CALLBACK").ToString())
                    txtSmsMsg.Text = dr.Item("TR_MSG").ToString()
                Next dr
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes a form that was opened with ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
