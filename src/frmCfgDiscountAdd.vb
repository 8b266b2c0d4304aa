' Dialog for adding or editing one discount program, either a percentage rate with an optional
' thousand-unit cut or a fixed amount, plus a use/pause flag. DiscountIdx selects the mode: zero
' means a new program, a positive value means Load pulls that record through
' SP_DISCOUNTPROGRAM_SELECT using the shared strConn, cmdSQL and dr objects. The OK handler
' validates the inputs and, when pausing an existing program, asks for confirmation. It then sends
' every field to SP_DISCOUNTPROGRAM_INSERT_UPDATE and treats a positive scalar result as success.
' The radio handler keeps the rate and amount inputs mutually enabled.
Imports NControlLibrary3
Public Class frmCfgDiscountAdd
    ''' <summary>
    ''' Zero when built with the parameterless constructor (new program); set to the returned key
    ''' after a successful insert so later saves become updates.
    ''' </summary>
    Private DiscountIdx As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal InDiscountIdx As Integer)
        ' 이 호출은 디자이너에서 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        DiscountIdx = InDiscountIdx
    End Sub

    Private Sub frmCfgDiscountAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 must be the True item because SelectedIndex = 0 below makes new programs default
        ' to in use.
        Me.cboUseTF.Items.Add(New CodeItems("사용", True))
        Me.cboUseTF.Items.Add(New CodeItems("일시정지", False))
        Me.cboUseTF.SelectedIndex = 0

        ' Only an existing program has a record to load; a new one keeps the blank defaults.
        If DiscountIdx > 0 Then
            Me.UpdateInfo_DiscountProgram()
        End If
    End Sub

    Private Sub UpdateInfo_DiscountProgram()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_DISCOUNTPROGRAM_SELECT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = DiscountIdx
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With

            dr = cmdSQL.ExecuteReader

            ' If the procedure returns several rows, each overwrites the controls, so the last row
            ' wins.
            If dr.HasRows Then
                While dr.Read
                    Me.txtDiscountProgram.Text = dr("ProgramName")
                    ' RateType True means a percentage in txtRate1 with the thousand-cut option;
                    ' False means a fixed amount in txtRate2.
                    If CBool(dr("RateType")) Then
                        Me.rdoRateType1.Checked = True
                        Me.txtRate1.SetMoneyValue = dr("DiscountRate")
                        Me.chkThousandCutTF.Checked = CBool(dr("ThousandCutTF"))
                    Else
                        Me.rdoRateType2.Checked = True
                        Me.txtRate2.SetMoneyValue = dr("DiscountRate")
                    End If
                    ' Selects the combo item whose code matches the stored UseTF flag.
                    Call DF.fnSetComboIdx(Me.cboUseTF, dr("UseTF"))
                End While
            End If
            dr.Close()

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.txtDiscountProgram.Text.Trim.Length = 0 Then
            MsgBox("프로그램명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtDiscountProgram.Focus()
            Exit Sub
        End If

        If Me.rdoRateType1.Checked = True Then
            ' Empty text or exactly "0" counts as no rate entered.
            If Me.txtRate1.Text.Length = 0 Or Me.txtRate1.Text = "0" Then
                MsgBox("할인율을 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Me.txtRate1.Focus()
                Exit Sub
            ElseIf Me.txtRate1.MoneyValue > 100 Then
                MsgBox("할인율은 100이하의 숫자를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Me.txtRate1.Focus()
                Exit Sub
            End If
        End If

        If Me.rdoRateType2.Checked = True Then
            If Me.txtRate2.Text.Length = 0 Or Me.txtRate2.Text = "0" Then
                MsgBox("할인금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Me.txtRate2.Focus()
                Exit Sub
            End If
        End If

        ' Asked only when editing and pause is chosen, since pausing resets the program for
        ' students it was applied to.
        If CBool(DF.fnCodeCurrentCode(Me.cboUseTF)) = False And DiscountIdx > 0 Then
            If MsgBox("할인프로그램 사용을 일시정지하게 되면, 해당 할인프로그램이 적용된 학생의 할인 프로그램은 초기화 됩니다." & vbNewLine & _
                      "계속 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim iReturn As Integer = 0
            Dim strSql As String = "SP_DISCOUNTPROGRAM_INSERT_UPDATE"
            ' Seven parameters, indexes 0 to 6, matching the assignments below.
            Dim SqlParameters(6) As SqlClient.SqlParameter

            SqlParameters(0) = New SqlClient.SqlParameter("@Idx", DiscountIdx)
            SqlParameters(1) = New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY)
            SqlParameters(2) = New SqlClient.SqlParameter("@ProgramName", Me.txtDiscountProgram.Text)
            SqlParameters(3) = New SqlClient.SqlParameter("@RateType", Me.rdoRateType1.Checked)
            ' The same column carries either the percentage or the amount, depending on the
            ' selected type; CInt rounds, so 12.5 becomes 12.
            SqlParameters(4) = New SqlClient.SqlParameter("@DiscountRate", CInt(IIf(Me.rdoRateType1.Checked, Me.txtRate1.MoneyValue, Me.txtRate2.MoneyValue)))
            ' The thousand cut is always sent as False for the fixed-amount type, whatever the
            ' checkbox shows.
            SqlParameters(5) = New SqlClient.SqlParameter("@ThousandCutTF", CBool(IIf(Me.rdoRateType1.Checked, Me.chkThousandCutTF.Checked, False)))
            SqlParameters(6) = New SqlClient.SqlParameter("@UseTF", CBool(DF.fnCodeCurrentCode(Me.cboUseTF)))

            iReturn = fnGetExecProcScalar(strSql, SqlParameters)

            ' A result of zero or less is treated as a duplicate program name.
            If iReturn > 0 Then
                If DiscountIdx = 0 Then
                    fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgNewAdd))
                    Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "할인 프로그램 등록", Me.txtDiscountProgram.Text)
                    DiscountIdx = iReturn
                Else
                    fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgModify))
                    Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "할인 프로그램 수정", Me.txtDiscountProgram.Text)
                End If
                ' Setting DialogResult closes a modal dialog and tells the caller the save
                ' succeeded.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("이미 등록된 프로그램명입니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Wired to both radios so any change in selection keeps the enabled inputs matched to the
    ''' chosen type.
    ''' </summary>
    Private Sub rdoRateType1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRateType1.CheckedChanged, rdoRateType2.CheckedChanged
        Me.txtRate1.Enabled = Me.rdoRateType1.Checked
        Me.txtRate2.Enabled = Not Me.rdoRateType1.Checked
        Me.chkThousandCutTF.Enabled = Me.rdoRateType1.Checked
    End Sub

End Class
