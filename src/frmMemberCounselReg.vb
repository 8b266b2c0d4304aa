' Shows a dialog for adding or editing one counsel record of a member, using the form's shared
' command, adapter, table and connection objects. The constructor stores the member and counsel
' indices, and a zero counsel index puts the form in insert mode. On load the division combo is
' filled, and in edit mode lfnUpdateInfo reads the record through a stored procedure into the
' controls. OK validates the title and, when the member index is positive, saves through lfnSave.
' Otherwise the dialog closes without saving, and the caller reads the entered values through the
' getter functions.
Imports System.Data.SqlClient

Public Class frmMemberCounselReg

    Inherits RaldeLin.frm1ShowDialogParent

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' 변수선언                                                                    
    Private intMemberIdx As Integer = 0
    ''' <summary>
    ''' Zero means a new record; the same value is sent to both the select and the insert procedure.
    ''' </summary>
    Private intCounselIdx As Integer = 0
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Counsel_SELECT"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                    .Add("@CounselIdx", SqlDbType.Int).Value = intCounselIdx
                End With 'end of parametes
            End With 'end of comand

            With da
                .SelectCommand = cmdSQL

                ' Cleared so that rows from an earlier load do not pile up in the shared table
                ' before Fill.
                dtDataTable.Clear()

                strConn.Open()
                .Fill(dtDataTable)            'execute query
            End With 'end of data adapter
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing in Finally frees the connection even when Open or Fill throws.
            strConn.Close()
        End Try

        '커맨드 실행후 결과(데이터테이블) 가져옴
        Try

            If dtDataTable.Rows.Count > 0 Then
                ' If several rows come back, each pass overwrites the controls, so the last row's
                ' values are the ones shown.
                For Each dr As DataRow In dtDataTable.Rows
                    ' Replaces the member index given to the constructor with the one stored on
                    ' the record; the load handler then shows this value in the member panel.
                    intMemberIdx = dr("MemberIdx")
                    NControlLibrary3.DF.fnSetComboIdx(cboCounselDiv, dr("CounselDiv").ToString, dr("StatusText").ToString)
                    txtTitle.Text = dr("CounselTitle")
                    dtpRegDate.Value = dr("RegDate")
                    ' ToString turns a null memo into an empty string, while the title and date
                    ' are assigned directly.
                    txtMemo.Text = dr("EtcMemo").ToString
                Next
            Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Function lfnSave() As Boolean
        Dim blnRet As Boolean = False
        Dim intRet As Integer = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Counsel_INSERT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                    .Add("@Memberidx", SqlDbType.Int).Value = intMemberIdx
                    ' One procedure serves both cases: a counsel index of 0 asks for a new row,
                    ' and any other value names the row to update.
                    .Add("@Counselidx", SqlDbType.Int).Value = intCounselIdx
                    .Add("@CounselTitle", SqlDbType.VarChar).Value = txtTitle.Text
                    .Add("@RegDate", SqlDbType.DateTime).Value = dtpRegDate.Value
                    .Add("@EtcMemo", SqlDbType.VarChar).Value = txtMemo.Text
                    .Add("@CounselDiv", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboCounselDiv)
                End With 'end of param

            End With 'end of command

            strConn.Open()
            ' If anything above throws, intRet keeps its initial 0, so the Select below returns
            ' False without a second report.
            intRet = cmdSQL.ExecuteScalar
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try


        ' A positive result means success; 0 fails quietly; any other value, for example -1, is
        ' reported with the procedure name, and False is returned.
        Select Case intRet
            Case Is > 0
                blnRet = True
            Case 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intRet, "")
        End Select

        Return blnRet
    End Function

    Private Function lfnDataVelidate() As Boolean
        Dim blnRet As Boolean = True

        ' The title is the only required field; the other values go to the save unchecked.
        blnRet = NControlLibrary3.DF.fnValidTextBox(txtTitle, "제목")
        If blnRet = False Then
            Return False
        End If

        Return blnRet
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' 생성자
    Public Sub New(ByVal inMemberIdx As Integer, ByVal inCounselIdx As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요

        intMemberIdx = inMemberIdx
        intCounselIdx = inCounselIdx

        ' Insert mode follows only from the counsel index, not from the member index.
        isInsert = If(intCounselIdx = 0, True, False)
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' 폼 로드 이벤트
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            fnSetComboCounselDiv(cboCounselDiv, False)

            isFormLoadComplete = True

            If isInsert = False Then
                lfnUpdateInfo()
            End If
            ' Set after lfnUpdateInfo, so that in edit mode the panel shows the member read from
            ' the record.
            UcMemberNamePanel1.SetMemberCode = intMemberIdx

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' 확인버튼 클릭
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled so that a second click cannot start another save; it is enabled again at the
        ' end whatever the outcome.
        btnOK.Enabled = False
        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        ' With no member index nothing is saved, yet the dialog still returns OK, so the caller
        ' must take the values from the getters.
        If intMemberIdx > 0 Then
            If lfnSave() = True Then
                ' isInsert picks both the message and the working-log kind (new or modified).
                mdCommonFunction.fnShowMsg(IIf(isInsert = True, mdCommonFunction.MessageList.MsgNewAdd, mdCommonFunction.MessageList.MsgModify))
                FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert = True, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), txtTitle.Text)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        btnOK.Enabled = True
    End Sub

    Public Function fnGetTitle() As String
        Return txtTitle.Text
    End Function

    Public Function fnGetRegDate() As Date
        Return dtpRegDate.Value
    End Function

    Public Function fnGetEtcMemo() As String
        Return txtMemo.Text
    End Function

    Public Function fnGetCounselDiv() As String
        ' Returns the same combo value that lfnSave sends as @CounselDiv.
        Return NControlLibrary3.DF.fnComboData(cboCounselDiv)
    End Function


End Class
