' A call-alert popup: on load it runs a stored procedure for one call, fills labels and a photo
' with the caller's details, then starts a timer that waits and fades the window out until it
' closes itself. Clicking any info label passes the call index to the main MDI form's fnPopupCall
' and closes the alert; the close and cancel controls only close it.
Imports NControlLibrary3

Public Class frmMainCallAlert
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' Counts timer ticks; fading starts once it reaches 100.
    ''' </summary>
    Private intStatus As Integer = 0
    Private frmMain As frmMainMDI
    ''' <summary>
    ''' Stays 0 when the query returns no rows, and that 0 is still passed to the photo lookup.
    ''' </summary>
    Private intMemberIdx As Integer = 0

    Public Sub fnUpdateInfo(ByVal intInCallIdx As Integer)

        intIdx = intInCallIdx
        ' An index of 0 marks the form as an insert rather than an existing call.
        isInsert = (intIdx = 0)

        Try

            Cursor = Cursors.WaitCursor

            '-------------------------------------------------------------
            ' 업데이트 할 데이터정보를 취득 후 정보 표시
            '-------------------------------------------------------------
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Call_SELECT_For_Modify"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@CallIdx", SqlDbType.Int).Value = intIdx
                End With

            End With

            da.SelectCommand = cmdSQL
            ' Clearing first keeps rows from an earlier call from mixing into this one.
            dtDataTable.Clear()

            strConn.Open()

            da.Fill(dtDataTable)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            ' Runs even when Open or Fill throws, so the connection is not left open.
            strConn.Close()
        End Try

        Try

            If dtDataTable.Rows.Count > 0 Then

                '----------------------------------------------------------------
                ' 전화번호부에 등록된 정보가 있을 경우
                '----------------------------------------------------------------
                For Each dr As DataRow In dtDataTable.Rows

                    lblPhone.Text = DF.fnGetConvertPhoneNumber(CStr(dr("SenderNumber")))

                    lblName.Text = dr("MemberName").ToString
                    lblNickName.Text = dr("NickName").ToString
                    lblSchoolID.Text = dr("SchoolID").ToString
                    lblLevel.Text = dr("GradeName").ToString
                    ' A DBNull here throws and is reported by the catch below.
                    intMemberIdx = dr("MemberIdx")

                Next

            Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, "", "결과 없음")
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        Try
            ' Photo errors are swallowed so a missing photo never interrupts the alert.
            PictureBox1.Image = FUNC_MEMBER.fnReturnMemberPhoto(intMemberIdx)
        Catch ex As Exception
        End Try

    End Sub

    Public Sub New(ByVal inMain As frmMainMDI, ByVal inIdx As Integer)
        InitializeComponent()
        intIdx = inIdx
        frmMain = inMain
        isInsert = (inIdx = 0)
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            isFormLoadComplete = True

            fnUpdateInfo(intIdx)

            Timer1.Start()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' From 0, the first 100 ticks only count up; after that each tick lowers opacity by 0.05,
        ' about 20 more ticks from full opacity.
        Select Case intStatus
            Case Is < 100
                intStatus += 1
            Case 100
                Me.Opacity -= 0.05
        End Select

        If Me.Opacity = 0 Then Me.Close()

    End Sub

    Private Sub lblDetatil_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDetatil.MouseEnter, lblClose.MouseEnter
        Dim objLabel As Label = sender
        ' Each label's Tag holds its normal image index; hovering shows the next image (Tag + 1),
        ' and leaving restores Tag.
        objLabel.ImageIndex = sender.tag + 1
    End Sub

    Private Sub lblDetatil_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDetatil.MouseLeave, lblClose.MouseLeave
        Dim objLabel As Label = sender
        objLabel.ImageIndex = sender.tag
    End Sub

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.Click
        Me.Close()
    End Sub

    Private Sub VistaPanel7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPhone.Click, lblSchoolID.Click, lblLevel.Click, lblNickName.Click, lblDetatil.Click, lblLabel.Click, lblName.Click
        ' Clicking any detail label opens the full call view through the main form, then dismisses
        ' the alert.
        frmMain.fnPopupCall(intIdx)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
