' Runs a member search dialog. The constructor takes a keyword, a search division and an
' auto-close flag, and Load fills the division combo, then searches at once if a keyword was
' given. lfnUpdateList calls a stored procedure and fills the list, tagging each item with a
' CLAS_MEMBER. Selecting a row or confirming stores that member's index in intMemberIdx. The
' caller reads it through fnGetMemberIdx after an OK result. lfnUpdateList does nothing until
' isFormLoadComplete is set during Load.
Imports NControlLibrary3.DF

Public Class frmMemberSearch
    '=====================================================================
    '코드 생성 2006-10-11 오전 12:32:15
    '-------- 수정 이력 --------
    '2011.02.23 클래스 정리
    '=====================================================================
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        '리스트 업데이트
        If isFormLoadComplete = False Then Exit Sub

        Dim intSelectedIdx As Integer = -1
        Dim strGradeClassNumber As String = ""

        Me.Cursor = Cursors.WaitCursor
        Try
            With Me
                Me.Cursor = Cursors.WaitCursor
                '커맨드 파라메터 클리어
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_Member_SELECT_FOR_Search"

                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY                          '현재회사키
                        .Add("@SearchDiv", SqlDbType.VarChar).Value = fnComboData(cboDiv)                       '검색구분
                        .Add("@Keyword", SqlDbType.VarChar).Value = txtKeyword.Text                             '검색어
                    End With

                End With

                da.SelectCommand = cmdSQL
                ' The table is cleared before each query so rows from an earlier search never
                ' reach the list.
                dtDataTable.Clear()

                '디비 오픈
                strConn.Open()
                da.Fill(dtDataTable)
            End With

        Catch ex As Exception
            '에러 로그
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' The connection is closed in Finally, so it is released even when Fill throws. The
            ' list-building block below still runs and builds from whatever dtDataTable holds.
            strConn.Close()
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows

                    ' Item text is SchoolId; MemberName, NickName, grade/class/number, mobile and
                    ' tel follow as subitems in that column order.
                    With lvListItem.Items.Add(dr("SchoolId"), 0)
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0

                        ' The Tag keeps the whole row as a CLAS_MEMBER; selection and OK handlers
                        ' read prMemberIdx back from it through fnTypeCast.
                        .Tag = New CLAS_MEMBER(dr)

                        .SubItems.Add(dr("MemberName").ToString)
                        .SubItems.Add(dr("NickName").ToString)

                        '학년반번호 양식
                        strGradeClassNumber = ""
                        ' Zero or negative parts are left out, so grade 3, class 0, number 12
                        ' gives "3학년 12번".
                        If dr("SchoolGrade") > 0 Then strGradeClassNumber = dr("SchoolGrade").ToString & "학년 "
                        If dr("SchoolClass") > 0 Then strGradeClassNumber = strGradeClassNumber & dr("SchoolClass").ToString & "반 "
                        If dr("SchoolNumber") > 0 Then strGradeClassNumber = strGradeClassNumber & dr("SchoolNumber").ToString & "번"
                        .SubItems.Add(strGradeClassNumber)

                        .SubItems.Add(fnFormatPhoneNumber(dr("MobileC").ToString, True))
                        .SubItems.Add(fnFormatPhoneNumber(dr("Tel").ToString, True))

                    End With

                Next

                ' Selecting the first row raises SelectedIndexChanged, which sets intMemberIdx
                ' without any user click.
                lvListItem.Items(0).Selected = True

            End If

        Catch ex As Exception
            '에러 로그
            fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Function lfnDataVelidate() As Boolean
        '데이터 체크
        '=================================================================
        '리턴 : True - 오류 없음, False - 오류있음
        '=================================================================
        lfnDataVelidate = True

        If fnValidTextBox(txtKeyword, "검색어") = False Then Return False

        Return lfnDataVelidate
    End Function

#Region "폼 기본"
    ''' <summary>
    ''' Arguments are stored before Load runs; Load uses strSearchDiv to pick the combo entry and
    ''' the keyword to decide on an automatic search.
    ''' </summary>
    Sub New(ByVal inKeyword As String, ByVal inSearchDiv As String, ByVal inAutoClose As Boolean)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        txtKeyword.Text = inKeyword
        strSearchDiv = inSearchDiv
        isAutoClose = inAutoClose
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '폼 로드시 실행
        Try
            fnSetComboSearchDiv(cboDiv, True)
            fnSetComboIdx(cboDiv, strSearchDiv)

            ' Set before the automatic search below, because lfnUpdateList returns at once while
            ' this flag is False.
            isFormLoadComplete = True


            '자동검색
            If txtKeyword.Text.Length > 0 Then
                lfnUpdateList(lvList)
            End If

            '자동닫기 사용 & 검색 결과가 한개면 자동으로 닫고 OK한 효과
            If isAutoClose And lvList.Items.Count = 1 Then
                intMemberIdx = CLAS_MEMBER.fnTypeCast(lvList.Items(0).Tag).prMemberIdx
                Call btnOK_Click(sender, e)
            End If

        Catch ex As Exception
            '에러 로그
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub
#End Region

#Region "변수"
    Private strSearchDiv As String = "B"             '검색 분류
    ''' <summary>
    ''' The constructor always overwrites this default.
    ''' </summary>
    Private isAutoClose As Boolean = True            '자동닫기
    ''' <summary>
    ''' Stays 0 until a row is selected. fnGetMemberIdx returns it.
    ''' </summary>
    Private intMemberIdx As Integer = 0
#End Region

#Region "함수/프로시져"
    Private Sub txtKeyword_KeyEnter() Handles txtKeyword.KeyEnter
        Call lfnUpdateList(lvList)
    End Sub

    Private Sub lvList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        ' Deselecting also fires this event; the early exit keeps the last chosen index.
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        intMemberIdx = CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx
    End Sub
#End Region

#Region "펑션"
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        '검색버튼 클릭
        Call lfnUpdateList(lvList)

    End Sub

    ''' <summary>
    ''' Double-clicking a row takes the same path as the OK button.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, lvList.DoubleClick
        '적용 버튼
        btnOK.Enabled = False
        ' DialogResult is set only when vcValidListSelect returns True, so the form stays open
        ' otherwise.
        If lvList.vcValidListSelect() Then
            intMemberIdx = CLAS_MEMBER.fnTypeCast(lvList.SelectedItems(0).Tag).prMemberIdx
            ' Setting DialogResult on a modally shown form closes it with OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        btnOK.Enabled = True

    End Sub


    '폼 리턴 데이터
    Public Function fnGetMemberIdx() As Integer
        Return intMemberIdx
    End Function

#End Region

End Class
