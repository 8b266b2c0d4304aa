' Dialog for adding or editing one teacher record of the current company through stored
' procedures. The index passed to the constructor sets the mode: zero means insert, and a positive
' index makes the load handler read the existing name into the text box. OK first validates the
' input, then runs the save procedure, whose scalar result becomes the record index on success.
' Only after a successful save are the message, the work log entry and DialogResult OK set. Both
' database methods share the command, adapter, table and connection fields, opening the connection
' just before use and closing it in Finally.
Imports System.Data.SqlClient

Public Class frmCfgBasicTeacher

    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Teacher_SELECT_For_Cfg"
                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                    .Add("@TeacherIdx", SqlDbType.Int).Value = intIdx

                End With
            End With

            With da : .SelectCommand = cmdSQL
                ' The same table is reused on every load, so clearing it keeps rows from an
                ' earlier fill out of the result.
                dtDataTable.Clear()
                strConn.Open()

                .Fill(dtDataTable)
            End With

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            ' Each row overwrites the text box, so with several rows the last name is shown. An
            ' empty result is reported rather than raised.
            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows
                    Me.txtName.Text = dr.Item("Teacher").ToString
                Next
            Else
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intIdx), "결과 없음")
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function lfnSave() As Boolean

        ' The result stays False on any failure. An exception leaves vReturn at 0, so the caller
        ' sees False with no second report.
        lfnSave = False

        Dim vReturn As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Teacher_INSERT"

                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intIdx
                    .Add("@Teacher", SqlDbType.VarChar).Value = txtName.Text

                End With

                strConn.Open()
                vReturn = CInt(.ExecuteScalar)

            End With
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' A positive scalar is the saved record's index. For example, an insert returning 12 sets
        ' intIdx to 12, so a later save targets that row. A result of 0 fails silently, and
        ' negative codes are reported.
        Select Case vReturn
            Case Is > 0
                intIdx = vReturn
                lfnSave = True
            Case 0
            Case Else
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(vReturn), "")
        End Select

    End Function

    Private Function lfnDataVelidate() As Boolean

        lfnDataVelidate = True

        'TEXT BOX VALIDATION
        lfnDataVelidate = NControlLibrary3.DF.fnValidTextBox(Me.txtName, "선생님명")
        If lfnDataVelidate = False Then Exit Function

        Return lfnDataVelidate

    End Function

    Public Sub New(ByVal inIdx As Integer)

        InitializeComponent()

        Me.intIdx = inIdx
        ' This flag is fixed here and later chooses the success message and log kind, even after
        ' lfnSave replaces intIdx.
        Me.isInsert = inIdx = 0

    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.isFormLoadComplete = True

            If Me.intIdx > 0 Then
                Call lfnUpdateInfo()
            End If

            Me.txtName.Focus()
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled while validating and saving so that a second click cannot run the procedure
        ' twice. It is re-enabled on every path.
        Me.btnOK.Enabled = False
        If lfnDataVelidate() = False Then
            Me.btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() Then
            Call mdCommonFunction.fnShowMsg(IIf(isInsert, mdCommonFunction.MessageList.MsgNewAdd, mdCommonFunction.MessageList.MsgModify))
            Call FUNC_REPORT.fnAddWorking(Me.Text, CType(IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), Integer), Me.txtName.Text)
            ' When the form is shown with ShowDialog, setting DialogResult closes it and returns
            ' OK to the caller.
            DialogResult = System.Windows.Forms.DialogResult.OK
        End If

        Me.btnOK.Enabled = True

    End Sub

End Class
