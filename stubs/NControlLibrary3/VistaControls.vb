' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' the VistaControls text box, button, panel, list view and label. Written from the program's callers.
Namespace VistaControls

    ''' <summary>Text box with number-only input, thousands commas, Enter events and Enter-to-Tab.</summary>
    Public Class VistaBox
        Inherits TextBox

        Public Event KeyEnter()
        Public Event KeyEnter2 As EventHandler

        Public Property InputAutoComma As Boolean
        Public Property InputDecimalPoint As Boolean
        Public Property InputMinus As Boolean
        Public Property InputNumber As Boolean
        Public Property InputPlus As Boolean
        Public Property InputRequire As Boolean
        Public Property SetBackColorChange As Boolean
        Public Property TextDefault As String = ""
        Public Property fnSetEnterToTabTF As Boolean

        Private mBackColor As Color = Color.Empty

        ''' <summary>The text without commas (what the numeric boxes hold).</summary>
        Public ReadOnly Property MoneyValue As String
            Get
                Return Text.Replace(",", "").Trim()
            End Get
        End Property

        ''' <summary>Shows a number, with commas when InputAutoComma, rounded unless InputDecimalPoint.</summary>
        Public WriteOnly Property SetMoneyValue As Object
            Set(ByVal value As Object)
                Text = FormatMoney(value)
            End Set
        End Property

        Private Function FormatMoney(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim s As String = value.ToString().Replace(",", "").Trim()
            If s = "" OrElse Not IsNumeric(s) Then Return s
            Dim d As Decimal = CDec(s)
            If Not InputDecimalPoint Then d = Math.Round(d, 0, MidpointRounding.AwayFromZero)
            Return d.ToString(If(InputAutoComma, "#,##0.##########", "0.##########"))
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode <> Keys.Enter OrElse e.Handled OrElse (Multiline AndAlso AcceptsReturn) Then Exit Sub
            e.SuppressKeyPress = True
            RaiseEvent KeyEnter()
            RaiseEvent KeyEnter2(Me, EventArgs.Empty)
            If fnSetEnterToTabTF AndAlso FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If (InputNumber OrElse InputAutoComma) AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
                If Not ((e.KeyChar = "."c AndAlso InputDecimalPoint AndAlso Not Text.Contains(".")) OrElse
                        (e.KeyChar = "-"c AndAlso InputMinus) OrElse (e.KeyChar = "+"c AndAlso InputPlus)) Then e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            If SetBackColorChange AndAlso Not [ReadOnly] Then mBackColor = BackColor : BackColor = Color.LightYellow
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If mBackColor <> Color.Empty Then BackColor = mBackColor : mBackColor = Color.Empty
            If Text = "" AndAlso TextDefault <> "" Then Text = TextDefault
            If InputAutoComma Then Text = FormatMoney(Text)
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>Button whose colour comes from ButtonColorType.</summary>
    Public Class VistaButton
        Inherits Button

        Public Enum ColorType
            Normal
            BaseColor
            Primary
            Blue
            SkyBlue
            LightBlue
            SteelBlue
            Gray
            SFGray
            Black
            BLACK2
            Green
            GreenButton
            Mint
            Purple
            Pink
            Red
            Color1
            Color2
            Color3
            ColorPattern2
            ColorType_02
            ColorType_03
            ButtonThree
            CancelColor
            ErrorReports
            V11
            gui_VIVID_DARKSLATEGRAY
        End Enum

        Private mColorType As ColorType = ColorType.Normal

        Public Property SetImageXGap As Integer
        Public Property SetImageYGap As Integer
        Public Property SetXGap As Integer
        Public Property SetYGap As Integer

        Public Property ButtonColorType As ColorType
            Get
                Return mColorType
            End Get
            Set(ByVal value As ColorType)
                mColorType = value
                Dim c As Color
                Select Case value
                    Case ColorType.Primary, ColorType.Color1 : c = Color.RoyalBlue
                    Case ColorType.SFGray, ColorType.CancelColor, ColorType.ErrorReports, ColorType.V11 : c = Color.Gainsboro
                    Case ColorType.BLACK2, ColorType.ButtonThree : c = Color.DimGray
                    Case ColorType.GreenButton, ColorType.Color2 : c = Color.SeaGreen
                    Case ColorType.Mint, ColorType.Color3 : c = Color.MediumAquamarine
                    Case ColorType.gui_VIVID_DARKSLATEGRAY : c = Color.DarkSlateGray
                    Case ColorType.ColorPattern2, ColorType.ColorType_02, ColorType.ColorType_03 : c = Color.LightSteelBlue
                    Case ColorType.Normal, ColorType.BaseColor : c = SystemColors.Control
                    Case Else : c = Color.FromName(value.ToString())
                End Select
                BackColor = c
                ForeColor = If(c.GetBrightness() < 0.45, Color.White, SystemColors.ControlText)
            End Set
        End Property
    End Class

    ''' <summary>Panel with an outline (Style3D: sunken 3D, StyleToolBar: bottom line, StyleNo/StyleNoOutLine: none).</summary>
    Public Class NgPanel
        Inherits Panel

        Public Property Style3D As Boolean
        Public Property StyleNo As Boolean
        Public Property StyleNoOutLine As Boolean
        Public Property StyleToolBar As Boolean

        Public Sub New()
            ResizeRedraw = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If StyleNo OrElse StyleNoOutLine OrElse Width < 2 OrElse Height < 2 Then Exit Sub
            If Style3D Then
                ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.SunkenOuter)
            ElseIf StyleToolBar Then
                e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height - 1, Width - 1, Height - 1)
            Else
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End If
        End Sub
    End Class

    ''' <summary>Label that turns red while ActionPoint is on, to point the user at something.</summary>
    Public Class PointLabel
        Inherits Label

        Private mAction As Boolean

        Public Property ActionPoint As Boolean
            Get
                Return mAction
            End Get
            Set(ByVal value As Boolean)
                mAction = value
                If value Then ForeColor = Color.Red Else ResetForeColor()
            End Set
        End Property
    End Class

    ''' <summary>List view with a remembered key, index selection, header-click sort, check counts and status labels.</summary>
    Public Class VistaList
        Inherits ListView

        Public Event CheckedCountChange(ByVal CheckedCount As Integer)

        Public Property AutoSizeColumn As Boolean
        Public Property AutoSort As Boolean
        Public Property AutoSortEndUpdate As Boolean
        Public Property fnSetColumnSizeSaveTF As Boolean
        Public Property vcCurrentIndex As Integer = -1
        Public Property VScrollPosition As Integer
        Public Property vcSetToolStripLavel_1WorkComplete As ToolStripItem
        Public Property vcSetToolStripLavel_2ListItemCount As ToolStripItem
        Public Property vcSetToolStripLavel_3ListCheckedCount As ToolStripItem

        Private mKey As Object
        Private mSortColumn As Integer = -1
        Private mSortDesc As Boolean

        ''' <summary>The key of the row to keep selected across reloads; empty text reads back as Nothing (no key).</summary>
        Public Property vcCurrentListItemKey As Object
            Get
                Return mKey
            End Get
            Set(ByVal value As Object)
                mKey = If(value Is Nothing OrElse value.ToString() = "", Nothing, value)
            End Set
        End Property

        ''' <summary>Selects (and shows) the row at this index; -1 clears the selection.</summary>
        Public Property vcSelectedIndex As Integer
            Get
                Return If(SelectedIndices.Count = 0, -1, SelectedIndices(0))
            End Get
            Set(ByVal value As Integer)
                SelectedItems.Clear()
                If value < 0 OrElse value >= Items.Count Then Exit Property
                Items(value).Selected = True
                Items(value).Focused = True
                Items(value).EnsureVisible()
            End Set
        End Property

        Public Function fnCtype() As CodeItems
            Return CodeItems.fnCtype(Me)
        End Function

        ''' <summary>True when a row is selected (or, for check lists asked about checked/multiple rows, checked); else tells the user.</summary>
        Public Function vcValidListSelect(Optional ByVal kind As [Enum] = Nothing, Optional ByVal strName As String = "") As Boolean
            Dim k As String = If(kind Is Nothing, "", kind.ToString().ToLower())
            Dim useChecked As Boolean = CheckBoxes AndAlso (k.Contains("check") OrElse k.Contains("chk") OrElse k.Contains("mult"))
            If If(useChecked, CheckedItems.Count, SelectedItems.Count) > 0 Then Return True
            MsgBox(If(strName = "", "항목", strName) & "을(를) " & If(useChecked, "체크", "선택") & "하여 주세요.", MsgBoxStyle.Exclamation)
            Focus()
            Return False
        End Function

        Public Sub vcSortByColumnIndex(ByVal intColumn As Integer)
            mSortDesc = (intColumn = mSortColumn) AndAlso Not mSortDesc
            mSortColumn = intColumn
            ListViewItemSorter = New ItemComparer(intColumn, mSortDesc)
            Sort()
            ListViewItemSorter = Nothing
        End Sub

        Public Sub fnSelectAll()
            SetAll(Function(it) True)
        End Sub

        Public Sub fnSelectAllCancel()
            SetAll(Function(it) False)
        End Sub

        Public Sub fnSelectInvert()
            SetAll(Function(it) Not If(CheckBoxes, it.Checked, it.Selected))
        End Sub

        Private Sub SetAll(ByVal newState As Func(Of ListViewItem, Boolean))
            BeginUpdate()
            For Each it As ListViewItem In Items
                If CheckBoxes Then it.Checked = newState(it) Else it.Selected = newState(it)
            Next
            EndUpdate()
        End Sub

        Public Shadows Sub EndUpdate()
            MyBase.EndUpdate()
            If AutoSizeColumn AndAlso Columns.Count > 0 Then AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            If vcSetToolStripLavel_1WorkComplete IsNot Nothing Then vcSetToolStripLavel_1WorkComplete.Text = "작업 완료 " & Now.ToString("HH:mm:ss")
            If vcSetToolStripLavel_2ListItemCount IsNot Nothing Then vcSetToolStripLavel_2ListItemCount.Text = "목록: " & Items.Count.ToString("#,##0") & "건"
            ShowCheckedCount()
        End Sub

        Private Sub ShowCheckedCount()
            If CheckBoxes AndAlso vcSetToolStripLavel_3ListCheckedCount IsNot Nothing Then vcSetToolStripLavel_3ListCheckedCount.Text = "체크: " & CheckedItems.Count.ToString("#,##0") & "건"
        End Sub

        Protected Overrides Sub OnItemChecked(ByVal e As ItemCheckedEventArgs)
            MyBase.OnItemChecked(e)
            ShowCheckedCount()
            RaiseEvent CheckedCountChange(CheckedItems.Count)
        End Sub

        Protected Overrides Sub OnColumnClick(ByVal e As ColumnClickEventArgs)
            MyBase.OnColumnClick(e)
            If AutoSort Then vcSortByColumnIndex(e.Column)
        End Sub

        ''' <summary>Orders rows by one column: as numbers (commas ignored) or dates when both are, else as text.</summary>
        Private Class ItemComparer
            Implements IComparer

            Private ReadOnly mCol As Integer
            Private ReadOnly mDesc As Boolean

            Public Sub New(ByVal col As Integer, ByVal desc As Boolean)
                mCol = col : mDesc = desc
            End Sub

            Private Function CellText(ByVal it As ListViewItem) As String
                Return If(mCol < it.SubItems.Count, it.SubItems(mCol).Text, "")
            End Function

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
                Dim a As String = CellText(x), b As String = CellText(y)
                Dim na As Decimal, nb As Decimal, da As Date, db As Date, r As Integer
                If Decimal.TryParse(a.Replace(",", ""), na) AndAlso Decimal.TryParse(b.Replace(",", ""), nb) Then
                    r = na.CompareTo(nb)
                ElseIf Date.TryParse(a, da) AndAlso Date.TryParse(b, db) Then
                    r = da.CompareTo(db)
                Else
                    r = String.Compare(a, b, StringComparison.CurrentCulture)
                End If
                Return If(mDesc, -r, r)
            End Function
        End Class
    End Class

End Namespace
