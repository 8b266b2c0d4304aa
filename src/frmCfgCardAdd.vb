''' <summary>
''' Dialog that adds a credit card for the current company, or edits an existing one when built with
''' a card index. In edit mode, Load fills the card-company combo and then reads the stored row into
''' the fields. OK checks the name and fee, then calls the insert/update procedure. Its scalar
''' result decides the outcome: a positive id closes the dialog with OK, and -1 reports a duplicate
''' name. Both database paths use the shared connection and command, and close the connection in
''' Finally.
''' </summary>
Public Class frmCfgCardAdd

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    ''' <summary>
    ''' 신용카드 수정용 생성자
    ''' </summary>
    ''' <param name="InCardIdx">수정할 신용카드의 등록 인덱스</param>
    Public Sub New(ByVal InCardIdx As Integer)
        InitializeComponent()
        ' An index of 0 means add mode; a positive value means the row is loaded at Load and the
        ' save becomes an update.
        intCardIdx = InCardIdx

    End Sub

    ''' <summary>
    ''' Defaults to 0 (add mode), and a successful save replaces it with the id the save procedure
    ''' returns.
    ''' </summary>
    Private intCardIdx As Integer = 0

    Private Sub frmCfgCardAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '신용카드사 설정
        fnSetAutoComboCreditCard(cboCredit, False)

        ' Only a positive index loads stored data, so the parameterless constructor leaves the
        ' fields blank.
        If intCardIdx > 0 Then
            UpdateInfo_Card()
        End If

    End Sub

    Private Sub UpdateInfo_Card()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_CREDITCARD_SELECT"

                With .Parameters
                    .Clear()
                    ' The row is looked up by both its index and the company key, so a card
                    ' belonging to another company is not loaded.
                    .Add("@Idx", SqlDbType.Int).Value = intCardIdx
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                End With

                dr = .ExecuteReader

                If dr.HasRows Then
                    ' If several rows come back, the fields keep the values of the last row read.
                    Do While dr.Read
                        cboCredit.Text = dr("CardName")
                        txtCardName.Text = dr("CardName")
                        txtCardRate.SetMoneyValue = dr("CardRate")
                        txtPayCycle.Value = dr("PayCycle")
                    Loop
                End If
                dr.Close()
            End With

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)

        Finally
            ' The connection is closed whether or not the read failed.
            strConn.Close()
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only an empty name is rejected; a name of spaces has non-zero length and passes.
        If txtCardName.Text.Length = 0 Then
            MsgBox("신용카드 이름을 입력하세요.", MsgBoxStyle.Exclamation)
            txtCardName.Focus()
            Exit Sub
        End If

        ' A fee box hidden by the designer cannot be filled, so its fee is sent as 0.
        If Not txtCardRate.Visible AndAlso txtCardRate.MoneyValue.Length = 0 Then txtCardRate.Text = "0"
        ' This check runs after the hidden-box default, so it only stops a visible fee box left
        ' empty.
        If txtCardRate.MoneyValue.Length = 0 Then
            MsgBox("신용카드의 수수료를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtCardRate.Focus()
            Exit Sub
        End If

        '2015.08.26 신규 요청 ===========================================================
        '수수료는 20을 넘을 수 없음
        '================================================================================
        If txtCardRate.MoneyValue > 20 Then
            ' Only values greater than 20 reach here, so exactly 20 is accepted while 20.5 stops
            ' the save.
            MsgBox("수수료는 20이하의 숫자만 입력할 수 있습니다.", MsgBoxStyle.Exclamation)
            txtCardRate.Focus()
            Exit Sub
        End If

        '2015.08.26 신규 요청 ===========================================================
        '선결제 경우 정산날짜를 설정할 수 있야아 통장 입금 데이트라인에 맞출수 있음
        '================================================================================

        Try
            Dim intOut As Integer
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_CREDITCARD_INSERT_UPDATE"

                With .Parameters
                    .Clear()
                    .Add("@Idx", SqlDbType.Int).Value = intCardIdx
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@CardName", SqlDbType.VarChar).Value = txtCardName.Text
                    .Add("@CardRate", SqlDbType.Real).Value = txtCardRate.MoneyValue
                    .Add("@PayCycle", SqlDbType.Int).Value = txtPayCycle.Value
                End With

                intOut = 0 'Out 파라메타 초기화
                strConn.Open()
                ' The scalar result is converted to Integer. A positive value is the saved row id
                ' and -1 means the name already exists. Any other value, such as 0, shows no
                ' message and leaves the dialog open.
                intOut = .ExecuteScalar

                If intOut > 0 Then
                    If intCardIdx = 0 Then
                        fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgNewAdd))
                        Call fnAddWorking(Me.Text, WorkingLogDiv.Insert, "신용카드 등록", txtCardName.Text)
                    Else
                        fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgModify))
                        Call fnAddWorking(Me.Text, WorkingLogDiv.Update, "신용카드 수정", txtCardName.Text)
                    End If

                    ' Keeping the returned id means a further OK press in the same dialog is sent
                    ' as an update of this row.
                    intCardIdx = intOut 'Idx 세팅

                    ' Setting DialogResult is what reports success to the caller of the dialog.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                ElseIf intOut = -1 Then
                    MsgBox("이미 등록된 신용카드 이름입니다." & vbNewLine & "다른 신용카드 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
                End If
            End With
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)

        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    '선택으로 카드사 텍스트로 세팅
    Private Sub cboCredit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCredit.SelectedIndexChanged
        ' Picking a card company copies its name into the editable name box, which the user can
        ' still change before saving.
        txtCardName.Text = cboCredit.Text
    End Sub
End Class
