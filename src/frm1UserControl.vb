Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports System.Windows.Forms.Application

Public Class frm1UserControl

    ''' <summary>
    ''' Field initializers run in order, and cmdSQL is created from strConn, so strConn must stay
    ''' declared first.
    ''' </summary>
    Friend strConn As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)    ''     DB 연결
    Friend cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand    ''     SQL문 설정

    Friend da As New SqlClient.SqlDataAdapter         ''     conn으로부터 데이타를 가져와서 DataSet에 전달
    Friend dtDataTable As New DataTable

    Friend isListUpdating As Boolean = False
    Friend isFormLoadComplete As Boolean = False
    Friend intIdx As Integer = 0              ''     현재 선택된 아이템 인덱스
    Friend isInsert As Boolean = True

    ''' <summary>
    ''' When the host form autoscales, Mono scales a nested control that has its own AutoScaleMode
    ''' by location only; its size is scaled too, as in .NET, so the scaled children stay inside it.
    ''' </summary>
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        MyBase.ScaleControl(factor, If(specified = BoundsSpecified.Location, BoundsSpecified.All, specified))
    End Sub

End Class
