' Changes the school grade of every member of the current company, either up or down, through one
' stored procedure. The direction radios relabel the option controls to fit the chosen direction.
' The OK handler checks that each option group has a selection and asks for a last confirmation.
' It then sends the selections over the shared strConn and cmdSQL, logs the run and closes with
' DialogResult OK.
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports NControlLibrary3.DF

Public Class frmCfgSchoolGradeUp

#Region " Control Event(btnExit,btnPrint,btnRun...) "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Each option group needs a selection; otherwise focus moves to that group's first radio
        ' and nothing runs.
        If Not (rdoMiddleOption1.Checked Or rdoMiddleOption2.Checked) Then
            MsgBox("초등학교, 중학교의 마지막 학년 변경 옵션을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            rdoMiddleOption1.Focus()
            Exit Sub
        End If


        If Not (rdoHighOption1.Checked Or rdoHighOption2.Checked Or rdoHighOption3.Checked) Then
            MsgBox("고등학교의 마지막 학년 변경 옵션을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            rdoHighOption1.Focus()
            Exit Sub
        End If

        ' Answering No here exits before any database work.
        If MsgBox("정말로 변경 하시겠습니까? [예]를 누르면 바로 변경됩니다." + Chr(13) + Chr(10) + "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The Finally block closes this shared connection whether the call succeeds or throws.
            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Info_UPDATE_FOR_AllMember"

                With .Parameters
                    ' Clearing removes parameters the shared command may still hold from an
                    ' earlier call.
                    .Clear()
                    .Add("@CompanyKey", VarChar).Value = VAR_COMPANY_KEY
                    .Add("@GradeUpTF", Bit).Value = rdoGradeUp.Checked
                    .Add("@MiddleOption", Int).Value = IIf(rdoMiddleOption1.Checked, 1, 2)
                    ' Nested IIf maps the radios to 1, 2 or 3; with neither option 1 nor 2 checked
                    ' the value is 3.
                    .Add("@HighOption", Int).Value = IIf(rdoHighOption1.Checked, 1, IIf(rdoHighOption2.Checked, 2, 3))
                    .Add("@SchoolNameTF", Bit).Value = chkSchoolNameTF.Checked
                    .Add("@ElementaryTF", Bit).Value = chkElementaryTF.Checked
                    .Add("@UniversityTF", Bit).Value = chkUniversityTF.Checked
                End With

                .ExecuteNonQuery()

                FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "학년 변경", IIf(rdoGradeUp.Checked, "학년 증가", "학년 감소").ToString)

                fnShowMsg("학년 변경이 완료되었습니다.", 2)
                ' Setting DialogResult closes a modally shown form and reports OK to the caller.
                DialogResult = System.Windows.Forms.DialogResult.OK

            End With

        Catch ex As Exception
            ' On error DialogResult stays unset, so the form stays open.
            FUNC_REPORT.fnErrorReport(Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Both direction radios share this handler, so the labels follow whichever is checked.
    ''' </summary>
    Private Sub rdoGradeUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGradeDown.CheckedChanged, rdoGradeUp.CheckedChanged
        If rdoGradeUp.Checked Then
            lblMiddleOption.Text = "초등학교 6학년, 중학교 3학년의 학년 변경 방법을 선택합니다."
            rdoMiddleOption1.Text = "초등학교 7학년, 중학교 4학년으로 변경"
            rdoMiddleOption2.Text = "중학교 1학년, 고등학교 1학년으로 변경"
            lblHighMessage.Text = "고등학교 3학년의 학년 변경 방법을 선택합니다."
            rdoHighOption1.Text = "고등학교 4학년으로 변경"
            rdoHighOption2.Text = "대학교 1학년으로 변경"
            rdoHighOption3.Enabled = True

            chkSchoolNameTF.Text = "마지막 학년의 학교 이름 초기화"
            chkElementaryTF.Text = "초등학교 1학년으로 변경"
            chkUniversityTF.Enabled = True
        Else
            lblMiddleOption.Text = "중학교 1학년, 고등학교 1학년의 학년 변경 방법을 선택합니다."

            rdoMiddleOption1.Text = "중학교 학년 없음, 고등학교 학년 없음으로 변경"
            rdoMiddleOption2.Text = "초등학교 6학년, 중학교 3학년으로 변경"
            lblHighMessage.Text = "대학교 1학년의 학년 변경 방법을 선택합니다."
            rdoHighOption1.Text = "대학교 학년 없음으로 변경"
            rdoHighOption2.Text = "고등학교 3학년으로 변경"
            ' Grading down offers only two high-school choices and no university change.
            rdoHighOption3.Enabled = False

            chkSchoolNameTF.Text = "1학년의 학교 이름 초기화"
            chkElementaryTF.Text = "초등학교 1학년을 유치원생으로 변경"
            chkUniversityTF.Enabled = False
        End If
    End Sub
#End Region

End Class
