''' <summary>
''' A dialog for creating or editing one attendance skin record (title, width, height, file name)
''' through stored procedures. The index passed to the constructor picks the mode: zero means a new
''' record, and any other value makes Load fetch that record into the text boxes. OK checks the
''' admin flag, validates the four fields, saves, logs the work and closes with OK. Callers can
''' preset the size with fnSetSize and read the saved index with fnGetSkinIdx.
''' </summary>
Public Class frmMainAttendManagerSkinReg
    Inherits RaldeLin.frm1ShowDialogParent

    ''' <summary>
    ''' Reads the record into dtDataTable first, then copies it to the text boxes in a second Try.
    ''' The connection is closed in Finally even when the query fails. If several rows come back,
    ''' the last row's values stay in the boxes.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        Try
            Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Program_Attend_Skin_SELECT_FOR_Manager"

                With .Parameters
                    .Clear()
                    .Add("@AttendSkinIdx", SqlDbType.Int).Value = intIdx
                End With
            End With

            da.SelectCommand = cmdSQL
            ' Clearing stops rows from an earlier fill from building up in the shared table.
            dtDataTable.Clear()

            strConn.Open()

            da.Fill(dtDataTable)
        Catch exExcept As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, exExcept)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                For Each drRow As DataRow In dtDataTable.Rows
                    txtTitle.Text = drRow("SkinTitle").ToString
                    txtSizeWidth.Text = drRow("FormWidth").ToString
                    txtSizeHigh.Text = drRow("FormHeight").ToString
                    txtFileName.Text = drRow("FileName").ToString
                Next
            Else
                ' An empty result is reported with the procedure name and index instead of raising
                ' an error.
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intIdx), "결과 없음")
            End If
        Catch exExcept As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, exExcept)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Inserts and updates both use this one procedure, passing intIdx (zero for a new record).
    ''' Success means the scalar it returns is nonzero. If anything throws, intReturn stays 0, so
    ''' the function returns False.
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim intReturn As Integer = 0

        Try
            Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Program_Attend_Skin_INSERT"

                With .Parameters
                    .Clear()
                    .Add("@AttendSkinIdx", SqlDbType.Int).Value = intIdx
                    .Add("@SkinTitle", SqlDbType.VarChar).Value = txtTitle.Text
                    .Add("@SizeWidth", SqlDbType.Int).Value = txtSizeWidth.MoneyValue
                    .Add("@SizeHeight", SqlDbType.Int).Value = txtSizeHigh.MoneyValue
                    .Add("@FileName", SqlDbType.VarChar).Value = txtFileName.Text

                End With
            End With
            strConn.Open()
            intReturn = CInt(cmdSQL.ExecuteScalar)
            ' Keeping the returned index lets fnGetSkinIdx hand the saved record's index back to
            ' the caller.
            intIdx = intReturn
        Catch exExcept As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, exExcept)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Return intReturn <> 0
    End Function

    ''' <summary>
    ''' Stops at the first field that fails, checking in the order title, width, height, file name.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim isValidate As Boolean = True

        isValidate = NControlLibrary3.DF.fnValidTextBox(txtTitle, "제목")
        If isValidate = False Then Return False

        isValidate = NControlLibrary3.DF.fnValidTextBox(txtSizeWidth, "너비")
        If isValidate = False Then Return False

        isValidate = NControlLibrary3.DF.fnValidTextBox(txtSizeHigh, "높이")
        If isValidate = False Then Return False

        isValidate = NControlLibrary3.DF.fnValidTextBox(txtFileName, "파일명")
        If isValidate = False Then Return False

        Return isValidate
    End Function

    Sub New(ByVal inIdx As Integer)
        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음 초기화 코드를 추가하십시오.
        intIdx = inIdx
        ' For example, New(0) sets insert mode so Load skips the fetch, while New(7) loads record
        ' 7.
        isInsert = inIdx = 0
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            isFormLoadComplete = True
            If Not isInsert Then lfnUpdateInfo()
        Catch exExcept As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, exExcept)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not VAR_IS_ADMIN Then
            fnMessageBox(NControlLibrary3.DF.MessageType.msgAdminOnly, "")
            Exit Sub
        End If

        ' The button stays disabled during validation and saving to block a second click, and is
        ' re-enabled on every exit path.
        btnOK.Enabled = False
        If Not lfnDataVelidate() Then
            btnOK.Enabled = True
            Exit Sub
        End If
        If lfnSave() Then
            ' The log entry is marked as an insert or an update according to the mode set in the
            ' constructor.
            FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), "스킨 입력/수정:" & txtTitle.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        btnOK.Enabled = True
    End Sub

    Public Function fnGetSkinIdx() As Integer
        Return intIdx
    End Function
    ''' <summary>
    ''' Writes the size through SetMoneyValue; lfnSave later reads it back through MoneyValue.
    ''' </summary>
    Public Sub fnSetSize(ByVal intWidth As Integer, ByVal intHigth As Integer)
        txtSizeHigh.SetMoneyValue = CStr(intHigth)
        txtSizeWidth.SetMoneyValue = CStr(intWidth)
    End Sub

End Class
