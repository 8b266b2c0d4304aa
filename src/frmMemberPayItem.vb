''' <summary>
''' Modal dialog that edits one student's payment item. The caller passes the subject, amount,
''' period dates, a date-or-day mode flag and a monthly pay day to the constructor, which fills the
''' controls. On load the day combo is filled and set to that pay day. The date radio enables the
''' start and end pickers and disables the day combo. OK checks the amount and returns DialogResult
''' OK, after which the caller reads the edited values through the getter functions.
''' </summary>
Public Class frmMemberPayItem
    Inherits frm1ShowDialogParent

#Region " 변수지정 "
    Private intPayDay As Integer = 1 '납부일
#End Region

#Region " 데이터검증 "
    Private Function fnDataVelidate() As Boolean
        Dim blnValid As Boolean = True

        ' If the amount box fails this check, the dialog stays open.
        If NControlLibrary3.DF.fnValidTextBox(txtPrice, "금액") = False Then
            Return False
        End If

        Return blnValid
    End Function
#End Region

#Region "수강생 수납항목 수정"
    Public Sub New(ByVal strSubject As String _
                   , ByVal inPrice As Integer _
                   , ByVal dtStart As Date _
                   , ByVal dtEnd As Date _
                   , ByVal blnDateTF As Boolean _
                   , ByVal inPayDay As Integer)
        InitializeComponent()

        txtSubject.Text = strSubject
        txtPrice.SetMoneyValue = inPrice
        dtpStart.Value = dtStart
        dtpEnd.Value = dtEnd
        rdoPaydate.Checked = blnDateTF
        rdoPayday.Checked = Not blnDateTF
        intPayDay = inPayDay
    End Sub
#End Region

#Region " 폼이 로드될 때 "
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            NControlLibrary3.DF.fnSetComboDay(cboMonthlyDay)
            ' Must follow fnSetComboDay, since the index can only be set once the day items exist.
            NControlLibrary3.DF.fnSetComboIdx(cboMonthlyDay, intPayDay)

            isFormLoadComplete = True
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region

#Region " 라디오 컨트롤 "
    Private Sub rdoPaydate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPaydate.CheckedChanged
        dtpEnd.Enabled = rdoPaydate.Checked
        dtpStart.Enabled = rdoPaydate.Checked
        cboMonthlyDay.Enabled = Not rdoPaydate.Checked
    End Sub
#End Region

#Region " 수읍항목 수정(인덱스) "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled to block repeat clicks and re-enabled on every exit path.
        btnOK.Enabled = False

        If Not fnDataVelidate() Then
            btnOK.Enabled = True
            Exit Sub
        End If

        NControlLibrary3.DF.fnShowMsg(NControlLibrary3.DF.MessageList.WAIT)

        ' Setting DialogResult closes the modal dialog and hands OK back to ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        btnOK.Enabled = True
    End Sub
#End Region

#Region " 폼종료 "
    ''' <summary>
    ''' 금액을 반환한다.
    ''' </summary>
    Public Function fnGetPrice() As Integer
        Return txtPrice.MoneyValue
    End Function

    ''' <summary>
    ''' 수강기간(시작일)을 반환한다.
    ''' </summary>
    Public Function fnGetStart() As Date
        Return dtpStart.Value
    End Function

    ''' <summary>
    ''' 수강기간(종료일)을 반환한다.
    ''' </summary>
    Public Function fnGetEnd() As Date
        Return dtpEnd.Value
    End Function

    ''' <summary>
    ''' 납부일을 반환한다.
    ''' </summary>
    Public Function fnGetPayDay() As Integer
        ' Returns the combo's day even when the date mode is chosen, so check fnGetDateTF first.
        Return NControlLibrary3.DF.fnComboData(cboMonthlyDay)
    End Function

    ''' <summary>
    ''' 날짜/일수(true/false)를 반환한다.
    ''' </summary>
    Public Function fnGetDateTF() As Boolean
        Return rdoPaydate.Checked
    End Function
#End Region

End Class
