' Fills lvPrice with the price list when the form opens. Each row becomes one item showing the
' test name and two comma-formatted prices. The item's Tag keeps the row's division index and test
' key. A button opens a charge registration dialog as a modal window.
Imports NControlLibrary3

Public Class frmWmPriceHelp

    Private Sub frmWmPriceHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateList_WmPrice()
    End Sub

    Private Sub UpdateList_WmPrice()
        Try
            Me.Cursor = Cursors.WaitCursor

            dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_WiseMentor_TestDiv_SELECT", {})

            ' BeginUpdate is paired with EndUpdate in Finally, so the list repaints and the cursor
            ' resets even if the query or a row fails.
            lvPrice.BeginUpdate()
            lvPrice.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each drow As DataRow In dtDataTable.Rows
                    Dim lItem As ListViewItem = lvPrice.Items.Add(drow("WmTestName"), 0)
                    lItem.UseItemStyleForSubItems = False
                    lItem.Tag = New CodeItems(drow("WmDivIdx"), drow("WmTestKey"))
                    lItem.SubItems.Add(DF.fnFormatComma(drow("PriceAcademy")))
                    lItem.SubItems.Add(DF.fnFormatComma(drow("PriceTalnemex")))
                    lItem = Nothing
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvPrice.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnRecharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecharge.Click
        Try
            ' Using disposes the dialog once ShowDialog returns.
            Using dlg As New frmCfgSmsChargeReg(0)
                dlg.ShowDialog()
            End Using
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
