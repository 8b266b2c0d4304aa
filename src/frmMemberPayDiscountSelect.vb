' Shows the company's usable discount programs in a checkable list and works out the total
' discount for an original price. The constructors store the original price and the term in
' months. The Load handler fills the list through a stored procedure and shows the price. Each
' change in the checked count recalculates the discount, which updates the discounted-price box,
' the notice text and a summary label. After OK, which needs at least one checked item, the caller
' reads the program summary and the discount total through the public getters.
Option Explicit On 
Option Strict Off

Imports NControlLibrary3

Public Class frmMemberPayDiscountSelect

    Inherits frm1ShowDialogParent

    Dim DiscountIdx As Integer = 0
    Dim OriPrice As Integer = 0
    ''' <summary>
    ''' Holds the total discount amount, not the discounted price, as last set by
    ''' fnGetDiscountPrice.
    ''' </summary>
    Dim DisPrice As Integer = 0
    ''' <summary>
    ''' Only fixed-amount discounts are multiplied by this value; percentage discounts ignore it. It
    ''' stays 1 unless the two-argument constructor sets it.
    ''' </summary>
    Dim intTermMonth As Integer = 1

    ''' <summary>
    ''' Leaves OriPrice at 0, so Load disables both price boxes.
    ''' </summary>
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
    End Sub

    Public Sub New(InOriPrice As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        OriPrice = InOriPrice
    End Sub

    Public Sub New(InOriPrice As Integer, InTermMonth As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        OriPrice = InOriPrice
        intTermMonth = InTermMonth
    End Sub

    Private Sub frmMemberPayDiscountSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call sbUpdateDiscountProgram()

        '원금액이 넘어오지 않았으면 편집불가처리...
        If OriPrice = 0 Then
            txtOriPrice.Enabled = False
            txtDisPrice.Enabled = False
        Else
            txtOriPrice.SetMoneyValue = CStr(OriPrice)
            txtDisPrice.SetMoneyValue = CStr(OriPrice)
        End If

        lblProgramName.Visible = False
        txtProgramMessage.Visible = True
        txtProgramMessage.ActionPoint = True
    End Sub

    ''' <summary>
    ''' Refills lvDiscount from SP_DISCOUNTPROGRAM_SELECT, limited to usable programs for
    ''' VAR_COMPANY_KEY. fnGetDiscountPrice reads the columns built here by index: SubItems(1).Tag
    ''' holds the rate or amount, SubItems(2).Tag the thousand-cut flag, and SubItems(3) the type
    ''' marker.
    ''' </summary>
    Private Sub sbUpdateDiscountProgram()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            '----------------------------------------------------------------------------
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_DISCOUNTPROGRAM_SELECT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@UseOnlyTF", SqlDbType.Bit).Value = True
                End With
                dr = .ExecuteReader
            End With

            With lvDiscount
                .BeginUpdate()
                .Items.Clear()
                If dr.HasRows = True Then
                    Do While dr.Read
                        With .Items.Add(dr("ProgramName"), 0)
                            .UseItemStyleForSubItems = False
                            .Tag = dr("Idx")

                            '유.무료 추가...
                            If Not dr("RateType") Then
                                ' A false RateType means a fixed amount in won; a true one means a
                                ' percentage.
                                .SubItems.Add(dr("DiscountRate").ToString() & "원").Tag = dr("DiscountRate").ToString()
                            Else
                                .SubItems.Add(dr("DiscountRate").ToString() & "%").Tag = dr("DiscountRate").ToString()
                            End If

                            '수강료 자리 절사 할 경우 (1,2,3,4,5,6,7,8,9)
                            If dr("ThousandCutTF") Then
                                .SubItems.Add("○").Tag = True
                            Else
                                .SubItems.Add("×", Color.Red, Color.White, VARS_PRINT.DEFAULT_FONT).Tag = False
                            End If

                            'Count타입 추가 수강료가 월 단위니까 일정기간 할인(ex 3개월 100%) 할 경우 횟수 - 아이템 추가
                            If Not dr("RateType") Then
                                ' "1" marks a fixed-amount program, which fnGetDiscountPrice
                                ' multiplies by the term in months; "0" marks a percentage.
                                .SubItems.Add("1")
                            Else
                                .SubItems.Add("0")
                            End If
                        End With
                    Loop
                End If

                dr.Close()
            End With
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' Runs even after an error, so the shared connection is closed and list painting and
            ' the cursor are restored.
            strConn.Close()
            lvDiscount.EndUpdate()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub lvDiscount_CheckedCountChange(CheckedCount As Integer) Handles lvDiscount.CheckedCountChange
        '버그때문에 등록...
        Call fnGetDiscountPrice(OriPrice)
    End Sub

    ''' <summary>
    ''' Sums the discounts of all checked programs against InOriPrice, which also replaces the
    ''' stored original price, and returns that total. On an error it reports it and returns the
    ''' last stored total.
    ''' </summary>
    Public Function fnGetDiscountPrice(InOriPrice As Integer) As Integer
        Dim failValue As Integer = 0
        Dim totDisCount As Integer = 0
        Dim DisCount As Integer = 0

        Try
            OriPrice = InOriPrice

            DisCount = 0
            For Each fLvItem As ListViewItem In lvDiscount.CheckedItems
                If CInt(fLvItem.SubItems(3).Text) = 1 Then
                    ' For example, a 10000 won program with a 3-month term adds 30000.
                    totDisCount += fLvItem.SubItems(1).Tag * intTermMonth
                Else
                    ' The Tag holds the rate as a string. Option Strict Off converts it, and the
                    ' Double result is rounded into the Integer.
                    DisCount = OriPrice * fLvItem.SubItems(1).Tag / 100
                    If fLvItem.SubItems(2).Tag Then
                        ' Truncates the price after discount down to a whole thousand and takes
                        ' the difference as the discount. For example, 55000 at 10% gives 5500,
                        ' leaving 49500; that is floored to 49000, so the discount becomes 6000.
                        DisCount = OriPrice - (Math.Floor((OriPrice - DisCount) / 1000) * 1000)
                    End If
                    totDisCount += DisCount
                End If
            Next

            ' This is the price after discount, shown in txtDisPrice; it goes negative if the
            ' discounts exceed the original price.
            failValue = OriPrice - totDisCount
            DisPrice = totDisCount
            txtDisPrice.Text = NControlLibrary3.DF.fnFormatComma(CStr(failValue))

            If totDisCount > 0 Then
                txtDisAmount.Text = "*" & NControlLibrary3.DF.fnFormatComma(CStr(totDisCount)) & "원 할인 적용되었습니다."
                txtDisAmount.Visible = True
            Else
                txtDisAmount.Visible = False
            End If

            If lvDiscount.CheckedItems.Count > 0 Then
                txtProgramMessage.ActionPoint = False
                txtProgramMessage.Visible = False

                lblProgramName.Text = String.Empty
                ' Up to two names are joined with commas. With three or more, for example four
                ' checked, the label shows the first name followed by "외 3종".
                Select Case lvDiscount.CheckedItems.Count
                    Case Is < 3
                        For Each fLvItem As ListViewItem In lvDiscount.CheckedItems
                            If lblProgramName.Text.Length > 0 Then lblProgramName.Text &= ", "
                            lblProgramName.Text &= fLvItem.SubItems(0).Text
                        Next
                    Case Else
                        lblProgramName.Text = lvDiscount.CheckedItems.Item(0).SubItems(0).Text & "외 " & CStr(lvDiscount.CheckedItems.Count - 1) & "종"
                End Select
                lblProgramName.Visible = True
            Else
                txtProgramMessage.ActionPoint = True
                txtProgramMessage.Visible = True

                lblProgramName.Text = String.Empty
                lblProgramName.Visible = False
            End If
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Return DisPrice
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If lvDiscount.CheckedItems.Count = 0 Then
            MsgBox("할인 프로그램을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Setting DialogResult closes the modal dialog, so the dialog only closes when something
        ' is checked.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub   'Private sub btnOK_click

    Public Function fnGetDiscountIdx() As Integer
        Return DiscountIdx
    End Function

    Public Function fnGetDiscountProgram() As String
        Return lblProgramName.Text
    End Function

    ''' <summary>
    ''' Recalculates with the stored original price and returns the total discount, not the
    ''' discounted price.
    ''' </summary>
    Public Function fnGetDiscountPrice() As Integer
        Return fnGetDiscountPrice(OriPrice)
    End Function

End Class   'public Class frmMemberPayDiscountSelect
