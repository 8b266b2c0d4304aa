' Edits the discount and credit card lists: each list has add, modify (button or double-click) and
' remove actions, and every path that changes data reloads its list afterwards. Add and modify
' open the same dialog, with no key for a new record or with the selected item's key for an
' existing one. The list is reloaded only when the dialog returns OK. The OK button validates the
' form before setting its result.
Partial Public Class frmCfgBasic
    Inherits RaldeLin.frm1ShowDialogParent

    ' 할인 관련
#Region "Discount"
    ''' <summary>
    ''' Each dialog is disposed by its Using block, so cancelling simply drops it and leaves the
    ''' list as it was.
    ''' </summary>
    Private Sub btnDiscountAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnDiscountAdd.Click
        Using dlg As New frmCfgDiscountAdd

        If dlg.ShowDialog() = dialogResult.OK Then
            Call lfnUpdateList_Discount(lvDiscount)
        End If
        End Using
    End Sub
    Private Sub btnDiscountModify_Click(sender As System.Object, e As System.EventArgs) Handles btnDiscountModify.Click
        DiscountModify()
    End Sub
    Private Sub lvDiscount_DoubleClick(sender As Object, e As System.EventArgs) Handles lvDiscount.DoubleClick
        DiscountModify()
    End Sub
    ''' <summary>
    ''' Zero from vcCurrentListItemKey is taken to mean nothing is selected.
    ''' </summary>
    Private Sub DiscountModify()
        If lvDiscount.vcCurrentListItemKey = 0 Then
            MsgBox("수정할 할인 프로그램을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' Passing the key opens the dialog on that existing record.
        Using dlg As New frmCfgDiscountAdd(lvDiscount.vcCurrentListItemKey)

        If dlg.ShowDialog() = dialogResult.OK Then
            Call lfnUpdateList_Discount(lvDiscount)
        End If
        End Using
    End Sub
    Private Sub btnDiscountRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnDiscountRemove.Click
        If lvDiscount.vcCurrentListItemKey = 0 Then
            MsgBox("삭제할 할인 프로그램을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A false answer from the confirmation prompt stops the delete before anything is removed.
        If Not fnMessageBox(DF.MessageType.Delete, "") Then Exit Sub

        ' The selected item's Tag is what gets deleted, and the list reloads only if the delete
        ' returns True.
        If lfnDeleteDiscount(lvDiscount.SelectedItems(0).Tag) Then
            Call lfnUpdateList_Discount(lvDiscount)
        End If
    End Sub
#End Region


#Region "Credit Card"
    Private Sub btnCreditCardAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnCreditCardAdd.Click
        Using dlg As New frmCfgCardAdd

        If dlg.ShowDialog() = DialogResult.OK Then
            Call lfnUpdateList_Card(lvCard)
        End If
        End Using
    End Sub
    Private Sub btnCreditCardModify_Click(sender As System.Object, e As System.EventArgs) Handles btnCreditCardModify.Click
        CardModify()
    End Sub

    Private Sub lvCard_DoubleClick(sender As Object, e As System.EventArgs) Handles lvCard.DoubleClick
        CardModify()
    End Sub

    ''' <summary>
    ''' Follows the same flow as DiscountModify, but for cards.
    ''' </summary>
    Private Sub CardModify()
        If lvCard.vcCurrentListItemKey = 0 Then
            MsgBox("수정할 신용카드를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        Using dlg As New frmCfgCardAdd(lvCard.vcCurrentListItemKey)

        If dlg.ShowDialog() = DialogResult.OK Then
            Call lfnUpdateList_Card(lvCard)
        End If
        End Using
    End Sub

    Private Sub btnCreditCardRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnCreditCardRemove.Click
        If lvCard.vcCurrentListItemKey = 0 Then
            MsgBox("삭제할 신용카드를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Not fnMessageBox(DF.MessageType.Delete, "") Then Exit Sub

        ' The card list reloads only after a delete that returns True.
        If lfnDeleteCard(lvCard.SelectedItems(0).Tag) Then
            Call lfnUpdateList_Card(lvCard)
        End If
    End Sub
#End Region


    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' The button is disabled during validation to block repeat clicks, then enabled again on
        ' both exits.
        btnOK.Enabled = False

        If Not lfnDataVelidate() Then
            btnOK.Enabled = True
            Exit Sub
        End If

        ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK to the
        ' caller.
        DialogResult = Windows.Forms.DialogResult.OK

        btnOK.Enabled = True
    End Sub
End Class
