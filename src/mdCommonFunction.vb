' Shared helpers for the WinForms screens: showing messages through one reused message form,
' filling combo boxes from fixed lists or from stored procedures, running stored procedures for a
' table or a single value, and sending SMS to students and parents. The reader-based and
' scalar-based helpers each open their own SqlConnection from VARS_DBCONNECT and close it in a
' Finally block. Most helpers report failures through fnErrorReport instead of throwing. Most
' combo fillers add one NControlLibrary3.CodeItems per row, with an optional placeholder first
' item switched by a flag such as AllTF. The SMS list sender needs list rows whose Tag holds a
' CLAS_MEMBER, and it reads company and user identity from module-level globals such as
' VAR_COMPANY_KEY and VAR_USER_Idx.
Imports System.Text
Imports System.Data.SqlClient
Module mdCommonFunction
  ''' <summary>
  ''' A single frmMessageBox instance that every fnShowMsg overload and fnShowMsgHidden reuse, so a
  ''' new message rewrites the same form instead of opening another one. Inside this module the name
  ''' also hides System.Windows.Forms.MessageBox.
  ''' </summary>
  Public MessageBox As New frmMessageBox()

  ''' <summary>메시지 박스 출력(2초간 출력 후 자동으로 닫힘)</summary>
  ''' <param name="MessageType">메시지 종류</param>
  ''' <remarks>메시지리스트에 있는 항목만 사용 가능</remarks>
  Public Sub fnShowMsg(ByVal MessageType As mdCommonFunction.MessageList)
    ' Delegates with AutoClose = 2, the same number as OUTPUT_TYPE.MSG_NOMAL.
    fnShowMsg(MessageType, 2)
  End Sub


  ''' <summary>메시지 박스 출력</summary>
  ''' <param name="MessageType">메시지 종류</param>
  ''' <param name="AutoClose">자동 닫힘 체크</param>
  ''' <remarks>메시지리스트에 있는 항목만 사용 가능</remarks>
  Public Sub fnShowMsg(ByVal MessageType As mdCommonFunction.MessageList, ByVal AutoClose As Integer)
    ' Close time and type are written before Update and Show, so the form is redrawn with the new
    ' settings before it appears.
    MessageBox.AutoClose = AutoClose
    ' The enum conversion goes by numeric value, so each member of this module's MessageList and
    ' of frmMessageBox.MessageList must keep the same number, or a different message type is
    ' shown.
    MessageBox.MessageType = CType(MessageType, frmMessageBox.MessageList)
    MessageBox.Update()
    MessageBox.Show()
  End Sub

  ''' <summary>프로그램 타이틀의 메시지 박스 출력(2초간 출력 후 자동으로 닫힘)</summary>
  ''' <param name="Message"></param>
  ''' <remarks></remarks>
  Public Sub fnShowMsg(ByVal Message As String)
    ' Same default close time as the MessageList overload.
    fnShowMsg(Message, 2)
  End Sub

  ''' <summary>프로그램 타이틀의 메시지 박스 출력</summary>
  ''' <param name="Message"></param>
  ''' <param name="AutoClose"></param>
  ''' <remarks></remarks>
  Public Sub fnShowMsg(ByVal Message As String, ByVal AutoClose As Integer)
    MessageBox.AutoClose = AutoClose
    ' Free text is always sent as MsgElse (10), and the caller's string is placed in txtMessage
    ' before the form is updated.
    MessageBox.MessageType = frmMessageBox.MessageList.MsgElse
    MessageBox.txtMessage.Text = Message
    MessageBox.Update()
    MessageBox.Show()
  End Sub

  ''' <summary>메시지 박스 가리기</summary>
  ''' <remarks></remarks>
  Public Sub fnShowMsgHidden()
    ' Only hides the shared form, so the next fnShowMsg call shows the same instance again.
    MessageBox.Hide()
  End Sub

  ''' <summary>메시지 박스 함수</summary>
  ''' <param name="MsgType">메시지 종류</param>
  ''' <param name="strAddMessage">추가 메시지</param>
  ''' <returns>사용자 선택(Yes=True, No=False)</returns>
  ''' <remarks>전체 메시지 리스트는 <see cref="MessageType"/>값을 참고하세요</remarks>
  Public Function fnMessageBox(ByVal MsgType As NControlLibrary3.DF.MessageType, ByVal strAddMessage As String) As Boolean
    ' Passes VAR_DEF_ProgramTitle as the third argument and returns the library call's Boolean
    ' unchanged.
    Return NControlLibrary3.DF.fnMessageBox(MsgType, strAddMessage, VAR_DEF_ProgramTitle)
  End Function

  ''' <summary>부모 구분 콤보박스 설정</summary>
  ''' <param name="cboCombo"></param>
  ''' <param name="AllTF"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboParentDiv(ByVal cboCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    Try
      With cboCombo
        ' BeginUpdate and EndUpdate wrap the rebuild so the list repaints once instead of once per
        ' item.
        .BeginUpdate()
        .Items.Clear()
        ' The "all" item carries the integer 0, while each other item carries its own label string
        ' as its value, so code reading the value gets either type.
        If AllTF Then .Items.Add(New NControlLibrary3.CodeItems("모든 부모", 0))
        .Items.Add(New NControlLibrary3.CodeItems("모", "모"))
        .Items.Add(New NControlLibrary3.CodeItems("부", "부"))
        .Items.Add(New NControlLibrary3.CodeItems("조모", "조모"))
        .Items.Add(New NControlLibrary3.CodeItems("조부", "조부"))
        .EndUpdate()
        ' Index 0 is the "all" item when AllTF is True and the first parent label otherwise.
        .SelectedIndex = 0
      End With
    Catch ex As Exception
      fnErrorReport("fnSetComboParentDiv", ex)
    End Try
  End Sub


  ''' <summary>학년 구분 콤보박스 설정</summary>
  ''' <param name="cboCombo"></param>
  ''' <param name="AllTF"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSchoolGrade(ByVal cboCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    Try
      With cboCombo
        .BeginUpdate()
        .Items.Clear()
        ' Grade values equal the number in the label, 1 to 6, and the "all" item uses 0.
        If AllTF Then .Items.Add(New NControlLibrary3.CodeItems("모든 학년", 0))
        .Items.Add(New NControlLibrary3.CodeItems("1학년", 1))
        .Items.Add(New NControlLibrary3.CodeItems("2학년", 2))
        .Items.Add(New NControlLibrary3.CodeItems("3학년", 3))
        .Items.Add(New NControlLibrary3.CodeItems("4학년", 4))
        .Items.Add(New NControlLibrary3.CodeItems("5학년", 5))
        .Items.Add(New NControlLibrary3.CodeItems("6학년", 6))
        .EndUpdate()
        .SelectedIndex = 0
      End With
    Catch ex As Exception
      fnErrorReport("fnSetComboSchoolGrade", ex)
    End Try
  End Sub

  ''' <summary>반구분 콤보박스 설정</summary>
  ''' <param name="cboCombo"></param>
  ''' <param name="AllTF"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSchoolClass(ByVal cboCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    Try
      With cboCombo
        .BeginUpdate()
        .Items.Clear()
        ' Classes 1 to 12 carry their number as value, so with AllTF the list has 13 items and
        ' index n is class n, e.g. index 5 is "5반" with value 5.
        If AllTF Then .Items.Add(New NControlLibrary3.CodeItems("모든 반", 0))
        .Items.Add(New NControlLibrary3.CodeItems("1반", 1))
        .Items.Add(New NControlLibrary3.CodeItems("2반", 2))
        .Items.Add(New NControlLibrary3.CodeItems("3반", 3))
        .Items.Add(New NControlLibrary3.CodeItems("4반", 4))
        .Items.Add(New NControlLibrary3.CodeItems("5반", 5))
        .Items.Add(New NControlLibrary3.CodeItems("6반", 6))
        .Items.Add(New NControlLibrary3.CodeItems("7반", 7))
        .Items.Add(New NControlLibrary3.CodeItems("8반", 8))
        .Items.Add(New NControlLibrary3.CodeItems("9반", 9))
        .Items.Add(New NControlLibrary3.CodeItems("10반", 10))
        .Items.Add(New NControlLibrary3.CodeItems("11반", 11))
        .Items.Add(New NControlLibrary3.CodeItems("12반", 12))
        .EndUpdate()
        .SelectedIndex = 0
      End With
    Catch ex As Exception
      fnErrorReport("fnSetComboSchoolClass", ex)
    End Try
  End Sub

  ''' <summary>결제 구분 콤보박스 설정</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF"></param>
  ''' <remarks></remarks>
  Public Sub fnSetAutoComboPayDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    Try
      With TargetCombo
        .BeginUpdate()
        .Items.Clear()
        ' The placeholder value is an empty string, while the pay kinds use short string codes
        ' such as "S" or "U2". Index 0 is the placeholder with AllTF and "수강료" without.
        If AllTF Then .Items.Add(New NControlLibrary3.CodeItems("미납 내역", ""))
        .Items.Add(New NControlLibrary3.CodeItems("수강료", "S"))
        .Items.Add(New NControlLibrary3.CodeItems("교재비", "B"))
        .Items.Add(New NControlLibrary3.CodeItems("교구비", "T"))
        .Items.Add(New NControlLibrary3.CodeItems("미납금", "U2"))
        .Items.Add(New NControlLibrary3.CodeItems("기타", "G"))
        .EndUpdate()
        .SelectedIndex = 0
      End With
    Catch ex As Exception
      fnErrorReport("fnSetComboSchoolClass", ex)
    End Try
  End Sub

  ''' <summary>검색구분 콤보박스 설정</summary>
  ''' <param name="cboCombo"></param>
  ''' <param name="AllTF"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSearchDiv(ByVal cboCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    Try
      With cboCombo
        .BeginUpdate()
        .Items.Clear()
        ' Every value here is a one-letter string, with "A" on the combined-search item.
        If AllTF Then .Items.Add(New NControlLibrary3.CodeItems("통합검색", "A"))
        .Items.Add(New NControlLibrary3.CodeItems("이름", "B"))
        .Items.Add(New NControlLibrary3.CodeItems("별칭", "C"))
        .Items.Add(New NControlLibrary3.CodeItems("학번", "D"))
        .Items.Add(New NControlLibrary3.CodeItems("전화번호", "E"))
        .EndUpdate()
        ' Index 1 is "이름" when the "통합검색" item is added, and index 0 is "이름" when it is not.
        .SelectedIndex = IIf(AllTF, 1, 0)
      End With
    Catch ex As Exception
      fnErrorReport("fnSetComboSearchDiv", ex)
    End Try
  End Sub


  ''' <summary>출결상태 구분 콤보박스 설정</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboAttendDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' fnSetAutoCombo takes the value and the text from the procedure's first two columns. Here no
    ' @CompanyKey is sent and the placeholder's value is an empty string.
    fnSetAutoCombo("SP_Member_Attend_Div_SELECT", TargetCombo, False, IIf(AllTF, "기록 선택", ""), False)
  End Sub

  ''' <summary>주간 출입 시간대 구분 콤보박스 설정</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboWeekDayAttendTime(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' Sends @CompanyKey, and the True last argument gives the placeholder the value "0". With
    ' AllTF False no placeholder is added at all, because fnSetAutoCombo skips an empty text.
    fnSetAutoCombo("SP_Company_AttendTime_SELECT_FOR_Combo", TargetCombo, True, IIf(AllTF, "출입 시간", ""), True)
  End Sub

  ''' <summary>주간 출입 시간대 구분 콤보박스 설정</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboWeekDayAttendTime2(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' Same procedure, company key and values as fnSetComboWeekDayAttendTime; only the placeholder
    ' text differs.
    fnSetAutoCombo("SP_Company_AttendTime_SELECT_FOR_Combo", TargetCombo, True, IIf(AllTF, "출입 시간 직접 입력", ""), True)
  End Sub
  ''' <summary>학생 배운 수강과목 콤보박스 채우기(종료된 수강권 포함)</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboMemberSubject(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean, ByVal intMemberIdx As Integer)
    ' The connection is opened in the first Try and closed in its Finally. The sizing block after
    ' that Try runs whether or not the fill succeeded.
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim DRead As SqlDataReader
    ' Widest entry seen so far, in pixels, estimated as 7 per encoded byte of column 1.
    Dim intTemp As Integer = 0
    Try
      DBConn.Open()

      '--DB조회
      DBComm.CommandType = CommandType.StoredProcedure
      DBComm.CommandText = "SP_UP_MEMBER_SUBJECT_SELECT_FOR_COMBO"
      With DBComm.Parameters
        .Clear()
        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
        .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
      End With

      '--Fill Data
      DRead = DBComm.ExecuteReader()
      With TargetCombo
        .BeginUpdate()
        .Items.Clear()
        ' The placeholder with value 0 is offered only when VARS_ATTEND_CHECK_CLASS_TF is False
        ' and AllTF is True.
        If Not VARS_ATTEND_CHECK_CLASS_TF Then
          If AllTF Then .Items.Add(New NControlLibrary3.CodeItems("학생 기준 출결 기록", 0))
        End If
        ' With no rows the loop is skipped, and the list holds only the placeholder or nothing.
        If DRead.HasRows Then
          Do While DRead.Read()
            ' Each item carries Subject as its text, MemberSubjectIdx as its value and SubjectIdx
            ' as a third field.
            .Items.Add(New NControlLibrary3.CodeItems(DRead("Subject"), DRead("MemberSubjectIdx"), DRead("SubjectIdx")))
            ' The width estimate counts column 1's bytes under the system default encoding: a
            ' 12-byte text gives 84, and only a larger estimate replaces intTemp.
            If intTemp < (System.Text.Encoding.Default.GetByteCount(DRead(1).ToString) * 7) Then
              intTemp = (System.Text.Encoding.Default.GetByteCount(DRead(1).ToString) * 7)
            End If
          Loop
        End If
        .EndUpdate()
        DRead.Close()
      End With
    Catch ex As Exception
      ' Keeps BeginUpdate and EndUpdate balanced when the query or the read fails part way through
      ' the fill.
      TargetCombo.EndUpdate()
      fnErrorReport("MdCommonFunction::fnsetcomboMemberSubject", ex)
    Finally
      DBConn.Close()
    End Try
    Try
      ' The dropdown width is capped at 500 and is only ever widened. An estimate of 620 gives
      ' 500, while 84 on a 120-wide combo leaves the width alone.
      If (intTemp > 500) Then
        TargetCombo.DropDownWidth = 500
      ElseIf (intTemp > TargetCombo.Size.Width) Then
        TargetCombo.DropDownWidth = intTemp
      End If

      ' About 21 pixels per item, capped at 500: 5 items give 105, and 30 items give 630, which is
      ' cut to 500. With no items the height is left as it was.
      If (TargetCombo.Items.Count * 21) > 500 Then
        TargetCombo.DropDownHeight = 500
      ElseIf (TargetCombo.Items.Count * 21) > 0 Then
        TargetCombo.DropDownHeight = TargetCombo.Items.Count * 21
      End If
      ' An empty list disables the combo, so nothing can be picked.
      If TargetCombo.Items.Count > 0 Then
        TargetCombo.SelectedIndex = 0
        TargetCombo.Enabled = True
      Else
        TargetCombo.Enabled = False
      End If
    Catch ex As Exception
      fnErrorReport("MdCommonFunction::fnsetcomboMemberSubject2", ex)
    Finally
    End Try
  End Sub

  ''' <summary>학교 종류 콤보박스 채우기</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboSchoolDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' No company key is sent, and the placeholder's value is an empty string.
    fnSetAutoCombo("SP_Default_SchoolDiv_SELECT", TargetCombo, False, IIf(AllTF, "학교 선택", ""), False)
  End Sub

  ''' <summary>수업 구분 콤보박스 채우기</summary>
  ''' <param name="TargetCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSubject(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' Company-scoped subject list with a "0" placeholder, unlike the empty-string placeholder of
    ' the school list.
    fnSetAutoCombo("SP_Company_Subject_SELECT", TargetCombo, True, IIf(AllTF, "수업 선택", ""), True)
  End Sub

  ''' <summary>수업 구분 콤보박스 채우기</summary>
  ''' <param name="TargetCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSubject_CheckedCombo(ByVal TargetCombo As CheckComboBox.CheckedComboBox)
    ' Defaults AllTF to True, so the "[모든수업]" entry with value 0 is added.
    fnSetComboSubject_CheckedCombo(TargetCombo, True)
  End Sub

  ''' <summary>수업 구분 콤보박스 채우기</summary>
  ''' <param name="TargetCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSubject_CheckedCombo(ByVal TargetCombo As CheckComboBox.CheckedComboBox, ByVal AllTF As Boolean)
    Dim DTable As New DataTable
    Dim dRow As DataRow
    Dim CCBItem As CheckComboBox.CCBoxItem
    Try
      ' Items are appended without clearing, so calling this again on the same combo adds a second
      ' set.
      If AllTF Then
        TargetCombo.Items.Add(New CheckComboBox.CCBoxItem("[모든수업]", 0))
      End If

      Dim strProc As String = "SP_Company_Subject_SELECT"
      ' Builds a fresh parameter array on each call, because a SqlParameter can belong to only one
      ' command's parameter collection.
      Dim sqlParam() As SqlParameter = { _
      New SqlParameter("@CompanyKey", VAR_COMPANY_KEY)}
      ' On failure fnGetExecProcSELECT reports the error and returns an empty table, so the loop
      ' below adds nothing.
      DTable = fnGetExecProcSELECT(strProc, sqlParam)

      For Each dRow In DTable.Rows
        ' A null Subject or SubjectIdx makes the cast throw. That ends in the Catch and keeps the
        ' items already added.
        CCBItem = New CheckComboBox.CCBoxItem(CType(dRow("Subject"), String), CType(dRow("SubjectIdx"), Integer))
        TargetCombo.Items.Add(CCBItem)
      Next
    Catch ex As Exception
      fnErrorReport("fnSetComboSubject_CheckedCombo", ex)
    End Try
  End Sub

  ''' <summary>상담구분 콤보박스 채우기</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboCounselDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    fnSetAutoCombo("SP_Member_Counsel_Div_SELECT", TargetCombo, False, IIf(AllTF, "상담구분", ""), False)
  End Sub

  ''' <summary>수업상태구분 콤보박스 채우기(종료된 수강권 포함)</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboMemberSubjectStatus(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    fnSetAutoCombo("SP_Member_Subject_Status_SELECT", TargetCombo, False, IIf(AllTF, "수업상태", ""), False)
  End Sub

  ''' <summary>학생 등록상태 콤보박스 채우기(종료된 수강권 포함)</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboMemberStatusDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    fnSetAutoCombo("SP_Member_Status_SELECT", TargetCombo, False, IIf(AllTF, "등록 상태", ""), False)
    ' Runs after fnSetAutoCombo has filled the list and selected index 0, so it acts on the
    ' freshly loaded items.
    Call NControlLibrary3.DF.fnSetComboIdx(TargetCombo, "A")
  End Sub

  ''' <summary>작업로그 작업구분 콤보박스 채우기</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">첫번째 항목에 공백포함</param>
  ''' <remarks>공백은 TagValue="" 로 추가됨</remarks>
  Public Sub fnSetComboJobDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    fnSetAutoCombo("SP_User_JobLogDiv_SELECT", TargetCombo, False, IIf(AllTF, "작업 구분", ""), False)
  End Sub

  ''' <summary>입력된 프로시져 정보로 콤보박스 자동 채우기</summary>
  ''' <param name="Proc">입력 프로시져</param>
  ''' <param name="TargetCombo">입력 콤보박스</param>
  ''' <remarks></remarks>
  Public Sub fnSetAutoCombo(ByVal Proc As String, ByVal TargetCombo As System.Windows.Forms.ComboBox)
    ' Shortest form: no @CompanyKey is sent and no placeholder is added.
    fnSetAutoCombo(Proc, TargetCombo, False, "", False)
  End Sub

  ''' <summary>입력된 프로시져 정보로 콤보박스 자동 채우기</summary>
  ''' <param name="Proc">입력 프로시져</param>
  ''' <param name="TargetCombo">입력 콤보박스</param>
  ''' <param name="CompanyKeyTF">컴퍼니키로 조회시 - True</param>
  ''' <param name="AllText">Null 입력시 표시될 text</param>
  ''' <param name="AllTextIsZeroTF">Null 입력시 값을 0으로 할당시 </param>
  ''' <remarks></remarks>
  Public Sub fnSetAutoCombo(ByVal Proc As String, ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal CompanyKeyTF As Boolean, ByVal AllText As String, ByVal AllTextIsZeroTF As Boolean)
    ' The connection opened here is closed in Finally, whatever happens. The enable and selection
    ' logic after the Try runs in both the success and the failure case.
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim DRead As SqlDataReader

    Try
      DBConn.Open()

      '--DB조회
      DBComm.CommandType = CommandType.StoredProcedure
      DBComm.CommandText = Proc
      With DBComm.Parameters
        .Clear()
        ' @CompanyKey is the only parameter this helper can send, so every procedure passed in
        ' must need nothing else.
        If CompanyKeyTF Then .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
      End With

      '--Fill Data
      DRead = DBComm.ExecuteReader()
      With TargetCombo
        .BeginUpdate()
        .Items.Clear()
        ' An empty AllText adds no placeholder. Otherwise the placeholder's value is "0" when
        ' AllTextIsZeroTF is True and "" when it is False; e.g. ("수업 선택", True) gives an item
        ' valued "0".
        If AllText.Length > 0 Then .Items.Add(New NControlLibrary3.CodeItems(AllText, IIf(AllTextIsZeroTF, "0", "")))
        If DRead.HasRows Then
          Do While DRead.Read()
            ' Column 1 becomes the text and column 0 the value, so every procedure used here must
            ' return the value column first.
            .Items.Add(New NControlLibrary3.CodeItems(DRead(1), DRead(0)))
          Loop
        End If
        .EndUpdate()
        DRead.Close()
      End With
    Catch ex As Exception
      ' Keeps BeginUpdate and EndUpdate balanced after a failed query or read.
      TargetCombo.EndUpdate()
      fnErrorReport("MdCommonFunction::fnSetAutoCombo", ex)
    Finally
      DBConn.Close()
    End Try

    ' Any item means the first one is selected and the combo enabled, while an empty list disables
    ' it.
    If TargetCombo.Items.Count > 0 Then TargetCombo.SelectedIndex = 0
    If TargetCombo.Items.Count = 0 Then
      TargetCombo.Enabled = False
    Else
      TargetCombo.Enabled = True
    End If

  End Sub

  ''' <summary>SMS구분 콤보박스 설정</summary>
  ''' <param name="cboCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSmsDiv(ByVal cboCombo As ComboBox)
    With cboCombo
      ' No BeginUpdate here. There are three fixed items, and the first is a header with an empty
      ' value.
      .Items.Clear()
      .Items.Add(New NControlLibrary3.CodeItems("전송 구분", ""))
      .Items.Add(New NControlLibrary3.CodeItems("수동", "수동"))
      .Items.Add(New NControlLibrary3.CodeItems("출결", "출결"))
      .SelectedIndex = 0
    End With
  End Sub

  ''' <summary>SMS구분 콤보박스 설정(수신거부를위한설정)</summary>
  ''' <param name="cboCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSmsDeny(ByVal cboCombo As ComboBox)
    With cboCombo
      .Items.Clear()
      ' The header item carries 2, apart from the 0 and 1 of the two real choices.
      .Items.Add(New NControlLibrary3.CodeItems("수신여부", 2))
      .Items.Add(New NControlLibrary3.CodeItems("수신", 0))
      .Items.Add(New NControlLibrary3.CodeItems("거부", 1))
      .SelectedIndex = 0
    End With
  End Sub

  ''' <summary>출석 찍기 앱 - 등록여부</summary>
  ''' <param name="cboCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboAttendCardReg(ByVal cboCombo As ComboBox)
    With cboCombo
      .Items.Clear()
      ' Same pattern as the SMS refusal list: the header carries 2, and the real states carry 1
      ' and 0.
      .Items.Add(New NControlLibrary3.CodeItems("모든등록여부", 2))
      .Items.Add(New NControlLibrary3.CodeItems("등록됨", 1))
      .Items.Add(New NControlLibrary3.CodeItems("미등록", 0))
      .SelectedIndex = 0
    End With
  End Sub

  ''' <summary>SMS전송받는사람구분 콤보박스 설정</summary>
  ''' <param name="cboCobo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboSmsReceiverDiv(ByVal cboCobo As ComboBox)
    With cboCobo
      .Items.Clear()
      .Items.Add(New NControlLibrary3.CodeItems("모두 전송", "2"))
      ' A dashed separator with an empty value sits at index 1.
      .Items.Add(New NControlLibrary3.CodeItems("-------------------", ""))
      .Items.Add(New NControlLibrary3.CodeItems("학생 전송", "1"))
      .Items.Add(New NControlLibrary3.CodeItems("학부모 전송", "0"))
      ' Index 2 selects the student entry valued "1", not the first item. With four fixed items
      ' this index always exists.
      .SelectedIndex = 2
    End With
  End Sub

  ''' <summary>은행 계좌 콤보박스 설정</summary>
  ''' <param name="TargetCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboTalnemexBackAccout(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal isAllTF As Boolean)
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim DRead As SqlDataReader

    Try
      DBConn.Open()

      '--DB조회
      DBComm.CommandType = CommandType.StoredProcedure
      ' No parameters are sent; Clear only empties the new command's collection.
      DBComm.CommandText = "SP_Talnemex_BacnkAccount_SELECT"
      With DBComm.Parameters
        .Clear()
      End With

      '--Fill Data
      DRead = DBComm.ExecuteReader()
      With TargetCombo
        .BeginUpdate()
        .Items.Clear()
        If isAllTF Then .Items.Add(New NControlLibrary3.CodeItems("모든 계좌", "0"))
        If DRead.HasRows Then
          Do While DRead.Read()
            ' The third field joins AccountNumber and BankOnwer with a slash, giving
            ' "number/owner". The "all" item uses the value "0".
            .Items.Add(New NControlLibrary3.CodeItems(DRead("BankName"), DRead("BankAccountIdx"), DRead("AccountNumber") & "/" & DRead("BankOnwer")))
          Loop
        End If
        .EndUpdate()
        DRead.Close()
      End With
    Catch ex As Exception
      TargetCombo.EndUpdate()
      fnErrorReport("MdCommonFunction::fnSetComboTalnemexBackAccout", ex)
    Finally
      DBConn.Close()
    End Try

    ' Unlike fnSetAutoCombo, this enables the combo even when no rows came back or the query
    ' failed; only the selection waits for items.
    TargetCombo.Enabled = True
    If TargetCombo.Items.Count > 0 Then TargetCombo.SelectedIndex = 0
  End Sub

  ''' <summary>암호 질문 콤보박스 채우기</summary>
  ''' <param name="TargetCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboPasswordQuestion(ByVal TargetCombo As System.Windows.Forms.ComboBox)
    ' An empty AllText means no placeholder, so the True last argument has no effect here.
    fnSetAutoCombo("SP_Default_PasswredQuestion_SELECT", TargetCombo, False, "", True)
  End Sub

  ''' <summary>
  ''' Fills the combo with attendance skins, one item per row with the title as text, the skin index
  ''' as value, a "width × height" string and the file name. There is no placeholder item.
  ''' </summary>
  Public Sub fnSetComboAttendSkin(ByVal TargetCombo As System.Windows.Forms.ComboBox)
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim DRead As SqlDataReader

    Try
      DBConn.Open()

      '--DB조회
      DBComm.CommandType = CommandType.StoredProcedure
      DBComm.CommandText = "SP_UP_Program_Attend_Skin_SELECT_FOR_Combo"
      With DBComm.Parameters
        .Clear()
        ' This caller always sends @IsNew as 2.
        .Add("@IsNew", SqlDbType.Int).Value = 2
      End With

      '--Fill Data
      DRead = DBComm.ExecuteReader()
      With TargetCombo
        .BeginUpdate()
        .Items.Clear()
        If DRead.HasRows Then
          Do While DRead.Read()
            .Items.Add(New NControlLibrary3.CodeItems(DRead("SkinTitle"), DRead("AttendSkinIdx"), DRead("SizeWidth") & " × " & DRead("SizeHeight"), DRead("FileName")))
          Loop
        End If
        .EndUpdate()
        DRead.Close()
      End With
    Catch ex As Exception
      TargetCombo.EndUpdate()
      fnErrorReport("MdCommonFunction::fnSetComboAttendSkin", ex)
    Finally
      DBConn.Close()
    End Try

    ' The combo is enabled even when the list is empty; the selection only happens when there are
    ' items.
    TargetCombo.Enabled = True
    If TargetCombo.Items.Count > 0 Then TargetCombo.SelectedIndex = 0
  End Sub

  ''' <summary>출석 찍기 앱 - 키패드 사용 유무 콤보박스 설정</summary>
  ''' <param name="cboCombo"></param>
  ''' <remarks></remarks>
  Public Sub fnSetComboAttendKeypad(ByVal cboCombo As ComboBox)
    Try
      With cboCombo
        .BeginUpdate()
        .Items.Clear()
        ' Each entry's third field holds the help sentence for that keypad mode, and the values
        ' run from "A" to "E".
        .Items.Add(New NControlLibrary3.CodeItems("사용안함", "A", "*키패드는 사용하지 않습니다."))
        .Items.Add(New NControlLibrary3.CodeItems("학번", "B", "*숫자로된 학번만 사용가능합니다. 입력후 엔터키를 눌러주세요."))
        .Items.Add(New NControlLibrary3.CodeItems("학생휴대폰번호", "C", "*학생의 휴대폰번호를 입력해서 사용합니다. 입력후 엔터키를 눌러주세요."))
        .Items.Add(New NControlLibrary3.CodeItems("학부모휴대폰번호", "D", "*학생의 휴대폰번호를 입력해서 사용합니다. 입력후 엔터키를 눌러주세요."))
        .Items.Add(New NControlLibrary3.CodeItems("주민번호뒷7자리", "E", "*학생의 주민등록번호 뒷 7자리를 입력해서 사용합니다. 입력후 엔터키를 눌러주세요."))
        .EndUpdate()
        .SelectedIndex = 0
      End With
    Catch ex As Exception
      fnErrorReport("fnSetComboParentDiv", ex)
    End Try
  End Sub

  Public Sub fnSetComboDoStatus(ByVal cboCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    Try
      With cboCombo
        .BeginUpdate()
        .Items.Clear()
        ' Status values are the strings "2", "1" and "0", with "2" on the "all" item that is added
        ' only when AllTF is True.
        If AllTF Then .Items.Add(New NControlLibrary3.CodeItems("전체", "2"))
        .Items.Add(New NControlLibrary3.CodeItems("진행", "1"))
        .Items.Add(New NControlLibrary3.CodeItems("종료", "0"))
        .EndUpdate()
        .SelectedIndex = 0
      End With
    Catch ex As Exception
      fnErrorReport("fnSetComboSubjectStatus", ex)
    End Try
  End Sub

  Public Sub fnSetComboCompanyStatus(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' The status and division lists are not company-scoped and use an empty-string placeholder.
    fnSetAutoCombo("SP_Company_Status_SELECT_FOR_Combo", TargetCombo, False, IIf(AllTF, "모든 상태", ""), False)
  End Sub

  Public Sub fnSetComboCompanyDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    fnSetAutoCombo("SP_Company_Info_div_SELECT_FOR_Combo", TargetCombo, False, IIf(AllTF, "모든 구분", ""), False)
  End Sub


  ''' <summary>회원구분 콤보박스 설정</summary>
  ''' <param name="TargetCombo"></param>
  ''' <param name="AllTF">전체 항목 추가</param>
  ''' <param name="ActiveTF">정상생 항목 추가</param>
  ''' <param name="UncollectTF">미납생 항목 추가</param>
  ''' <param name="NotRegTF">미등록 항목 추가</param>
  ''' <param name="ReserveTF">예약자 항목 추가</param>
  ''' <param name="RestTF">휴원생 항목 추가</param>
  ''' <param name="QuitRegTF">퇴원생 항목 추가</param>
  ''' <param name="SelectValue">콤보박스 선택 인덱스</param>
  ''' <remarks></remarks>
  Public Sub fnSetAutoComboMemberDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, _
                                     ByVal AllTF As Boolean, _
                                     ByVal ActiveTF As Boolean, _
                                     ByVal UncollectTF As Boolean, _
                                     ByVal NotRegTF As Boolean, _
                                     ByVal ReserveTF As Boolean, _
                                     ByVal RestTF As Boolean, _
                                     ByVal QuitRegTF As Boolean, _
                                     ByVal SelectValue As Integer)
    ' Items are appended to whatever the combo already holds, in this fixed order. A flag set to
    ' False skips its item and moves every later index down by one.
    If AllTF Then TargetCombo.Items.Add(New NControlLibrary3.CodeItems("전체 원생", ""))
    If ActiveTF Then TargetCombo.Items.Add(New NControlLibrary3.CodeItems("재원생", "정상"))
    If UncollectTF Then TargetCombo.Items.Add(New NControlLibrary3.CodeItems("미납생", "미납"))
    If NotRegTF Then TargetCombo.Items.Add(New NControlLibrary3.CodeItems("미등록", "미등록"))
    If ReserveTF Then TargetCombo.Items.Add(New NControlLibrary3.CodeItems("예약자", "예약"))
    If RestTF Then TargetCombo.Items.Add(New NControlLibrary3.CodeItems("연기생", "연기"))
    If QuitRegTF Then TargetCombo.Items.Add(New NControlLibrary3.CodeItems("퇴원생", "퇴교"))

    ' SelectValue is an index into the resulting list and must be below the item count. With only
    ' AllTF and ActiveTF set, 0 picks "전체 원생", 1 picks "재원생", and 2 makes the SelectedIndex setter
    ' throw.
    If TargetCombo.Items.Count > 0 Then TargetCombo.SelectedIndex = SelectValue
  End Sub


  Public Sub fnSetComboWmTestDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' Not company-scoped, with a "0" placeholder.
    fnSetAutoCombo("SP_WiseMentor_TestDiv_SELECT", TargetCombo, False, IIf(AllTF, "검사구분", ""), True)
  End Sub

  Public Sub fnSetComboMemberGrade(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' The grade, classroom and teacher lists are all company-scoped with a "0" placeholder.
    fnSetAutoCombo("SP_Company_MemberGrade_SELECT", TargetCombo, True, IIf(AllTF, "등급 선택", ""), True)
  End Sub

  Public Sub fnSetComboClassRoom(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    fnSetAutoCombo("SP_Company_ClassRoom_SELECT", TargetCombo, True, IIf(AllTF, "교실 선택", ""), True)
  End Sub


  Public Sub fnSetComboTeacher(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    fnSetAutoCombo("SP_Company_Teacher_SELECT", TargetCombo, True, IIf(AllTF, "선생님 선택", ""), True)
  End Sub


  Public Sub fnSetComboPaymentDiv(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' Not company-scoped, but with a "0" placeholder.
    fnSetAutoCombo("SP_MEMBER_PAY_DIV_SELECT_FOR_COMBO", TargetCombo, False, IIf(AllTF, "납부방법", ""), True)
  End Sub


  ''' <summary>프로시져 실행후 DataTable 반환</summary>
  ''' <param name="strProc">프로시져 명</param>
  ''' <param name="pa">프로시져 파라메터</param>
  ''' <returns>실행 결과</returns>
  ''' <remarks></remarks>
  Public Function fnGetExecProcSELECT(ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
    ' With an empty strMeText the error report name ends with a bare "-".
    Return fnGetExecProcSELECT("", strProc, pa)
  End Function

  ''' <summary>프로시져 실행후 DataTable 반환</summary>
  ''' <param name="strMeText">메세지에 나오는 문구</param>
  ''' <param name="strProc">프로시져 명</param>
  ''' <param name="pa">프로시져 파라메터</param>
  ''' <returns>실행 결과</returns>
  ''' <remarks></remarks>
  Public Function fnGetExecProcSELECT(ByVal strMeText As String, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
    ' The table is returned even after an error, so callers get an empty or partly filled table
    ' rather than Nothing.
    Dim dtReturnTable As New DataTable
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString)
    Try
      ' The adapter opens and closes the connection itself during Fill, so there is no explicit
      ' Open or Close here.
      Dim DBAdapter As New SqlDataAdapter(strProc, DBConn)
      DBAdapter.SelectCommand.CommandType = CommandType.StoredProcedure
      ' The caller's SqlParameter objects are attached to this command and stay attached, so the
      ' same objects cannot be passed to another call.
      DBAdapter.SelectCommand.Parameters.AddRange(pa)
      dtReturnTable.Clear()
      DBAdapter.Fill(dtReturnTable)
    Catch ex As Exception
      fnErrorReport("mdCommonFunction::fnGetExecProcSELECT-" & strMeText, ex, "Proc:" & strProc)
    End Try
    Return dtReturnTable
  End Function

  ''' <summary>프로시져 실행후 "스칼라값"을 반환 실패시 NULL 반환</summary>
  ''' <param name="strProc">프로시져 명</param>
  ''' <param name="pa">프로시져 파라메터</param>
  ''' <returns>실행 결과</returns>
  ''' <remarks></remarks>
  Public Function fnGetExecProcScalar(ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As Object
    ' Same as the named overload, with an empty message text.
    Return fnGetExecProcScalar("", strProc, pa)
  End Function

  ''' <summary>프로시져 실행후 "스칼라값"을 반환 실패시 NULL 반환</summary>
  ''' <param name="strMeText">메세지에 나오는 문구</param>
  ''' <param name="strProc">프로시져 명</param>
  ''' <param name="pa">프로시져 파라메터</param>
  ''' <returns>실행 결과</returns>
  ''' <remarks></remarks>
  Public Function fnGetExecProcScalar(ByVal strMeText As String, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As Object
    ' oResult stays Nothing when the call fails. ExecuteScalar itself returns Nothing when there
    ' are no rows and DBNull.Value when the first cell is null.
    Dim oResult As Object = Nothing
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString)
    Dim DBComm As SqlCommand = DBConn.CreateCommand

    Try
      '--DB조회
      DBComm.CommandType = CommandType.StoredProcedure
      DBComm.CommandText = strProc
      With DBComm.Parameters
        .AddRange(pa)
      End With

      ' Open comes after the parameters are set. An Open failure also ends in the Catch, and
      ' Nothing is returned.
      DBConn.Open()
      oResult = DBComm.ExecuteScalar()

    Catch ex As Exception
      fnErrorReport("mdCommonFunction::fnGetExecProcSELECT" & strMeText, ex, "Proc:" & strProc & "//Result:" & oResult)
    Finally
      DBConn.Close()
    End Try

    Return oResult
  End Function

  ''' <summary>
  ''' Reads the company's remaining SMS figures and returns them as
  ''' "&lt;amount&gt;원(&lt;count&gt;건)", with the amount passed through
  ''' NControlLibrary3.DF.fnFormatComma.
  ''' </summary>
  Public Function fnGetReimaindSms() As String
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim DRead As SqlDataReader
    Dim returnStr As String = ""

    Try
      DBConn.Open()

      '--DB조회
      DBComm.CommandType = CommandType.StoredProcedure
      DBComm.CommandText = "SP_Company_SELECT_FOR_RemindSMS2"
      With DBComm.Parameters
        .Clear()
        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
      End With

      '--Fill Data
      DRead = DBComm.ExecuteReader()
      ' Each row overwrites returnStr, so only the last row counts. No rows, or an error, leaves
      ' the empty string.
      If DRead.HasRows Then
        Do While DRead.Read()
          returnStr = NControlLibrary3.DF.fnFormatComma(DRead("RemindPrice")) & "원(" & DRead("RemindCount") & "건)"
        Loop
      End If

    Catch ex As Exception
      fnErrorReport("MdCommonFunction::fnGetReimaindSms", ex)
    Finally
      DBConn.Close()
    End Try

    Return returnStr

  End Function

  ''' <summary>학생 SMS를 리스트로 전송</summary>
  '''<param name="meForm">현재 폼</param>
  ''' <param name="lvList">전송대상이 있는 리스트뷰</param>
  ''' <remarks>메세지 문구에 대치 가능 문자 : [학생이름], [학부모이름], [학교학년], [학교반]
  '''학생정보 Class에 아래 항목이 string, object 로 저장 되어 있어야 합니다.
  '''저장된 object를 string으로 캐스트 합니다.
  '''prMemberName, prParentName, prSchoolGrade, prSchoolClass</remarks>
  Public Function fnSendSMSList_ForMember(ByVal meForm As Form, ByVal lvList As NControlLibrary3.VistaControls.VistaList) As Boolean
    ' The worker picks recipients by check marks. A list without check boxes gets them turned on
    ' for the call; afterwards every checked row is unchecked and the boxes are turned off again.
    If lvList.CheckBoxes = True Then
      Return fnSendSMSList_ForMember_(meForm, lvList)
    Else
      lvList.CheckBoxes = True
      Dim blnTemp As Boolean = fnSendSMSList_ForMember_(meForm, lvList)
      For Each lvItem As ListViewItem In lvList.CheckedItems
        lvItem.Checked = False
      Next
      lvList.CheckBoxes = False
      Return blnTemp
    End If
  End Function

  Private Function fnSendSMSList_ForMember_(ByVal meForm As Form, ByVal lvList As NControlLibrary3.VistaControls.VistaList) As Boolean
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim dtimeSendDate As Date
    ' Starts as Nothing so the Finally can tell whether the send form was ever created.
    Dim FrmSmsSend As frmSmsSend = Nothing

    Dim MacroContent As String
    Dim intResult As Integer = 0
    ' The counters count individual sends, not rows, so a row sent to both student and parent can
    ' add two to them.
    Dim intSuccess As Integer = 0
    Dim intFailure As Integer = 0
    Dim intDeny As Integer = 0
    ' Set when a send returns -101. That stops the loop and chooses the shortage message at the
    ' end.
    Dim blnNOSMSTF As Boolean = False
    Dim blnSuccessful As Boolean = False

    ' With nothing checked and exactly one row selected, that row is checked, so a single selected
    ' row can be sent directly.
    If lvList.CheckedItems.Count = 0 And lvList.SelectedItems.Count = 1 Then
      lvList.SelectedItems(0).Checked = True
      lvList.SelectedItems(0).EnsureVisible()
    End If

    ' When validation fails, the cursor is reset and False is returned before any form or
    ' connection work.
    If lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.AtLeastOneCheck, "") = False Then
      meForm.Cursor = Cursors.Default
      Return False
    End If

    Try
      ' Only the first row's Tag type is tested, and its full type name, upper-cased, must equal
      ' "RALDELIN.CLAS_MEMBER". An empty list or a Nothing Tag throws here and returns False
      ' through the Catch.
      If lvList.Items(0).Tag.GetType.ToString.ToUpper <> "RALDELIN.CLAS_MEMBER" Then
        fnErrorReport("gfnSendSMSList", "SMS전송 리스트 오류", meForm.Text, "학생 SMS전송에 CLSMEMBER 없음")
        Return False
      End If
    Catch ex As Exception
      fnErrorReport("::fnSendSMSList_ForMember", ex)
      Return False
    End Try

    Try
      Dim intCount As Integer
      Dim lvitem As ListViewItem
      Dim lvSubItem As ListViewItem
      Dim lvColumn As ColumnHeader

      Dim MacroName As String
      Dim MacroValue As String

      Dim intMsgCount As Integer
      Dim strProcMsg As String
      Dim strTextTemp As String
      Dim strTemp As String
      Dim intSmsLength As Integer

      ' The send form is created inside this Try, so the Finally below disposes it on every exit
      ' from this block.
      FrmSmsSend = New frmSmsSend(True)
      meForm.Cursor = Cursors.WaitCursor

      '선택시 수신거부, 부모,학생번호가없는 대상을 제하여 준다.
      For intCount = 0 To lvList.Items.Count - 1 Step 1
        ' A checked row is unchecked when its student and parent mobile numbers are both shorter
        ' than 8 characters; one long enough number keeps it checked.
        If lvList.Items(intCount).Checked = True Then
          If (CLAS_MEMBER.fnTypeCast(lvList.Items(intCount).Tag).prMemberMobile.Length < 8 And _
              CLAS_MEMBER.fnTypeCast(lvList.Items(intCount).Tag).prParentMobile.Length < 8) Then
            lvList.Items(intCount).Checked = False
          End If
        End If
      Next

      ' If that pruning leaves nothing checked, the user is told and False is returned. The
      ' Finally still refreshes the forms and disposes the send form.
      If lvList.CheckedItems.Count = 0 Then
        fnMessageBox(NControlLibrary3.DF.MessageType.MsgSms, "전송대상을 체크하세요." & vbNewLine & "전화번호가 없는 대상은 자동으로 제거되었습니다.")
        meForm.Cursor = Cursors.Default
        Return False
      End If

      For Each lvColumn In lvList.Columns
        ' Each column header becomes a macro with its spaces removed and brackets around it, so a
        ' header "학생 이름" becomes "[학생이름]".
        MacroName = "[" & lvColumn.Text.Replace(" ", "") & "]"
        ' The sample value for the send form comes from the first row, or from the second row when
        ' the first row's cell is empty.
        MacroValue = lvList.Items(0).SubItems(lvColumn.Index).Text
        If MacroValue.Length = 0 And lvList.Items.Count > 1 Then MacroValue = lvList.Items(1).SubItems(lvColumn.Index).Text
        Call FrmSmsSend.fnSetMacroAdd(MacroName, MacroValue)
      Next

      For Each lvitem In lvList.CheckedItems
        ' Only the checked rows' student names are listed in the send form.
        FrmSmsSend.fnSetMemberAdd(CLAS_MEMBER.fnTypeCast(lvitem.Tag).prMemberName, "")
      Next

      meForm.Cursor = Cursors.Default

      ' Any result other than OK cancels. The Return still passes through the Finally, which
      ' refreshes and disposes.
      If FrmSmsSend.ShowDialog() <> DialogResult.OK Then
        '취소
        Return False
      End If

      meForm.Cursor = Cursors.WaitCursor

      ' The send date is read once and used for every message and for the work log.
      dtimeSendDate = FrmSmsSend.fnGetSendDate
      '--DB 파라메터 설정
      DBComm.CommandType = CommandType.StoredProcedure
      DBComm.CommandText = "SP_SEND_SMS_For_Member_INVITO"
      ' The parameters are built once for the whole batch. Inside the loop only @MemberIdx,
      ' @TR_PHONE and @TR_MSG change, so the callback, reservation, date and MMS settings are the
      ' same for every recipient.
      With DBComm.Parameters
        .Clear()
        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
        .Add("@UserIdx", SqlDbType.Int).Value = VAR_USER_Idx
        .Add("@SendDiv", SqlDbType.VarChar).Value = "수동"
        .Add("@MemberIdx", SqlDbType.Int).Value = 0
        .Add("@TR_PHONE", SqlDbType.VarChar).Value = ""
        .Add("@TR_CALLBACK", SqlDbType.VarChar).Value = FrmSmsSend.fnGetSenderNumber()
        .Add("@TR_MSG", SqlDbType.VarChar).Value = ""
        .Add("@ReserveTF", SqlDbType.Bit).Value = FrmSmsSend.chkReserveTF.Checked
        .Add("@TR_SENDDATE", SqlDbType.DateTime).Value = dtimeSendDate
        'MMS
        .Add("@MMS_TF", SqlDbType.Bit).Value = FrmSmsSend.chkMmsTF.Checked
        .Add("@FILE_PATH1", SqlDbType.VarChar).Value = FrmSmsSend.GetFilePath
      End With

      Try
        DBConn.Open()

        For Each lvSubItem In lvList.CheckedItems
          ' Each row starts again from the form's template and replaces every column macro with
          ' that row's cell text.
          MacroContent = FrmSmsSend.fnGetMsgText()
          strProcMsg = ""
          For Each lvColumn In lvList.Columns
            MacroName = "[" & lvColumn.Text.Replace(" ", "") & "]"
            MacroContent = MacroContent.Replace(MacroName, lvSubItem.SubItems(lvColumn.Index).Text)
          Next

          'SMS OR MMS 구분
          If FrmSmsSend.chkMmsTF.Checked Then
            ' MMS mode drops trailing characters until the text is at most 2000 bytes in the
            ' system default encoding; nothing is split off.
            While System.Text.Encoding.Default.GetByteCount(MacroContent) > 2000
              MacroContent = MacroContent.Substring(0, MacroContent.Length - 1)
            End While
          ElseIf FrmSmsSend.chkSplitTF.Checked Then
            ' Split mode sends text of up to 80 bytes as it is; longer text is cut into a first
            ' part and a remainder kept in strProcMsg.
            intSmsLength = System.Text.Encoding.Default.GetByteCount(MacroContent)
            If intSmsLength <= 80 Then
              're. 문구 짜름 처리
            Else
              strTextTemp = ""
              intMsgCount = 0
              ' Counts printable ASCII (32 to 126) as 1 and any other character as 2, and a
              ' character joins the first part while the count before it is under 80. E.g. 100
              ' ASCII characters give 80 in the first part and 20 in the remainder, and a 2-count
              ' character arriving at count 79 still joins the first part, which then counts 81.
              For Each strTemp In MacroContent.ToCharArray()
                If intMsgCount < 80 Then
                  strTextTemp += strTemp
                Else
                  strProcMsg += strTemp
                End If
                If Asc(strTemp) <= 126 And Asc(strTemp) >= 32 Then
                  intMsgCount += 1
                Else
                  intMsgCount += 2
                End If
              Next
              MacroContent = strTextTemp
            End If
          Else
            ' Plain SMS mode trims trailing characters until the text fits in 80 bytes, and the
            ' cut-off text is dropped.
            While System.Text.Encoding.Default.GetByteCount(MacroContent) > 80
              MacroContent = MacroContent.Substring(0, MacroContent.Length - 1)
            End While
          End If

          With DBComm
            ' @TR_PHONE is reset for each row, and each send below sets its own number before
            ' executing.
            .Parameters("@MemberIdx").Value = CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prMemberIdx
            .Parameters("@TR_PHONE").Value = ""
            .Parameters("@TR_MSG").Value = MacroContent
          End With

          '본인
          If (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "2" Or NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "1") _
          Or (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "4" And CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prParentMobile.Length < 6) Then
            ' The student is sent to when the receive value is "2" or "1", or "4" with a parent
            ' number shorter than 6 characters. The student number must be longer than 8
            ' characters, or the row is unchecked.
            If CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prMemberMobile.Length > 8 Then
              DBComm.Parameters("@TR_PHONE").Value = CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prMemberMobile
              intResult = CInt(DBComm.ExecuteScalar())
              ' Any positive result counts as a success. -101 sets blnNOSMSTF, and Exit For leaves
              ' the whole row loop, skipping later rows and this row's remaining sends. -102 and
              ' -1001 count as both refused and failed, and anything else is a failure.
              Select Case intResult
                Case Is > 0
                  intSuccess += 1
                Case -101
                  blnNOSMSTF = True
                  Exit For
                Case -102, -1001
                  intDeny += 1
                  intFailure += 1
                Case Else
                  intFailure += 1
              End Select
            Else
              lvSubItem.Checked = False
            End If
          End If
          '부모
          If (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "2" Or NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "0") _
          Or (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "3" And CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prMemberMobile.Length < 6) Then
            ' The parent send mirrors the student rule, for receive value "2" or "0", or "3" with
            ' a student number shorter than 6. With value "2" and both numbers long enough, the
            ' row produces two messages.
            If CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prParentMobile.Length > 8 Then
              DBComm.Parameters("@TR_PHONE").Value = CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prParentMobile
              intResult = CInt(DBComm.ExecuteScalar())
              Select Case intResult
                Case Is > 0
                  intSuccess += 1
                Case -101
                  blnNOSMSTF = True
                  Exit For
                Case -102, -1001
                  intDeny += 1
                  intFailure += 1
                Case Else
                  intFailure += 1
              End Select
            Else
              lvSubItem.Checked = False
            End If
          End If

          ' The split remainder goes as one more message to the same recipients under the same
          ' rules, after both first parts, and it is not trimmed again.
          If strProcMsg.Length > 0 Then
            DBComm.Parameters("@TR_MSG").Value = strProcMsg
            '본인
            If (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "2" Or NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "1") _
            Or (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "4" And CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prParentMobile.Length < 6) Then
              If CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prMemberMobile.Length > 8 Then
                DBComm.Parameters("@TR_PHONE").Value = CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prMemberMobile
                intResult = CInt(DBComm.ExecuteScalar())
                Select Case intResult
                  Case Is > 0
                    intSuccess += 1
                  Case -101
                    blnNOSMSTF = True
                    Exit For
                  Case -102, -1001
                    intDeny += 1
                    intFailure += 1
                  Case Else
                    intFailure += 1
                End Select
              Else
                lvSubItem.Checked = False
              End If
            End If
            '부모
            If (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "2" Or NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "0") _
            Or (NControlLibrary3.DF.fnComboData(FrmSmsSend.cboReceive) = "3" And CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prMemberMobile.Length < 6) Then
              If CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prParentMobile.Length > 8 Then
                DBComm.Parameters("@TR_PHONE").Value = CLAS_MEMBER.fnTypeCast(lvSubItem.Tag).prParentMobile
                intResult = CInt(DBComm.ExecuteScalar())
                Select Case intResult
                  Case Is > 0
                    intSuccess += 1
                  Case -101
                    blnNOSMSTF = True
                    Exit For
                  Case -102, -1001
                    intDeny += 1
                    intFailure += 1
                  Case Else
                    intFailure += 1
                End Select
              Else
                lvSubItem.Checked = False
              End If
            End If
          End If
        Next lvSubItem
      Catch ex As Exception
        ' An error inside the loop is reported, and the summary below still shows the counts
        ' reached so far.
        fnErrorReport("mdAppFunction::fnSendSMSList_ForMember", ex)
      Finally
        DBConn.Close()
      End Try

      meForm.Cursor = Cursors.Default
      ' Example: 3 successes and 1 refusal show "3건 성공, 1건 실패(수신거부:1건).", plus a hint line because
      ' a failure occurred.
      If Not blnNOSMSTF Then
        fnShowMsg(intSuccess & "건 성공, " & intFailure & "건 실패(수신거부:" & intDeny & "건)." & IIf(intFailure > 0, vbNewLine & "광고SMS수신거부이거나 휴대폰번호에 오류가 있으면 전송에 실패 할 수 있습니다.", ""))
      Else
        fnShowMsg("남은 SMS가 부족하여 발송이 중지되었습니다." & vbNewLine & intSuccess & "건 성공, " & intFailure & "건 실패(수신거부:" & intDeny & "건).")
      End If
      '--작업로그
      fnAddWorking(meForm.Text, WorkingLogDiv.Run, "SMS발송(" & intSuccess & "건 성공  " & intFailure & "건 실패)" & IIf(FrmSmsSend.chkReserveTF.Checked, "-예약" & dtimeSendDate.ToString("(yy-MM-dd HH:mm)"), dtimeSendDate.ToString("(yy-MM-dd HH:mm)")))

      ' The work log above records the counts and the send date as (yy-MM-dd HH:mm), with "-예약" in
      ' front when reserved. True means the batch reached the summary, not that any message was
      ' delivered.
      blnSuccessful = True
    Catch ex As Exception
      meForm.Cursor = Cursors.Default
      fnErrorReport("mdAppFunction::fnSendSMSList_ForMember", ex, meForm.Text)
      Return False
    Finally
      ' Runs on every exit from this Try, including cancel and errors, so open forms are refreshed
      ' for SMS changes and the send form is disposed.
      Call My.Forms.frmMainMDI.fnUpdateAllForm(frmMainMDI.UpdateFlage.Sms)
      If FrmSmsSend IsNot Nothing Then FrmSmsSend.Dispose()
    End Try

    Return blnSuccessful

  End Function


  ''' <summary>학생 SMS를 1명에게 전송</summary>
  ''' <param name="meForm">현재 폼</param>
  ''' <param name="IntMemberIdx">학생 인덱스</param>
  ''' <param name="StrPhone">전송 할 전화번호</param>
  ''' <param name="strCallBack">보낼 전화번호</param>
  ''' <param name="StrMsg">전송할 메세지</param>
  ''' <param name="BlnReserveTF">예약 전송 여부</param>
  ''' <returns>성공 여부</returns>
  ''' <remarks></remarks>
  Public Function fnSendSMS_ForMember(ByVal meForm As Form, ByVal IntMemberIdx As String, ByVal StrPhone As String, ByVal strCallBack As String, ByVal StrMsg As String, ByVal BlnReserveTF As Boolean, ByVal DtSendDate As Date, ByVal StrSendDiv As String) As Boolean
    ' Numbers shorter than 8 characters return False before any database work.
    If StrPhone.Length < 8 Then Return False
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim intResult As Integer = 0
    Dim intSuccess As Integer = 0
    Dim blnSuccessful As Boolean = False
    Try
      meForm.Cursor = Cursors.Default

      '--DB 파라메터 설정
      DBComm.CommandType = CommandType.StoredProcedure
      DBComm.CommandText = "SP_SEND_SMS_For_Member"
      With DBComm.Parameters
        .Clear()
        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
        .Add("@UserIdx", SqlDbType.Int).Value = VAR_USER_Idx
        .Add("@SendDiv", SqlDbType.VarChar).Value = StrSendDiv
        ' IntMemberIdx is a String sent as an Int parameter and converted when the command runs. A
        ' non-numeric value fails there and returns False through the Catch.
        .Add("@MemberIdx", SqlDbType.Int).Value = IntMemberIdx
        .Add("@TR_PHONE", SqlDbType.VarChar).Value = StrPhone
        .Add("@TR_CALLBACK", SqlDbType.VarChar).Value = strCallBack
        .Add("@TR_MSG", SqlDbType.VarChar).Value = StrMsg
        .Add("@ReserveTF", SqlDbType.Bit).Value = BlnReserveTF
        .Add("@TR_SENDDATE", SqlDbType.DateTime).Value = DtSendDate
      End With

      DBConn.Open()
      intResult = CInt(DBComm.ExecuteScalar())
      ' True only for a positive procedure result.
      blnSuccessful = (intResult > 0)

    Catch ex As Exception
      meForm.Cursor = Cursors.Default
      fnErrorReport("mdAppFunction::fnSendSMS_ForMember", ex, meForm.Text)
      Return False
    Finally
      DBConn.Close()
    End Try

    Return blnSuccessful

  End Function

  ''' <summary>관리자용(고객센터) SMS 전송</summary>
  ''' <param name="strMoblie">전송 대상 전화번호</param>
  ''' <param name="strMessage">전송할 메시지</param>
  ''' <param name="strDiv">전송 구분</param>
  ''' <remarks></remarks>
  Public Function fnSendSMSList_ForAdmin(ByVal strMoblie As String, ByVal strMessage As String, ByVal strDiv As String) As Boolean
    Dim DBConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Dim DBComm As SqlCommand = DBConn.CreateCommand
    Dim intResult As Integer = 0
    Dim blnSuccess As Boolean = False

    Try

      '--DB 파라메터 설정
      DBComm.CommandType = CommandType.StoredProcedure
      ' Unlike the member senders, this procedure gets no user, callback, reservation or date
      ' parameters.
      DBComm.CommandText = "SP_SEND_SMS_For_Admin"
      With DBComm.Parameters
        .Clear()
        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
        .Add("@SendDiv", SqlDbType.VarChar).Value = strDiv
        .Add("@TR_PHONE", SqlDbType.VarChar).Value = strMoblie
        .Add("@TR_MSG", SqlDbType.VarChar).Value = strMessage
      End With

      DBConn.Open()
      intResult = CInt(DBComm.ExecuteScalar())
    Catch ex As Exception
      fnErrorReport("mdAppFunction::fnSendSMSList_ForAdmin", ex)
    Finally
      DBConn.Close()
    End Try

    ' A failed call leaves intResult at 0, so errors and non-positive results both give False.
    Select Case intResult
      Case Is > 0
        blnSuccess = True
      Case Else
        blnSuccess = False
    End Select

    Return blnSuccess

  End Function

  Public Sub fnErrorReportByUser(ByVal strMeText As String)
    ' Opens the request dialog modally with the current user's name and id and the caller's text.
    Dim JOBREQINFODETAIL As New NControlLibrary3.frmJobRequestInfoDetailReg("RaldeLinUp", False, VAR_USER_NAME, VAR_USER_ID, strMeText)
    JOBREQINFODETAIL.ShowDialog()
  End Sub

  Public Function fnUpdate_BillingInfo() As String
    Dim DTable As New DataTable
    Dim dRow As DataRow
    Dim intDiffDay As Integer
    Dim ReturnString As String = ""

    intDiffDay = 0
    Try
      ' The procedure name includes the database, so it runs in that database whatever the
      ' connection's default database is.
      Dim strProc As String = "PJ_RaldeLinDB..SP_UP_ADMIN_BILLINGDATE_SELECT"
      Dim sqlParam() As SqlParameter = { _
      New SqlParameter("@CompanyKey", VAR_COMPANY_KEY)}
      DTable = fnGetExecProcSELECT(strProc, sqlParam)

      If (DTable.Rows.Count > 0) Then
        For Each dRow In DTable.Rows
          ' Day difference from today's midnight to the billing date's midnight: a billing date
          ' three days ahead gives 3, and one already past gives a negative number.
          intDiffDay = CInt(DateDiff(DateInterval.Day, CDate(Now.ToShortDateString & " 00:00:00"), CDate(CDate(dRow("BillingDate")).ToString("yyyy-MM-dd 00:00:00"))))
          ' The result is "<yyyy년 MM월 dd일>|<days>" from the last row. No rows, or an error,
          ' returns an empty string, so callers splitting on "|" must handle that.
          ReturnString = CDate(dRow("BillingDate")).ToString("yyyy년 MM월 dd일") & "|" & intDiffDay.ToString()
        Next
      End If
    Catch ex As Exception
      fnErrorReport("mdCommonFunction::Update_BillingInfo", ex)
    End Try
    Return ReturnString
  End Function

  Public Sub fnUpdate_UserStatus()
    Dim DTable As New DataTable
    Dim dRow As DataRow
    Try
      Dim strProc As String = "PJ_RaldeLinDB..SP_UP_COMPANY_SELECT_FOR_COMPANYSTATUS"
      Dim sqlParam() As SqlParameter = { _
      New SqlParameter("@CompanyKey", VAR_COMPANY_KEY)}
      DTable = fnGetExecProcSELECT(strProc, sqlParam)
      If (DTable.Rows.Count > 0) Then
        For Each dRow In DTable.Rows
          ' The last row wins. No rows, or an error, leaves VAR_COMPANY_STATUS unchanged.
          VAR_COMPANY_STATUS = CType(dRow("CompanyStatus"), String)
        Next
      End If
    Catch ex As Exception
      fnErrorReport("FUNC_COMMON::fnUpdate_UserStatus", ex)
    End Try
  End Sub

  Public Sub fnSetAutoComboCreditCard(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' The procedure name includes the database; the list is not company-scoped and uses an
    ' empty-string placeholder.
    fnSetAutoCombo("Velsaza..SP_3000_KSNET_CARD_DEFINE_SELECT", TargetCombo, False, IIf(AllTF, "카드선택", ""), False)
  End Sub

  Public Sub fnSetAutoComboCompanyCreditCard(ByVal TargetCombo As System.Windows.Forms.ComboBox, ByVal AllTF As Boolean)
    ' Company-scoped card list with a "0" placeholder.
    fnSetAutoCombo("SP_Company_CREDITCARD_SELECT", TargetCombo, True, IIf(AllTF, "카드선택", ""), True)
  End Sub

  Public Function fnGetBankLogoIndex(ByVal PayMethod As String, ByVal BankName As String) As Integer
    ' Starts at 0, which is also returned when the lookup throws.
    Dim returnInteger As Integer = 0
    Try
      ' An exact cash method gives 0, and any method containing "환불" gives 1. Both leave through
      ' Exit Try before the bank checks.
      If PayMethod = "현금 결제" Then
        returnInteger = 0
        Exit Try
      End If
      If InStr(PayMethod, "환불") <> 0 Then
        returnInteger = 1
        Exit Try
      End If

      ' Bank matching runs only for an empty method or one of the listed card, transfer and code
      ' values; any other method keeps 0.
      If PayMethod.Length = 0 OrElse _
      PayMethod = "카드 결제" OrElse _
      PayMethod = "카드 취소" OrElse _
      PayMethod = "통장 입금" OrElse _
      PayMethod = "SC0010" OrElse _
      PayMethod = "SC0030" Then
        ' Upper-casing makes the Latin keywords case-insensitive. The groups are tried in order
        ' and the first match wins, so a name holding keywords of two groups gets the lower index,
        ' and an unmatched name gives 0.
        BankName = BankName.ToUpper
        If (InStr(BankName, "국민") <> 0 OrElse InStr(BankName, "KB") <> 0) Then
          returnInteger = 2
        ElseIf (InStr(BankName, "롯데") <> 0 OrElse InStr(BankName, "LOTTE") <> 0) Then
          returnInteger = 3
        ElseIf (InStr(BankName, "신한") <> 0 OrElse InStr(BankName, "SHINHAN") <> 0 OrElse InStr(BankName, "제주") <> 0) Then
          returnInteger = 4
        ElseIf (InStr(BankName, "비시") <> 0 OrElse InStr(BankName, "비씨") <> 0 OrElse InStr(BankName, "BC") <> 0) Then
          returnInteger = 5
        ElseIf (InStr(BankName, "엘지") <> 0 OrElse InStr(BankName, "LG") <> 0) Then
          returnInteger = 6
        ElseIf (InStr(BankName, "삼성") <> 0 OrElse InStr(BankName, "SAMSUNG") <> 0) Then
          returnInteger = 7
        ElseIf (InStr(BankName, "외환") <> 0 OrElse InStr(BankName, "KEB") <> 0 OrElse InStr(BankName, "YES") <> 0) Then
          returnInteger = 8
        ElseIf (InStr(BankName, "현대") <> 0 OrElse InStr(BankName, "HYUNDAI") <> 0) Then
          returnInteger = 9
        ElseIf (InStr(BankName, "우리") <> 0 OrElse InStr(BankName, "WOORI") <> 0) Then
          returnInteger = 10
        ElseIf (InStr(BankName, "하나") <> 0 OrElse InStr(BankName, "HANA") <> 0) Then
          returnInteger = 11
        ElseIf (InStr(BankName, "기업") <> 0 OrElse InStr(BankName, "IBK") <> 0) Then
          returnInteger = 12
        ElseIf (InStr(BankName, "제일") <> 0 OrElse InStr(BankName, "SC") <> 0) Then
          ' "SC" matches any name containing those two letters, but this test is reached only when
          ' no earlier group matched.
          returnInteger = 13
        ElseIf (InStr(BankName, "농협") <> 0 OrElse InStr(BankName, "NH") <> 0) Then
          returnInteger = 14
        ElseIf (InStr(BankName, "대구") <> 0 OrElse InStr(BankName, "DGB") <> 0) Then
          returnInteger = 15
        ElseIf (InStr(BankName, "부산") <> 0) Then
          returnInteger = 16
        ElseIf (InStr(BankName, "전북") <> 0) Then
          returnInteger = 17
        ElseIf (InStr(BankName, "시티") <> 0 OrElse InStr(BankName, "씨티") <> 0 OrElse InStr(BankName, "CITI") <> 0) Then
          returnInteger = 18
        ElseIf (InStr(BankName, "새마을") <> 0 OrElse InStr(BankName, "새마을금고") <> 0) Then
          returnInteger = 19
        Else
          returnInteger = 0
        End If
      End If
    Catch ex As Exception
      fnErrorReport("FUNC_COMMON::fnGetBankLogoIndex", ex)
    End Try
    Return returnInteger
  End Function


  ''' <summary>메시지박스 리스트</summary>
  ''' <remarks></remarks>
  ''' <summary>fnShowMsg의 자동 닫힘(초)</summary>
  Public Enum OUTPUT_TYPE
    ''' <summary>
    ''' Its value 2 is the same number the short fnShowMsg overloads pass as AutoClose.
    ''' </summary>
    MSG_NOMAL = 2
  End Enum

  Public Enum MessageList
    ''' <summary>
    ''' Values 0 to 3 follow declaration order and MsgElse is fixed at 10. fnShowMsg converts by
    ''' this number, so reordering these members changes which message type is shown.
    ''' </summary>
    MsgNewAdd
    MsgSave
    MsgModify
    MsgRemove
    MsgElse = 10
  End Enum

  ''' <summary>A size set in code is at the designer's font (7 x 12): the client area grows as autoscaling
  ''' grew the controls (Mono's fonts are larger), so the form's last rows and buttons stay in it.</summary>
  Public Sub fnScaleClientSize(ByVal frm As Form)
    ' Example: with current autoscale dimensions of 8 x 15, a 700 x 480 client size becomes 800 x
    ' 600; at 7 x 12 the size stays the same.
    frm.ClientSize = Size.Round(New SizeF(frm.ClientSize.Width * frm.CurrentAutoScaleDimensions.Width / 7, frm.ClientSize.Height * frm.CurrentAutoScaleDimensions.Height / 12))
  End Sub
End Module
