''' <summary>
''' Dialog that loads and edits the point value for one point division of the current company. The
''' constructor stores the division key, Load calls lfnUpdateInfo to fill the label and amount from
''' a select procedure, and OK validates the amount, saves it through an update procedure, logs the
''' change and returns OK. Both database calls reuse the same command, adapter, table and connection
''' objects, opening and closing the connection around each call.
''' </summary>
Public Class frmCfgBasicPoint
    Inherits frm1ShowDialogParent

    Private strPointDiv As String = ""

#Region "Control Event"
    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_PointCfg_SELECT_For_Cfg"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@PointDiv", SqlDbType.VarChar).Value = strPointDiv
                End With
            End With

            da.SelectCommand = cmdSQL
            ' Clearing first keeps rows from an earlier fill from mixing into the new result.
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
            ' Runs even if the fetch failed, because the first Try only reports errors; an empty
            ' table then produces the "no result" report.
            If dtDataTable.Rows.Count > 0 Then
                ' With several rows, each one overwrites the text boxes, so the last row's values
                ' remain.
                For Each dtRow As DataRow In dtDataTable.Rows
                    txtPointText.Text = dtRow("PointDivText").ToString
                    txtPoint.SetMoneyValue = dtRow.Item("Point")
                Next

            Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intIdx), "결과 없음")
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function lfnSave() As Boolean
        Dim intReturnValue As Integer
        lfnSave = False

        intReturnValue = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_PointCfg_UPDATE"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@PointDiv", SqlDbType.VarChar).Value = strPointDiv
                    .Add("@Point", SqlDbType.Int).Value = txtPoint.MoneyValue
                End With
            End With

            strConn.Open()
            ' If this call throws, intReturnValue stays 0, so the Select below returns False
            ' without a second report.
            intReturnValue = CInt(cmdSQL.ExecuteScalar())
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' A positive result is kept in intIdx as success; zero fails silently; a negative value
        ' such as -1 is reported with its number and returns False.
        Select Case intReturnValue
            Case Is > 0
                intIdx = intReturnValue
                lfnSave = True
            Case Is = 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intReturnValue), "")
        End Select
    End Function

#End Region

#Region "Validate"

    Private Function lfnDataVelidate() As Boolean
        Dim bolReturn As Boolean = True

        bolReturn = NControlLibrary3.DF.fnValidTextBox(txtPoint, "포인트")
        If bolReturn = False Then Return False

        Return bolReturn
    End Function

#End Region

    Public Sub New(ByVal inPointDiv As String)
        InitializeComponent()
        strPointDiv = inPointDiv
        ' Because isInsert stays False, OK always shows the modify message and logs an update.
        isInsert = False
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            isFormLoadComplete = True
            lfnUpdateInfo()
            txtPoint.Focus()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' Disabled to block repeated clicks during the save, and re-enabled on every exit path.
        btnOK.Enabled = False

        If lfnDataVelidate() = False Then btnOK.Enabled = True : Exit Sub

        If lfnSave() = True Then
            fnShowMsg(IIf(isInsert = True, MessageList.MsgNewAdd, MessageList.MsgModify))
            ' The log text joins the division label and the entered amount with "/".
            Call FUNC_REPORT.fnAddWorking(Me.Text, CInt(IIf(isInsert = True, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update)), txtPointText.Text & "/" & txtPoint.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        btnOK.Enabled = True
    End Sub

End Class
