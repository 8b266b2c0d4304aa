' Shows a member's batch period-extension choice as a dialog with three radio modes: a month
' count, an explicit new date, or a monthly pay day. Each radio enables only its own input
' control. OK asks for a Yes/No confirmation before setting DialogResult to OK. The caller then
' reads the chosen mode and values through the public getters.
Imports System.Windows.Forms
Imports NControlLibrary3.DF
Public Class frmMemberSubjectPayBach

    '//////////////////////////////////////////////////////////////
    'Name : 기간설정변경창 데이터 체크
    'Dev  : 2010.11.05
    '//////////////////////////////////////////////////////////////

    Private Function fnDataVelidate() As Boolean

        ': 기본리턴값
        Dim btnReturn As Boolean = True

        ' Answering No returns False, so btnOK_Click re-enables the button and the dialog stays
        ' open.
        If Not fnMessageBox(MessageType.YesNo, "일괄 기간연장 하시겠습니까?") Then Return False
        ': 기본리턴값 반환
        Return btnReturn

    End Function

    ''' <summary>
    ''' inMember is only displayed in lblMember; it is not used anywhere else in the form.
    ''' </summary>
    Public Sub New(ByVal inMember As String)
        InitializeComponent()
        intIdx = 0
        isInsert = True
        lblMember.Text = inMember
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fnSetComboMonth(cboMonth, False, True, "개월")
            ' The month combo is filled first so that the entry for 1 exists when it is
            ' preselected.
            fnSetComboIdx(cboMonth, CStr(1))
            fnSetComboDay(cboMonthlyDay)
            ' Set only when both combos were filled without an exception.
            isFormLoadComplete = True
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub rdoMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMonth.CheckedChanged
        cboMonth.Enabled = rdoMonth.Checked
    End Sub

    Private Sub rdoDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDate.CheckedChanged
        dtpPayDateNew.Enabled = rdoDate.Checked
    End Sub
    Private Sub rdoPayday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPayday.CheckedChanged
        cboMonthlyDay.Enabled = rdoPayday.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ': 버튼 이벤트 일시 정지
        btnOK.Enabled = False
        If Not fnDataVelidate() Then
            btnOK.Enabled = True
            Exit Sub
        End If
        ' Setting DialogResult closes a dialog that was shown with ShowDialog.
        DialogResult = DialogResult.OK
        btnOK.Enabled = True
    End Sub

    Public Function fnGetMonthModeTF() As Boolean
        Return rdoMonth.Checked
    End Function
    Public Function fnGetPayDayTF() As Boolean
        Return rdoPayday.Checked
    End Function
    Public Function fnGetMonth() As Integer
        ' Returns 0 whenever month mode is not selected, so callers should check fnGetMonthModeTF
        ' first.
        If rdoMonth.Checked Then Return CInt(fnComboData(cboMonth))
        Return 0
    End Function

    Public Function fnGetMonthlyDay() As Integer
        If rdoPayday.Checked Then Return CInt(fnComboData(cboMonthlyDay))
        Return 0
    End Function

    Public Function fnGetPayDate() As Date
        ' Unlike the other getters, this returns the picker value even when date mode is not
        ' selected.
        Return dtpPayDateNew.Value
    End Function

End Class
