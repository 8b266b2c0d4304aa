''' <summary>
''' A modal dialog for picking the quantity of one product by its goods index. On load it reads that
''' product's title, description, price, image and quantity limits through a stored procedure on the
''' connection strConn, then shows the order total. Each quantity change recomputes the total, and
''' OK sets the dialog result. Callers read the index, name, quantity, unit price and total through
''' the getter functions after the dialog closes.
''' </summary>
Public Class frmProductOrderSelectItem
    Inherits RaldeLin.frm1ShowDialogParent

    Dim dr As System.Data.SqlClient.SqlDataReader

    Dim intGoodsIdx As Integer = 0
    Dim intGoodsPrice As Integer = 0


    Public Sub New(ByVal InGoodsIdx As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.

        intGoodsIdx = InGoodsIdx

    End Sub


    Private Sub frmProductOrderSelectItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            'DB 열기
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Ngram_Goods_SELECT_FOR_Sell"

            With cmdSQL.Parameters
                .Clear()
                .Add("@GoodsIdx", SqlDbType.Int).Value = intGoodsIdx
            End With

            ' If several rows come back, each overwrites the controls, so the last row wins.
            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                While dr.Read()
                    With lblProductImage
                        .ImageIndex = dr("ImageIndex")
                    End With
                    lblProductName.Text = dr("GoodsTitle")
                    lblProductDesc.Text = dr("GoodsDesc")
                    lblPrice.Text = NControlLibrary3.DF.fnFormatComma(CStr(dr("GoodsPrice"))) & "원"
                    ' The unit price is stored before the quantity limits are set, because
                    ' changing them can raise ValueChanged, which reads this price.
                    intGoodsPrice = dr("GoodsPrice")
                    nudAmount.Minimum = dr("MinValue")
                    nudAmount.Maximum = dr("MaxValue")
                    nudAmount.Increment = dr("StepValue")
                    nudAmount.Value = dr("DefaultValue")
                End While
            End If
            dr.Close()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' This runs even when the load fails or finds no row; the price is then 0, so the total
        ' shows 0.
        UpdateInfo_Price()

    End Sub

    Private Sub nudCount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAmount.ValueChanged
        UpdateInfo_Price()
    End Sub

    Private Sub UpdateInfo_Price()
        ' For example, a price of 1500 and a quantity of 3 give 4500.
        txtOrderPriceSum.SetMoneyValue = intGoodsPrice * nudAmount.Value
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        UpdateInfo_Price()

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Function fnGetIdx() As Integer
        fnGetIdx = intGoodsIdx
    End Function

    Public Function fnGetProductName() As String
        fnGetProductName = lblProductName.Text
    End Function

    Public Function fnGetProductAmount() As Integer
        fnGetProductAmount = nudAmount.Value
    End Function

    Public Function fnGetProductPrice() As Integer
        ' Returns the total held in the text box, not a fresh product of price and quantity.
        fnGetProductPrice = txtOrderPriceSum.MoneyValue
    End Function

    Public Function fnGetProductPriceOne() As Integer
        fnGetProductPriceOne = intGoodsPrice
    End Function

End Class
