' Edits one member grade name for the current company in a modal dialog, and the index passed to
' the constructor decides whether it adds (0) or edits (positive). For an existing grade, the load
' handler calls lfnUpdateInfo, which runs the select stored procedure and copies GradeName into
' the text box. On OK, btnOK_Click runs lfnDataVelidate, then lfnSave, which sends the name with
' the same index to the insert procedure. A positive scalar reply records the index, shows a
' message, writes a work log entry and ends the dialog with OK. Both SQL methods reuse one
' command, adapter, table and connection, so each resets the command's type, text and parameters
' before opening.
Imports System.Data.SqlClient
Imports NControlLibrary3
Imports NControlLibrary3.VistaControls

Public Class frmCfgBasicClassRoom
    Inherits frm1ShowDialogParent

    '----------------------------------------------------------------------------------------------------------------------------*
    '   [SQL] 자료 가져오기 
    '----------------------------------------------------------------------------------------------------------------------------*
    Private Sub lfnUpdateInfo()
        ' A failure while querying is only reported here; the second block below still runs
        ' against whatever the table holds afterwards.
        Try
            Me.Cursor = Cursors.WaitCursor


            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_ClassRoom_SELECT_For_Cfg"
                With .Parameters
                    ' The same command object is also used by lfnSave with different parameters,
                    ' so leftovers must be removed before adding these.
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@ClassRoomIdx", SqlDbType.Int).Value = intIdx
                End With
            End With

            da.SelectCommand = cmdSQL


            ' Clearing first keeps rows from an earlier fill from reaching the loop below.
            dtDataTable.Clear()

            strConn.Open()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try


        Try
            '정상 가져오기
            If dtDataTable.Rows.Count > 0 Then

                ' Each row overwrites the text box, so if several rows come back the last row's
                ' ClassRoom value is the one shown.
                For Each dlRow As DataRow In dtDataTable.Rows
                    txtName.Text = dlRow("ClassRoom").ToString

                Next

            Else

                ' An empty result is reported with the procedure name and index instead of being
                ' raised, and the text box keeps its current contents.
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")

            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------*
    '------------------------------------------------------------------------------------------------------------------------------
    '   [SQL] 자료 저장하기
    '----------------------------------------------------------------------------------------------------------------------------*
    '------------------------------------------------------------------------------------------------------------------------------
    Private Function lfnSave() As Boolean
        ' Starting at False means every path that doesn't reach a positive result, including an
        ' exception, returns False.
        lfnSave = False
        Dim inResult As Integer = 0

        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_ClassRoom_INSERT"


                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intIdx
                    .Add("@ClassRoom", SqlDbType.VarChar).Value = txtName.Text


                End With
            End With

            strConn.Open()

            ' The scalar reply is converted to Integer on assignment; if an exception occurs
            ' first, inResult stays 0.
            inResult = cmdSQL.ExecuteScalar

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try


        ' For example, a reply of 15 stores 15 in intIdx and returns True. A reply of 0, or an
        ' earlier exception, returns False with no further report. A reply of -1 is reported with
        ' the procedure name and returns False.
        Select Case inResult
            Case Is > 0
                intIdx = inResult
                lfnSave = True
            Case 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, inResult, "")
        End Select
    End Function

    '----------------------------------------------------------------------------------------------------------------------------*
    '------------------------------------------------------------------------------------------------------------------------------
    '   [VB] 등록시 자료 체크
    '----------------------------------------------------------------------------------------------------------------------------*
    '------------------------------------------------------------------------------------------------------------------------------
    Private Function lfnDataVelidate() As Boolean
        ' The name check's result replaces the initial True, so that single check decides whether
        ' btnOK_Click goes on to save.
        lfnDataVelidate = True

        lfnDataVelidate = DF.fnValidTextBox(txtName, "강의실명")
        If lfnDataVelidate = False Then Return False

        Return lfnDataVelidate
    End Function

    '----------------------------------------------------------------------------------------------------------------------------*
    '------------------------------------------------------------------------------------------------------------------------------
    '   [VB] Property 정의 및 Event Trap
    '----------------------------------------------------------------------------------------------------------------------------*
    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub New(ByVal inIdx As Integer)
        InitializeComponent()

        ' Index 0 marks a new record, and any other value names the record to load and update.
        ' isInsert is fixed here because lfnSave later overwrites intIdx.
        intIdx = inIdx
        isInsert = (inIdx = 0)

    End Sub

    Private Sub frmLoad_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            isFormLoadComplete = True

            ' Only positive indexes are queried, so a new record skips the database read.
            If intIdx > 0 Then lfnUpdateInfo()

            txtName.Focus()

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' Disabling the button stops a second click from saving twice while the work runs. Both
        ' the validation-failure path and the normal end enable it again.
        btnOK.Enabled = False
        If lfnDataVelidate() = False Then btnOK.Enabled = True : Exit Sub
        If lfnSave() Then

            ' isInsert picks the add or modify message and log type. intIdx can't be used for
            ' this, since a successful save has already replaced it with the returned index.
            fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgModify))
            FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), txtName.Text)

            ' Setting DialogResult ends a dialog shown modally and tells the caller a save
            ' succeeded. On failure the dialog stays open so the user can retry.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        btnOK.Enabled = True
    End Sub
End Class
