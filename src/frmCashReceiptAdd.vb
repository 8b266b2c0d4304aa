''' <summary>
''' Collects the identification number and the issue date and time for a cash receipt for one
''' member. On load, a stored procedure returns that member's saved numbers, and they are listed in
''' lvNumber. Picking a listed entry copies its displayed number into txtIdentityNumber, where it
''' can still be edited. OK checks that a number was entered and that the date is at most one day
''' ahead, asks for confirmation, and then sets DialogResult to OK. The caller can then read the
''' values through the three read-only properties.
''' </summary>
Public Class frmCashReceiptAdd

    Private intMemberIdx As Integer = 0

    Sub New(ByVal MemberIdx As Integer)
        InitializeComponent()
        intMemberIdx = MemberIdx
    End Sub

    Private Sub frmCashReceiptAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        fnUpdateList_MemberPhone()
    End Sub

    ReadOnly Property fnGetIdentityNumber As String
        Get
            ' Every hyphen is removed, so a formatted number from the list is returned without
            ' separators.
            Return txtIdentityNumber.Text.Replace("-", "")
        End Get
    End Property

    ReadOnly Property fnGetAccountDate As String
        Get
            Return dtpAccountDate.Value.ToString("yyyyMMdd")
        End Get
    End Property

    ReadOnly Property fnGetAccountTime As String
        Get
            Return dtpAccountTime.Value.ToString("HHmmss")
        End Get
    End Property
    Private Sub fnUpdateList_MemberPhone()

        Dim txt As String
        Dim txt2 As String

        Try

            Me.Cursor = Cursors.WaitCursor

            dtDataTable = fnGetExecProcSELECT("SP_MEMBER_CASHRECEIPT_INFO_SELECT", New SqlClient.SqlParameter() _
                    {New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                     New SqlClient.SqlParameter("@MemberIdx", intMemberIdx)})

            lvNumber.BeginUpdate()
            lvNumber.Items.Clear()

            txt = String.Empty
            txt2 = String.Empty

            If dtDataTable.Rows.Count > 0 Then

                For Each drRow As DataRow In dtDataTable.Rows

                    ' Rows whose IDNumber has five characters or fewer are not listed.
                    If drRow.Item("IDNumber").ToString.Length > 5 Then
                        Select Case drRow.Item("Div").ToString()
                            Case "I"
                                txt = "주민번호"
                                txt2 = drRow.Item("IDNumber").ToString()
                            Case "P"
                                txt = "전화번호"
                                ' Only phone numbers ("P") are reformatted for display; numbers of
                                ' type "I" are shown as stored.
                                txt2 = NControlLibrary3.DF.fnFormatPhoneNumber(drRow.Item("IDNumber").ToString, True)
                        End Select

                        With lvNumber.Items.Add(txt, 0)
                            .UseItemStyleForSubItems = False
                            .ImageIndex = 0
                            .SubItems.Add(drRow.Item("Tag").ToString())
                            .SubItems.Add(txt2)
                        End With

                    End If

                Next

            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs in Finally, so the list leaves update mode and the cursor is reset even after
            ' an error.
            lvNumber.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvNumber_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvNumber.SelectedIndexChanged
        If lvNumber.SelectedItems.Count = 0 Then Exit Sub

        ' Subitem 2 is the third column, which holds the displayed number (txt2).
        txtIdentityNumber.Text = lvNumber.SelectedItems(0).SubItems(2).Text
    End Sub

    Private Sub dtpAccountDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpAccountDate.ValueChanged
        Call ValidCheckDate()
    End Sub

    Private Function ValidCheckDate() As Boolean
        ' DateDiff counts day boundaries from now to the chosen date. If today is the 10th, the
        ' 12th gives 2 and is reset to now, while the 11th gives 1 and any past date gives a
        ' negative number, so both pass.
        If DateDiff(DateInterval.Day, Now, dtpAccountDate.Value) > 1 Then
            MsgBox("발급 일자는 최대 1일전까지 지정이 가능합니다.", MsgBoxStyle.Exclamation)
            dtpAccountDate.Value = Now

            Return False
        End If

        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtIdentityNumber.Text.Length = 0 Then
            MsgBox("현금영수증 발급을 위한 확인 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The date is checked again here because the ValueChanged check runs only when the date is
        ' changed.
        If Not ValidCheckDate() Then Exit Sub

        If MsgBox("입력하신 번호 " & txtIdentityNumber.Text & "가 정확합니까?" & vbCrLf _
                  & "위의 번호로 현금영수증이 발급됩니다.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.DialogResult = DialogResult.OK

    End Sub
End Class
