''' <summary>
''' Loads the membership agreement text through a stored procedure when the control loads, lets the
''' user step its font between 6 and 20 points, and reports whether the agreement box is checked.
''' Finally closes the connection and resets the cursor whether the query succeeds or fails.
''' </summary>
Public Class ucUserAgreement
    Private CurrentFontSize As Single = 9

    Private Sub ucUserAgreement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '회원 약관을 DB에서 읽어온다.
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Ngram_Agreement_SELECT"
                ' Shows the first column of the first row the procedure returns.
                txtAgreement.Text = .ExecuteScalar().ToString
            End With
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Public Function fnGetAgreementTF() As Boolean
        '동의 체크 여부를 읽는다.
        Return chkAgreement.Checked
    End Function

    Private Sub btnFontSizeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontSizeDown.Click
        CurrentFontSize -= 1
        ' At 6, a click computes 5, which is clamped back to 6.
        If CurrentFontSize < 6 Then CurrentFontSize = 6
        txtAgreement.Font = New Font("굴림", CurrentFontSize)
    End Sub

    Private Sub btnFontSizeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontSizeUp.Click
        CurrentFontSize += 1
        If CurrentFontSize > 20 Then CurrentFontSize = 20
        txtAgreement.Font = New Font("굴림", CurrentFontSize)
    End Sub
End Class
