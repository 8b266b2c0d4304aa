' Writes one record to the database through the stored procedure SP_MEMBER_CASHTAX_INSERT. Callers
' fill a CashReceiptData and pass it to fnPublishCashTax, which cleans the identity number, adds
' the shared company key and user ID, and runs the procedure. The result is True only when the
' procedure call returns without an exception.
Imports System.Data.SqlClient

Module FUNC_CASHTAX
    ''' <summary>
    ''' OriginalNum and OriginalDate are sent only as a pair, and only when OriginalNum is
    ''' non-empty.
    ''' </summary>
    Friend Structure CashReceiptData
        Public MemberIdx As Integer
        Public IdentityNumber As String
        Public Price As Integer
        Public AccountDate As String
        Public AccountTime As String
        Public SendSmsTF As Boolean
        Public OriginalNum As String
        Public OriginalDate As String
    End Structure

    Public Function fnPublishCashTax(ByVal crData As CashReceiptData) As Boolean
        Dim mySqlCon As New SqlConnection(VARS_DBCONNECT.ConnectionString())
        Dim mySqlComm As SqlCommand = mySqlCon.CreateCommand
        Dim myResult As Boolean = False
        Dim ErrMsg As String = String.Empty
        ' A zero MemberIdx returns False before anything is sent; the connection is created but
        ' never opened.
        If crData.MemberIdx = 0 Then Return False
        ' This runs outside the Try, so a Nothing IdentityNumber throws to the caller; "010-1234
        ' 5678" becomes "01012345678".
        crData.IdentityNumber = crData.IdentityNumber.Replace("-", "").Replace(" ", "")
        Try
            ' SP_MEMBER_CASHTAX_INSERT
            With mySqlComm
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_MEMBER_CASHTAX_INSERT"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.VarChar).Value = crData.MemberIdx
                    .Add("@WorkID", SqlDbType.VarChar).Value = VAR_USER_ID

                    .Add("@Identity", SqlDbType.VarChar).Value = crData.IdentityNumber
                    .Add("@Price", SqlDbType.Int).Value = crData.Price
                    .Add("@AccountDate", SqlDbType.VarChar).Value = crData.AccountDate
                    .Add("@AccountTime", SqlDbType.VarChar).Value = crData.AccountTime
                    ' A Nothing OriginalNum throws here inside the Try, so it is reported and the
                    ' function returns False.
                    If crData.OriginalNum.Length > 0 Then
                        .Add("@OriginalNum", SqlDbType.VarChar).Value = crData.OriginalNum
                        .Add("@OriginalDate", SqlDbType.VarChar).Value = crData.OriginalDate
                    End If
                End With
                ' The connection opens only after all parameters are built, and the Finally block
                ' closes it whether or not it opened.
                mySqlCon.Open()
                .ExecuteNonQuery()
                ' Set only when ExecuteNonQuery returns normally; the count of affected rows is
                ' not checked.
                myResult = True
            End With
        Catch ex As Exception
            myResult = False
            FUNC_REPORT.fnErrorReport("FUNC_CASHTAX:fnPublishCashTax", ex)
        Finally
            mySqlCon.Close()
        End Try

        Return myResult
    End Function


End Module
