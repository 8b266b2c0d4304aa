' Shows the goods catalogue loaded from a stored procedure and lets the user build an order list
' from it, then closes as a dialog with OK once the user confirms the total. Selecting a catalogue
' row fills the detail panel and sets ProductIdx and isSoldOutTF, which ProductAdd checks before
' opening the item dialog. Each add or remove in lvOrder reruns CalculatePrice, which keeps
' ProductPriceSum equal to the payable total shown on screen.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports NControlLibrary3

Public Class frmProductOrderAdd
    Private dr As SqlDataReader
    ''' <summary>
    ''' The starting values block ProductAdd until a catalogue row is selected: ProductIdx 0 and
    ''' isSoldOutTF True both stop it.
    ''' </summary>
    Private OrderIdx As Integer = 0
    Private ProductIdx As Integer = 0
    Private isSoldOutTF As Boolean = True
    Private DetailPageUrl As String = ""
    ''' <summary>
    ''' After CalculatePrice this holds the total including the 10% increase, not the raw sum of
    ''' line prices.
    ''' </summary>
    Private ProductPriceSum As Integer = 0
    Private intDeliverPrice As Integer = 0

    Public Function fnGetDeliverPrice() As Integer
        Return intDeliverPrice
    End Function

    Private Sub frmProductOrderAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateList_Init()
    End Sub

    ''' <summary>
    ''' Fills lvProduct from SP_Ngram_Goods_SELECT_FOR_Sell, sums every row's SellCount into isum,
    ''' and then marks popular items in a second pass.
    ''' </summary>
    Private Sub UpdateList_Init()
        Dim isum As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Ngram_Goods_SELECT_FOR_Sell"
            cmdSQL.Parameters.Clear()
            dr = cmdSQL.ExecuteReader

            lvProduct.BeginUpdate()
            lvProduct.Items.Clear()
            If dr.HasRows Then
                While dr.Read
                    ' Column 0 is the title, column 1 the formatted price and column 2 a status
                    ' badge; other handlers read the badge text by index 2.
                    Dim liViewItem As ListViewItem = lvProduct.Items.Add(dr.Item("GoodsTitle").ToString, 0)

                    ' Without this, the red, blue and green badge colours would be overridden by
                    ' the row's TitleColor.
                    liViewItem.UseItemStyleForSubItems = False

                    liViewItem.Tag = New CLAS_MEMBER(CInt(dr.Item("GoodsIdx")), CInt(dr.Item("GoodsPrice")), CInt(dr.Item("ImageIndex")), CInt(dr.Item("SellCount")), CStr(dr.Item("GoodsDesc")), CStr(dr.Item("DetailPageUrl")))

                    liViewItem.SubItems.Add(DF.fnFormatComma(CStr(dr.Item("GoodsPrice"))) & "원")
                    liViewItem.ForeColor = Color.FromArgb(CInt(dr.Item("TitleColor")))

                    ' Sold out takes priority over recommended, so a row that is both shows only
                    ' 품절.
                    If CBool(dr.Item("SoldOutTF")) Then
                        liViewItem.SubItems.Add("품절").ForeColor = Color.Red
                    ElseIf CBool(dr.Item("TitleBoldTF")) Then
                        liViewItem.SubItems.Add("추천").ForeColor = Color.Blue
                    Else
                        liViewItem.SubItems.Add("")
                    End If

                    isum += CInt(dr.Item("SellCount"))
                End While

            End If
            dr.Close()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()

            lvProduct.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try


        Try
            For Each liViewItem As ListViewItem In lvProduct.Items
                ' Only rows with a blank badge whose sell count (prIdx4) is above the average can
                ' become 인기. With sell counts 10, 20 and 60, isum is 90 and the average is 30, so
                ' only the 60 row is marked. The "/" operator gives a Double, and an empty list
                ' skips the loop, so there is no division by zero.
                If liViewItem.SubItems.Item(2).Text.Length = 0 AndAlso CLAS_MEMBER.fnTypeCast(liViewItem.Tag).prIdx4 > CDbl(isum / lvProduct.Items.Count) Then
                    liViewItem.SubItems.Item(2).Text = "인기"
                    liViewItem.SubItems.Item(2).ForeColor = Color.Green
                End If
            Next

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Guests are rejected before any other check.
        If VAR_IS_GUEST Then
            fnMessageBox(DF.MessageType.mcNotHaveAuth, "")
            Return
        End If

        If lvOrder.Items.Count = 0 Then
            MsgBox("주문을 하고자하는 상품을 체크하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            Return
        ElseIf ProductPriceSum = 0 Then
            MsgBox("주문 금액 합계가 0원입니다. 주문 내역을 확인하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        CalculatePrice()

        If MsgBox("부가 장비 주문 신청을 하시겠습니까?" & vbCrLf & "(결제 금액: " & DF.fnFormatComma(CStr(ProductPriceSum)) & "원)", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = vbNo Then
            Return
        End If

        ' Setting DialogResult closes the modal form, after which the caller can read
        ' fnGetDeliverPrice.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnProductDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductDetail.Click
        If DetailPageUrl.Length > 0 Then
            DF.fnViewWebPage(DetailPageUrl)
        End If
    End Sub

    Private Sub btnProductAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductAdd.Click
        ProductAdd()
    End Sub

    Private Sub lvProduct_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvProduct.DoubleClick
        ProductAdd()
    End Sub

    ''' <summary>
    ''' Runs for both the add button and a double-click. It relies on the state that
    ''' lvProduct_SelectedIndexChanged leaves behind.
    ''' </summary>
    Private Sub ProductAdd()
        If ProductIdx = 0 Then
            MsgBox("상품을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        ElseIf isSoldOutTF Then
            MsgBox("해당 상품은 일시품절 중입니다. 다른 상품을 선택하여주세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        Try
            Using ls As New frmProductOrderSelectItem(ProductIdx)
            If ls.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim liViewItem As ListViewItem = lvOrder.Items.Add(ls.fnGetProductName, 0)
                ' The Tag keeps the line price second, which is the value CalculatePrice sums
                ' through prIdx2.
                liViewItem.Tag = New CLAS_MEMBER(ls.fnGetIdx, ls.fnGetProductPrice(), ls.fnGetProductAmount(), ls.fnGetProductPriceOne(), "", "")
                liViewItem.SubItems.Add(ls.fnGetProductAmount.ToString)
                liViewItem.SubItems.Add(DF.fnFormatComma(CStr(ls.fnGetProductPrice())))

                CalculatePrice()
            End If
            End Using

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub lvProduct_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvProduct.SelectedIndexChanged
        If lvProduct.SelectedItems.Count = 0 Then
            Return
        End If

        Try
            ProductIdx = CLAS_MEMBER.fnTypeCast(lvProduct.SelectedItems(0).Tag).prIdx1
            lblProductImage.ImageIndex = CLAS_MEMBER.fnTypeCast(lvProduct.SelectedItems(0).Tag).prIdx3
            lblProductTitle.Text = lvProduct.SelectedItems(0).SubItems.Item(0).Text
            lblProductDesc.Text = CLAS_MEMBER.fnTypeCast(lvProduct.SelectedItems(0).Tag).prCode1
            DetailPageUrl = CLAS_MEMBER.fnTypeCast(lvProduct.SelectedItems(0).Tag).prCode2
            ' The sold-out flag comes from the badge text, which is still 품절 because the popular
            ' pass only fills blank badges.
            isSoldOutTF = lvProduct.SelectedItems(0).SubItems.Item(2).Text = "품절"

            If DetailPageUrl.Length = 0 Then
                btnProductDetail.Enabled = False
            Else
                btnProductDetail.Enabled = True
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub lvOrder_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvOrder.DoubleClick
        Try
            If lvOrder.SelectedItems.Count > 0 Then
                ' Only the first selected order line is removed, and the total is recalculated
                ' even when nothing was selected.
                lvOrder.SelectedItems(0).Remove()
            End If

            CalculatePrice()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the totals from scratch on each call, so it is safe to call after any change to
    ''' lvOrder.
    ''' </summary>
    Private Sub CalculatePrice()
        Try
            ProductPriceSum = 0
            For Each liViewItem As ListViewItem In lvOrder.Items
                ProductPriceSum += CLAS_MEMBER.fnTypeCast(liViewItem.Tag).prIdx2
            Next

            intDeliverPrice = 0
            txtAllPrice.SetMoneyValue = CStr(ProductPriceSum)
            ' The displayed sum is raised by 10% and CInt rounds the result. For example, 10,000
            ' becomes 11,000, and that is the value shown as the payment price.
            ProductPriceSum = CInt(ProductPriceSum * 1.1)
            txtPaymentPrice.SetMoneyValue = CStr(ProductPriceSum)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

End Class
