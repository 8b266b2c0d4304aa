Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports NControlLibrary3.ControlMgr

Public Class frm1ShowDialogParent

    ''' <summary>
    ''' Each instance opens its own connection from the shared connection string. cmdSQL is created
    ''' from strConn, so strConn must stay declared above it, since field initializers run in order.
    ''' </summary>
    Friend strConn As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)    ''     DB 연결
    Friend cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand    ''     SQL문 설정
    Friend da As New SqlClient.SqlDataAdapter         ''     conn으로부터 데이타를 가져와서 DataSet에 전달
    Friend dt As New DataTable
    Friend dtDataTable As New DataTable

    Friend isListUpdating As Boolean = False
    Friend isFormLoadComplete As Boolean = False
    Friend intIdx As Integer = 0              ''     현재 선택된 아이템 인덱스
    Friend isInsert As Boolean = True
    Friend dr As SqlClient.SqlDataReader      ''     row 데이타를 라인으로 읽어주는 메서드

    Public Enum FormUpdateDiv As Integer
        ListInfo = 1
    End Enum

    ''' <summary>
    ''' Derived dialogs override this to refresh the part named by intUpdateItem. It does nothing
    ''' here.
    ''' </summary>
    Public Overridable Sub sbFormUpdate(ByVal intUpdateItem As frm1ShowDialogParent.FormUpdateDiv)

    End Sub

    Private Sub btnErrorReports_Click(sender As System.Object, e As System.EventArgs) Handles btnErrorReports.Click
        fnErrorReportByUser(Me.Text)
    End Sub

    Private Sub frm1ShowDialogParent_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Only administrators see the error-report button, which reports this dialog's title.
        Me.btnErrorReports.Visible = VAR_IS_ADMIN
    End Sub

    ''' <summary>A closed form lets go of the message boxes shown from it (Mono keeps them among its owned forms), so
    ''' that a form nobody disposed and those boxes, finalized later, lay none of each other out.</summary>
    Private Sub frm1ShowDialogParent_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        For Each f As Form In Me.OwnedForms
            f.Owner = Nothing
        Next
    End Sub
End Class
