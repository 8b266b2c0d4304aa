' Shows an order-payment dialog that prefills the recipient's name, ID number, mobile and address
' from the company record and collects products through fnListItemAdd. On confirmation it writes
' an order header and then one detail row per listed product through stored procedures. The
' delivery fee from the constructor must be set before items are added, because it is folded into
' the running total when the first item arrives. All database work goes through the shared
' command, adapter, table and connection, so each method clears the parameters before adding its
' own. After a successful insert, any payment option other than rdoPayDivOnline opens a payment
' web page, and the dialog returns OK.
Imports NControlLibrary3
Public Class frmProductOrderPayment

    ''' <summary>
    ''' Running total shown in txtPriceSum: each item's price times 1.1, plus the delivery fee once.
    ''' </summary>
    Private ProductPriceSum As Integer = 0      '총금액
    Private intDeliverPrice As Integer = 0      '배송료

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub
    ''' <summary>
    ''' Stores the delivery fee that fnListItemAdd and btnOK_Click use; the parameterless
    ''' constructor leaves it at 0.
    ''' </summary>
    Public Sub New(ByVal InDeliverPrice As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        intDeliverPrice = InDeliverPrice
    End Sub

    Private Sub frmProductOrderPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '화면 초기화
        fnUpdateInfo_Default()

    End Sub
    ''' <summary>
    ''' Fills dtDataTable with the record for VAR_COMPANY_KEY, then copies its fields into the
    ''' recipient controls; if several rows come back, the last row's values remain.
    ''' </summary>
    Private Sub fnUpdateInfo_Default()

        Try
            Cursor = Cursors.WaitCursor

            '프로시져사용
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_SELECT_FOR_GoodsBuy"

            With cmdSQL.Parameters
                'INPUT
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)

        Catch ex As Exception

            fnErrorReport(Me.Text, ex)

        Finally

            Cursor = Cursors.Default
            ' Closing in Finally keeps the connection from staying open after a failed fill.
            strConn.Close()

        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                For Each drData As DataRow In dtDataTable.Rows

                    txtName.Text = drData("UserName").ToString()
                    NControlJumin1.fnSetJuminValue = drData("Jumin").ToString()
                    txtMobile.fnSetNumber = drData("Mobile").ToString()
                    txtAddress.Text = drData("Address1").ToString() & " " & drData("Address2").ToString()
                Next
            Else
                ' An empty result is reported, and the controls are left as they were instead of
                ' throwing.
                Call fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
            End If

        Catch ex As Exception

            fnErrorReport(Me.Text, ex)

        Finally

            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim strMsg As String = ""
        Dim strPayDiv As String = ""

        ' Guest users are stopped before any validation or database write.
        If VAR_IS_GUEST Then
            fnMessageBox(DF.MessageType.Msg1095_체험사용자금지, "")
            Exit Sub
        End If

        '먼저 결제 정보에 대해 확인한다.
        If txtAddress.Text.Length < 5 Then
            ' An address shorter than five characters is treated as missing.
            MsgBox("부가 장비를 받을 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '결제 방법 확인
        If rdoPayDivCredit.Checked Then
            ' Each payment option asks for confirmation; answering No leaves the dialog open and
            ' writes nothing.
            If MsgBox("신용카드 결제 페이지로 이동합니다." & vbCrLf & "계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ElseIf rdoPayDivSelBank.Checked Then
            If NControlJumin1.fnGetJuminValue13.Length < 0 Then
                MsgBox("입금자의 주민등록번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                NControlJumin1.Focus()
                Exit Sub
            End If
            ' Bank transfer also requires an ID number that passes the control's own validity
            ' check.
            If NControlJumin1.fnGetValidNumberTF = False Then
                MsgBox("올바르지 않은 주민등록번호입니다.", MsgBoxStyle.Exclamation)
                NControlJumin1.Focus()
                Exit Sub
            End If
            If MsgBox("실시간 계좌이체 페이지로 이동합니다." & vbCrLf & "계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ElseIf rdoPayDivSelMobile.Checked Then
            If MsgBox("휴대전화 결제 페이지로 이동합니다." & vbCrLf & "계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        '결제를 진행한다.
        Dim intBuyIdx As Integer = 0
        Dim strPayUrl As String = ""

        '결제 코드
        strPayDiv = ""
        strPayUrl = ""

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            'Idx값 받음
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Buy_INSERT"
            With cmdSQL.Parameters
                'INPUT
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                ' The checked radio button maps to a method code: credit A, bank transfer B,
                ' mobile E, and anything else, meaning rdoPayDivOnline, C.
                .Add("@PayMethodDiv", SqlDbType.VarChar).Value = IIf(rdoPayDivCredit.Checked, "A", IIf(rdoPayDivSelBank.Checked, "B", IIf(rdoPayDivSelMobile.Checked, "E", "C")))
                .Add("@Jumin", SqlDbType.VarChar).Value = NControlJumin1.fnGetJuminValue14
                .Add("@Address1", SqlDbType.VarChar).Value = txtAddress.Text
                .Add("@Address2", SqlDbType.VarChar).Value = ""
                .Add("@PhoneNumber", SqlDbType.VarChar).Value = txtMobile.SetNumber
                .Add("@ReceiverName", SqlDbType.VarChar).Value = txtName.Text
                ' Example: items priced 10000 and 20000 with a 2500 fee give ProductPriceSum
                ' 10000*1.1+2500+20000*1.1 = 35500, so PriceTotal is 33000 and PriceDeliver is
                ' 2500.
                .Add("@PriceTotal", SqlDbType.Int).Value = ProductPriceSum - intDeliverPrice
                .Add("@PriceDeliver", SqlDbType.Int).Value = intDeliverPrice
                .Add("@BankAccountIdx", SqlDbType.Int).Value = 1
                .Add("@PayName", SqlDbType.VarChar).Value = txtName.Text
            End With
            ' The procedure's scalar result is taken as the new order index; 0 or less is treated
            ' as failure below.
            intBuyIdx = cmdSQL.ExecuteScalar()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Buy_Detail_INSERT"
            ' The parameters are added once with 0 as a placeholder. The loop only replaces their
            ' values and runs the same command once per list row, when the order got an index.
            With cmdSQL.Parameters
                'INPUT
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@Buyidx", SqlDbType.Int).Value = intBuyIdx
                .Add("@GoodsIdx", SqlDbType.Int).Value = 0
                .Add("@BuyCount", SqlDbType.Int).Value = 0
                .Add("@GoodsPrice", SqlDbType.Int).Value = 0
            End With

            Dim lvDataModule As ListViewItem
            For Each lvDataModule In lvOrder.Items
                ' Each row's Tag holds the CLAS_MEMBER built in fnListItemAdd, so the values
                ' passed there come back here as the goods index, count and price.
                cmdSQL.Parameters("@GoodsIdx").Value = CLAS_MEMBER.fnTypeCast(lvDataModule.Tag).prIdx1
                cmdSQL.Parameters("@BuyCount").Value = CLAS_MEMBER.fnTypeCast(lvDataModule.Tag).prIdx3
                cmdSQL.Parameters("@GoodsPrice").Value = CLAS_MEMBER.fnTypeCast(lvDataModule.Tag).prIdx4
                If intBuyIdx > 0 Then cmdSQL.ExecuteNonQuery()
            Next
            ' Logging, the payment page and the OK result all depend on the header insert having
            ' returned an index.
            If intBuyIdx > 0 Then

                Call fnAddWorking(Me.Text, WorkingLogDiv.Run, "부가 장비 신청")

                '무통장입금이 아닐 경우에만 진행
                If rdoPayDivOnline.Checked = False Then

                    '결제페이지로 넘어간다.
                    '결제 코드
                    If rdoPayDivCredit.Checked Then
                        '카드결제
                        strPayDiv = "C"
                    ElseIf rdoPayDivSelBank.Checked Then
                        '실시간계좌이체
                        strPayDiv = "O"
                    ElseIf rdoPayDivSelMobile.Checked Then
                        '휴대전화결제
                        strPayDiv = "P"
                    End If
                    ' The payment page receives the company key, the order index and a pay code:
                    ' credit C, bank transfer O, mobile P.
                    strPayUrl = "http://www.pay.example/PayService/PG/PayReq.asp?AdminCode=" & VAR_COMPANY_KEY & "&Idx=" & intBuyIdx & "&PayDiv=I&PayMethod=" & strPayDiv
                    DF.fnViewWebPage(strPayUrl)
                End If

                ' Setting DialogResult closes the form when it is shown modally and tells the
                ' caller the order was saved.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else
                '실패
                MsgBox("부가 장비 신청에 오류가 발생하였습니다.", MsgBoxStyle.Exclamation)
                ' On failure the dialog stays open, and no detail rows exist because every
                ' ExecuteNonQuery was skipped.
                Exit Sub
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
            Exit Sub
        Finally

            strConn.Close()
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Adds one product row and raises the running total; callers add every item before the user
    ''' presses OK.
    ''' </summary>
    Public Sub fnListItemAdd(ByVal ProductIdx As Integer, ByVal ProductName As String, ByVal Amount As Integer, ByVal Price As Integer, ByVal Price1 As Integer)

        Try
            Dim lvItem As ListViewItem

            '상품명. 수량, 금액
            lvItem = lvOrder.Items.Add(ProductName, 0)
            ' The Tag object carries the values that btnOK_Click reads back for each detail row.
            lvItem.Tag = New CLAS_MEMBER(ProductIdx, Price, Amount, Price1, ProductName, "")
            lvItem.SubItems.Add(DF.fnFormatComma(Amount))
            lvItem.SubItems.Add(DF.fnFormatComma(Price) & "원")
            ' Next, the delivery fee is added only when this is the first row, and the sum is
            ' stored as an Integer, so Price*1.1 is rounded: Price 999 gives 1098.9 and adds 1099.
            lvItem = Nothing

            '총금액.. 배송료는 첫 상품에만 더한다.
            ProductPriceSum = ProductPriceSum + (Price * 1.1 + IIf(lvOrder.Items.Count = 1, intDeliverPrice, 0))

            '저장될 최종 금액 입력
            txtPriceSum.SetMoneyValue = CStr(ProductPriceSum)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Credit disables the name and locks the ID number; bank and mobile enable both; any other
    ''' state keeps the name editable but the ID number locked.
    ''' </summary>
    Private Sub rdoPayDivCredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPayDivCredit.CheckedChanged, rdoPayDivSelBank.CheckedChanged, rdoPayDivOnline.CheckedChanged

        If rdoPayDivCredit.Checked Then
            txtName.Enabled = False
            NControlJumin1.fnReadOnly = True
        ElseIf rdoPayDivSelBank.Checked Then
            txtName.Enabled = True
            NControlJumin1.fnReadOnly = False
        ElseIf rdoPayDivSelMobile.Checked Then
            txtName.Enabled = True
            NControlJumin1.fnReadOnly = False
        Else
            txtName.Enabled = True
            NControlJumin1.fnReadOnly = True
        End If
    End Sub


End Class
