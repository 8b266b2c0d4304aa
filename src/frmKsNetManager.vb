' Lists KSNET credit-card and cash payment records for the chosen transaction type and date range,
' shows credit and cash totals, and lets the user cancel one selected approval, print slips for
' checked rows, or export the list to Excel. Loading fills the type filter and calls sbUpdateList,
' which is also rerun on a date change, on refresh and after a cancel dialog returns OK. Each
' row's Tag holds a CLAS_MEMBER whose fnGetCsData fields carry that row's record values. Selecting
' a row copies its member and record indexes into two fields, and the cancel handler depends on
' them being set first.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports NControlLibrary3
Public Class frmKsNetManager

    '회원정보
    Dim iMemberIdx As Integer = 0
    ''' <summary>
    ''' Payment record Idx of the selected row, taken from prIdx1; 0 means no selection, which the
    ''' cancel handler checks.
    ''' </summary>
    Dim intKsNetIdx As Integer = 0

    Dim crData As FUNC_CASHTAX.CashReceiptData
    Dim kdData As FUNC_KSNET.KsData

    Private Sub frmKsNetManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '거래구분
        cboTranDiv.Items.Add(New CodeItems("전체 거래", ""))
        cboTranDiv.Items.Add(New CodeItems("신용 승인", "NA"))
        cboTranDiv.Items.Add(New CodeItems("신용 승인 취소", "NC"))
        cboTranDiv.Items.Add(New CodeItems("현금 승인", "bq"))
        cboTranDiv.Items.Add(New CodeItems("현금 승인 취소", "bs"))
        cboTranDiv.SelectedIndex = 0

        Call sbUpdateList()
    End Sub

    Private Sub sbUpdateList()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = fnGetExecProcSELECT("SP_Member_Pay_KSNET_SELECT", New SqlParameter("@TranDiv", DF.fnCodeCurrentCode(cboTranDiv)), _
                                     New SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                     New SqlParameter("@StartDate", dtpRegDate.fnGetStartDate), _
                                     New SqlParameter("@EndDate", dtpRegDate.fnGetEndDate))

            ' BeginUpdate is paired with EndUpdate in Finally, so the list redraws even when the
            ' query throws.
            lvList.BeginUpdate()
            lvList.Items.Clear()

            Dim itmX As ListViewItem
            Dim i_Total_Credit As Long = 0
            Dim i_Total_Cash As Long = 0


            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    itmX = lvList.Items.Add(dr("SchoolId"), 0)
                    itmX.UseItemStyleForSubItems = False
                    itmX.Tag = New CLAS_MEMBER(dr)
                    ' The row's fields are kept on the tag's data object so the selection and
                    ' cancel handlers can read them later: prIdx1 is Idx, prIdx3 is MemberIdx and
                    ' prCode2 is TranDiv.
                    fnGetCsData(itmX.Tag).prIdx1 = dr("Idx")
                    fnGetCsData(itmX.Tag).prIdx2 = dr("Price")
                    fnGetCsData(itmX.Tag).prIdx3 = dr("MemberIdx")
                    fnGetCsData(itmX.Tag).prIdx4 = dr("MonthInstall")
                    fnGetCsData(itmX.Tag).prCode1 = dr("CreditCardNum")
                    fnGetCsData(itmX.Tag).prCode2 = dr("TranDiv")

                    itmX.ImageIndex = 0
                    itmX.SubItems.Add(dr("MemberName"))

                    '학생상태
                    Call fnListviewItemAddMemberStatus(dr("MemberStatus"), itmX.SubItems)

                    '거래구분
                    Select Case dr("TranDiv").ToString
                        ' Each type has three accepted codes that share one label. Only approvals
                        ' add to the totals, and a cancellation does not subtract. A code outside
                        ' these lists adds no sub-item, so the later columns shift left by one.
                        Case "NA", "A1", "a1"
                            itmX.SubItems.Add("신용승인").ForeColor = Color.Blue
                            ' For example, approvals of 50,000 and 30,000 plus a cancellation of
                            ' 30,000 still show a credit total of 80,000.
                            i_Total_Credit += dr("Price")

                        Case "NC", "B1", "b1"
                            itmX.SubItems.Add("신용취소").ForeColor = Color.Red

                        Case "bq", "C1", "c1"
                            itmX.SubItems.Add("현금승인").ForeColor = Color.Green
                            i_Total_Cash += dr("Price")

                        Case "bs", "D1", "d1"
                            itmX.SubItems.Add("현금취소").ForeColor = Color.Red

                    End Select

                    '금액, 할부
                    itmX.SubItems.Add(DF.fnFormatComma(dr("Price")))
                    ' An instalment count of 0 means a lump-sum payment and leaves the cell blank;
                    ' 3 shows as "3개월".
                    If CInt(dr("MonthInstall")) > 0 Then
                        itmX.SubItems.Add(dr("MonthInstall") & "개월")
                    Else
                        itmX.SubItems.Add("")
                    End If

                    itmX.SubItems.Add(dr("CardCompanyName"))
                    itmX.SubItems.Add(dr("BuyCompanyName"))
                    itmX.SubItems.Add(DF.fnFormatDate(dr("RegDate")))


                    itmX = Nothing
                Next
            End If

            ' When no rows are returned, both totals show 0.
            lblStatus3.Text = "신용: " & DF.fnFormatComma(i_Total_Credit.ToString) & "원"
            lblStatus4.Text = "현금: " & DF.fnFormatComma(i_Total_Cash.ToString) & "원"

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dtpRegDate_DateValueChanged() Handles dtpRegDate.DateValueChanged
        sbUpdateList()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        sbUpdateList()
    End Sub

    Private Sub lvList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        ' Clearing both indexes when the selection empties keeps the cancel handler from acting on
        ' a stale row.
        If lvList.SelectedItems.Count = 0 Then
            iMemberIdx = 0
            intKsNetIdx = 0
            Return
        End If

        Try
            iMemberIdx = fnGetCsData(lvList.SelectedItems(0).Tag).prIdx3
            intKsNetIdx = fnGetCsData(lvList.SelectedItems(0).Tag).prIdx1
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub NcMiniButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKsNetCancel.Click

        If intKsNetIdx = 0 Then
            MsgBox("취소할 거래를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Reads the type from the first selected item and relies on intKsNetIdx being nonzero only
        ' while a row is selected.
        Dim s_TranDiv As String = fnGetCsData(lvList.SelectedItems(0).Tag).prCode2

        Select Case s_TranDiv
            ' Rows that are already cancellations are refused before any confirmation is asked.
            Case "NC", "bs", "B1", "b1", "D1", "d1"
                MsgBox("취소된 거래 내역은 다시 취소할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub

            Case Else
                If MsgBox("거래를 취소하시겠습니까?" & vbCrLf & _
                      "거래 취소시 원생 수납 내역을 별도로 삭제하여야 합니다.", _
                      MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End Select

        Try
            Dim bReload As Boolean = False

            Select Case s_TranDiv
                ' Only approval codes open the cancel dialog, and the list is reloaded only when
                ' the dialog returns OK.
                Case "NA", "A1", "a1", "bq", "C1", "c1"
                    Dim dlg As New frmKsNetCancel(iMemberIdx, intKsNetIdx)
                    If dlg.ShowDialog = DialogResult.OK Then
                        bReload = True
                    End If
            End Select

            If bReload = True Then
                Call sbUpdateList()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnPrintReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReceipt.Click
        ' Printing works from checked items rather than the selection, and the whole list view is
        ' handed to the dialog.
        If lvList.CheckedItems.Count = 0 Then
            MsgBox("전표를 출력할 항목을 체크하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim dlg As New frmKsNetPrintAll(lvList)
            dlg.ShowDialog()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        DF.fnExcelOutput(lvList, Me.Text)
        ' Each export is recorded as a run entry in the working log.
        fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

End Class
