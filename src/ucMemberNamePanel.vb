' Shows a member's class number and name for a given member index and can shift both text boxes to
' the right by a step. Setting SetMemberCode runs a stored-procedure lookup that fills the class
' number, the name text and a Tag copy of the plain name. SetEtcCount rebuilds the display text
' from that Tag, so the name must be loaded first for the suffix to attach to it.
Imports NLib = NControlLibrary3

Partial Public Class ucMemberNamePanel
    ''' <summary>
    ''' One connection and one command live as long as the control and are reused by every lookup.
    ''' The connection is opened and closed within each call.
    ''' </summary>
    Dim strConn As New Data.SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    Dim dr As SqlClient.SqlDataReader

    ''' <summary>
    ''' Integer fields initialised with Nothing start at 0.
    ''' </summary>
    Dim MemberCode As Integer = Nothing
    Dim LeftStep As Integer = Nothing
    Dim intEtcCount As Integer = Nothing

    ''' <summary>
    ''' Me.Tag에 이름 셋팅할때 학생 번호를 셋팅하면
    ''' 자동으로 이름을 가져온다.
    ''' </summary>
    Public Property SetMemberCode() As String
        Get
            Return MemberCode
        End Get
        Set(ByVal value As String)
            ' The string is converted to Integer, so "105" becomes 105, and the lookup runs
            ' immediately.
            MemberCode = CType(value, Integer)
            Call UpdateInfoName()
        End Set
    End Property

    Public Property SetEtcCount() As Integer
        Get
            Return intEtcCount
        End Get
        Set(ByVal value As Integer)
            intEtcCount = value
            ' With a count above 0 the text becomes the stored name, then " 외", the count
            ' formatted by NLib.DF.fnFormatComma, then "명". With 0 or less, the plain name from
            ' Tag is restored.
            If intEtcCount > 0 Then
                txtName.Text = txtName.Tag & " 외" & NLib.DF.fnFormatComma(intEtcCount) & "명"
            Else
                txtName.Text = txtName.Tag
            End If
        End Set
    End Property

    Public Property SetLeftStep() As Integer
        Get
            Return LeftStep
        End Get
        Set(ByVal value As Integer)
            LeftStep = value
            Call SetControlPosition()
        End Set
    End Property

    Public Function fnGetMemberName() As String
        Return txtName.Text
    End Function

    Public Function fnGetClassNum() As String
        Return txtClassNum.Text
    End Function

    Private Sub UpdateInfoName()

        ' Member codes of 0 or below clear all three fields without touching the database.
        If MemberCode <= 0 Then
            txtClassNum.Text = ""
            txtName.Text = ""
            txtName.Tag = ""
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_SELECT_For_Name"
                With .Parameters
                    ' The reused command still holds parameters from the previous lookup, so they
                    ' are cleared before being added again.
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = MemberCode
                End With

                dr = .ExecuteReader
            End With
            ' Each row overwrites the fields, so with several rows the last one wins. Tag keeps
            ' the plain name so that SetEtcCount can rebuild the suffix later.
            If dr.HasRows Then
                While dr.Read
                    txtClassNum.Text = dr("SchoolID")
                    txtName.Text = dr("MemberName")
                    txtName.Tag = dr("MemberName")
                    If intEtcCount > 0 Then
                        txtName.Text = txtName.Tag & " 외" & NLib.DF.fnFormatComma(intEtcCount) & "명"
                    End If
                End While
            Else
                ' The class number is cleared, and the Tag holds the same text as txtName.
                txtClassNum.Text = ""
                ' The Tag gets this message too, so a later SetEtcCount appends the count to it.
                txtName.Text = "삭제된 원생입니다."
                txtName.Tag = txtName.Text
            End If
            dr.Close()
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
            ' The Finally block still runs after this Exit Sub.
            Exit Sub
        Finally
            ' This runs on every path, closing the shared connection and restoring the cursor for
            ' the next lookup.
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub SetControlPosition()
        ' Both boxes move 8 pixels right per step from x 128, so LeftStep 2 puts them at x 144,
        ' with y fixed at 16 and 44.
        txtClassNum.Location = New System.Drawing.Point(128 + (LeftStep * 8), 16)
        txtName.Location = New System.Drawing.Point(128 + (LeftStep * 8), 44)
    End Sub
End Class
