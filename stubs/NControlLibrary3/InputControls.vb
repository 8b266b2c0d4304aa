' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' the input user controls (date range, phone, resident number, e-mail, password level, stars,
' month calendar, birthday). Written from the program's callers.
Imports System.Text.RegularExpressions

''' <summary>Helpers the input controls share.</summary>
Friend Module InputHelper
    Friend Function Digits(ByVal s As Object) As String
        If s Is Nothing OrElse IsDBNull(s) Then Return ""
        Return Regex.Replace(s.ToString(), "[^0-9]", "")
    End Function

    Friend Sub EnterToTab(ByVal ctl As Control, ByVal e As KeyEventArgs, ByVal onTF As Boolean)
        If Not onTF OrElse e.KeyCode <> Keys.Enter OrElse ctl.FindForm() Is Nothing Then Exit Sub
        e.SuppressKeyPress = True
        ctl.FindForm().SelectNextControl(ctl, True, True, True, True)
    End Sub

End Module

''' <summary>A date, or a from/to range, with previous/next term buttons. The date unit (day, month or year)
''' is the finest field of fnSetCustomFormat; without SetViewTermEnabled the range is that one unit.</summary>
Public Class NControlDateTermPicker
    Inherits UserControl

    Public Enum PreNextTermDiv
        Day = 0
        Week = 1
        W = 1
        WeeklyMove = 1
        Month12 = 2
        ShowPreNextYearMonthV = 2
        Month = 3
        월 = 3
        월간 = 3
        OneMonth = 3
        PreNextTermMonth = 3
        ModiNext1MonthFromSelectedDate = 3
        Second = 3
    End Enum

    Public Event DateValueChanged()

    Private WithEvents dtpStart As New DateTimePicker With {.Format = DateTimePickerFormat.Custom}
    Private WithEvents dtpEnd As New DateTimePicker With {.Format = DateTimePickerFormat.Custom}
    Private WithEvents btnPrev As New Button With {.Text = "◀"}
    Private WithEvents btnNext As New Button With {.Text = "▶"}
    Private lblTo As New Label With {.Text = "~", .TextAlign = ContentAlignment.MiddleCenter}
    Private mFormat As String = "yyyy-MM-dd"
    Private mViewTerm As Boolean = True
    Private mDefaultTerm As Boolean
    Private mBusy As Boolean

    Public Property SetPreNextTerm As PreNextTermDiv = PreNextTermDiv.Month
    Public Property SetMaxTerm As Integer = 12
    Public Property SetCalendarEnentEnabled As Boolean
    Public Property fnSetCustomFormatUseTF As Boolean
    Public Property fnSetEnterToTabTF As Boolean

    Public Sub New()
        Controls.AddRange(New Control() {btnPrev, dtpStart, lblTo, dtpEnd, btnNext})
        fnSetCustomFormat = mFormat
        Size = New Size(240, 21)
    End Sub

    Public Property fnSetCustomFormat As String
        Get
            Return mFormat
        End Get
        Set(ByVal value As String)
            mFormat = If(String.IsNullOrEmpty(value), "yyyy-MM-dd", value)
            dtpStart.CustomFormat = mFormat
            dtpEnd.CustomFormat = mFormat
        End Set
    End Property

    Public Property SetViewTermEnabled As Boolean
        Get
            Return mViewTerm
        End Get
        Set(ByVal value As Boolean)
            mViewTerm = value
            PerformLayout()
        End Set
    End Property

    ''' <summary>True starts the range one term before the end date.</summary>
    Public Property SetViewDefaultTerm As Boolean
        Get
            Return mDefaultTerm
        End Get
        Set(ByVal value As Boolean)
            mDefaultTerm = value
            If value Then SetDates(AddTerm(dtpEnd.Value, -1, TermStep()), dtpEnd.Value, False)
        End Set
    End Property

    Public WriteOnly Property fnSetStartDate As Date
        Set(ByVal value As Date)
            SetDates(value, If(mViewTerm AndAlso dtpEnd.Value >= value, dtpEnd.Value, value))
        End Set
    End Property

    Public Function fnGetStartDate() As Date
        Return UnitStart(dtpStart.Value)
    End Function

    Public Function fnGetEndDate() As Date
        Return AddTerm(UnitStart(If(mViewTerm, dtpEnd.Value, dtpStart.Value)), 1, FormatUnit()).AddSeconds(-1)
    End Function

    ''' <summary>The format's unit: "d" day, "M" month, else year.</summary>
    Private Function FormatUnit() As PreNextTermDiv
        If mFormat.Contains("d") Then Return PreNextTermDiv.Day
        If mFormat.Contains("M") Then Return PreNextTermDiv.Month
        Return PreNextTermDiv.Month12
    End Function

    Private Function UnitStart(ByVal d As Date) As Date
        Select Case FormatUnit()
            Case PreNextTermDiv.Day : Return d.Date
            Case PreNextTermDiv.Month : Return New Date(d.Year, d.Month, 1)
            Case Else : Return New Date(d.Year, 1, 1)
        End Select
    End Function

    ''' <summary>One press of previous/next moves a range by its term, a single date by its format unit.</summary>
    Private Function TermStep() As PreNextTermDiv
        If mViewTerm Then Return SetPreNextTerm
        Return FormatUnit()
    End Function

    Private Shared Function AddTerm(ByVal d As Date, ByVal n As Integer, ByVal unit As PreNextTermDiv) As Date
        Select Case unit
            Case PreNextTermDiv.Day : Return d.AddDays(n)
            Case PreNextTermDiv.Week : Return d.AddDays(7 * n)
            Case PreNextTermDiv.Month12 : Return d.AddYears(n)
            Case Else : Return d.AddMonths(n)
        End Select
    End Function

    Private Sub SetDates(ByVal s As Date, ByVal e As Date, Optional ByVal raise As Boolean = True)
        mBusy = True
        dtpStart.Value = s
        dtpEnd.Value = e
        mBusy = False
        If raise Then RaiseEvent DateValueChanged()
    End Sub

    Private Sub MoveTerm(ByVal n As Integer)
        Dim u As PreNextTermDiv = TermStep()
        SetDates(AddTerm(dtpStart.Value, n, u), AddTerm(dtpEnd.Value, n, u))
    End Sub

    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click
        MoveTerm(-1)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        MoveTerm(1)
    End Sub

    Private Sub dtp_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpStart.ValueChanged, dtpEnd.ValueChanged
        If mBusy Then Exit Sub
        ' a range never runs backwards: the other end follows
        If dtpStart.Value > dtpEnd.Value Then
            If sender Is dtpStart Then SetDates(dtpStart.Value, dtpStart.Value) Else SetDates(dtpEnd.Value, dtpEnd.Value)
        Else
            RaiseEvent DateValueChanged()
        End If
    End Sub

    Private Sub dtp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtpStart.KeyDown, dtpEnd.KeyDown
        EnterToTab(Me, e, fnSetEnterToTabTF)
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Dim h As Integer = Height, b As Integer = Math.Min(20, Width \ 8)
        btnPrev.SetBounds(0, 0, b, h)
        btnNext.SetBounds(Width - b, 0, b, h)
        lblTo.Visible = mViewTerm : dtpEnd.Visible = mViewTerm
        If mViewTerm Then
            Dim w As Integer = Math.Max(10, (Width - 2 * b - 14) \ 2)
            dtpStart.SetBounds(b, 0, w, h)
            lblTo.SetBounds(b + w, 0, 14, h)
            dtpEnd.SetBounds(b + w + 14, 0, w, h)
        Else
            dtpStart.SetBounds(b, 0, Math.Max(10, Width - 2 * b), h)
        End If
    End Sub
End Class

''' <summary>Phone number box: keeps digits, shows them with dashes, validates by NumberType.</summary>
Public Class NControlPhoneValue
    Inherits UserControl

    Public Enum InputType
        OnlyNumber = 0
        Mobile = 1
        Phone = 2
        Tel = 3
        Fax = 4
        PhoneNumber = 5
        PhoneNumberType = 6
    End Enum

    Private WithEvents txt As New TextBox With {.MaxLength = 13}
    Private mType As InputType = InputType.Phone

    Public Property fnSetEnterToTabTF As Boolean
    Public Property fnSetLocalCodeDirectTF As Boolean

    Public Sub New()
        txt.Dock = DockStyle.Fill
        Controls.Add(txt)
        Size = New Size(144, 21)
    End Sub

    Public Property NumberType As InputType
        Get
            Return mType
        End Get
        Set(ByVal value As InputType)
            mType = value
            txt.Text = Shape(txt.Text)
        End Set
    End Property

    Public Property fnNumberType As InputType
        Get
            Return NumberType
        End Get
        Set(ByVal value As InputType)
            NumberType = value
        End Set
    End Property

    Public Property fnReadOnly As Boolean
        Get
            Return txt.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txt.ReadOnly = value
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            Return txt.Text
        End Get
        Set(ByVal value As String)
            txt.Text = Shape(value)
        End Set
    End Property

    Public Property SetNumber As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public Property fnSetNumber As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public ReadOnly Property GetOnlyNumber As String
        Get
            Return Digits(txt.Text)
        End Get
    End Property

    Public ReadOnly Property fnGetOnlyNumber As String
        Get
            Return Digits(txt.Text)
        End Get
    End Property

    Public ReadOnly Property fnGetNumberWithSymbol As String
        Get
            Return FormatPhone(Digits(txt.Text))
        End Get
    End Property

    ''' <summary>False (after telling the user and focusing the box) unless the number fits NumberType.</summary>
    Public Function fnValidInput(ByVal strName As String, ByVal strJosa As String) As Boolean
        Dim d As String = Digits(txt.Text), ok As Boolean
        Select Case mType
            Case InputType.OnlyNumber : ok = d.Length > 0
            Case InputType.Mobile : ok = Regex.IsMatch(d, "^01[016789][0-9]{7,8}$")
            Case Else : ok = Regex.IsMatch(d, "^(0[0-9]{8,10}|1[5-9][0-9]{6})$")
        End Select
        If Not ok Then
            MsgBox(strName & strJosa & " 정확히 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txt.Focus()
        End If
        Return ok
    End Function

    Private Function Shape(ByVal s As String) As String
        Return If(mType = InputType.OnlyNumber, Digits(s), FormatPhone(Digits(s)))
    End Function

    ''' <summary>02-xxx(x)-xxxx, 0xx-xxx(x)-xxxx, 1xxx-xxxx or xxx(x)-xxxx.</summary>
    Friend Shared Function FormatPhone(ByVal d As String) As String
        Dim head As String = ""
        If d.StartsWith("02") Then
            head = "02" : d = d.Substring(2)
        ElseIf d.StartsWith("0") AndAlso d.Length > 3 Then
            head = d.Substring(0, 3) : d = d.Substring(3)
        End If
        If d.Length >= 7 AndAlso d.Length <= 8 Then d = d.Substring(0, d.Length - 4) & "-" & d.Substring(d.Length - 4)
        Return If(head = "", d, head & If(d = "", "", "-" & d))
    End Function

    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "-"c Then e.Handled = True
    End Sub

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt.KeyDown
        EnterToTab(Me, e, fnSetEnterToTabTF)
    End Sub

    Private Sub txt_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txt.Leave
        txt.Text = Shape(txt.Text)
    End Sub
End Class

''' <summary>Resident registration number in two boxes (6 + 7 digits) with its check digit, birth date and sex.</summary>
Public Class NControlJumin
    Inherits UserControl

    Private WithEvents txt1 As New TextBox With {.MaxLength = 6}
    Private WithEvents txt2 As New TextBox With {.MaxLength = 7}
    Private lblDash As New Label With {.Text = "-", .TextAlign = ContentAlignment.MiddleCenter}

    Public Property fnSetEnterToTabTF As Boolean
    Public Property fnSetReadNameCheckTF As Boolean
    ''' <summary>Set to the male/female code of the number ("1"/"0") once it is complete.</summary>
    Public Property fnSetSexCombo As ComboBox
    ''' <summary>The name that goes with the number.</summary>
    Public Property fnSetTextBox As TextBox

    Public Sub New()
        Controls.AddRange(New Control() {txt1, lblDash, txt2})
        Size = New Size(242, 24)
    End Sub

    Public Property fnSetPasswordModeTF As Boolean
        Get
            Return txt2.PasswordChar <> Nothing
        End Get
        Set(ByVal value As Boolean)
            txt2.PasswordChar = If(value, "*"c, Nothing)
        End Set
    End Property

    Public Property fnReadOnly As Boolean
        Get
            Return txt1.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txt1.ReadOnly = value : txt2.ReadOnly = value
        End Set
    End Property

    Public Property fnSetJuminValue As String
        Get
            Return fnGetJuminValue14
        End Get
        Set(ByVal value As String)
            Dim d As String = Digits(value)
            txt1.Text = Strings.Left(d, 6)
            txt2.Text = Mid(d & " ", 7).Trim()
            SetSex()
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            Return fnGetJuminValue14
        End Get
        Set(ByVal value As String)
            fnSetJuminValue = value
        End Set
    End Property

    Public ReadOnly Property fnGetJuminValue13 As String
        Get
            Return txt1.Text & txt2.Text
        End Get
    End Property

    Public ReadOnly Property fnGetJuminValue14 As String
        Get
            Return If(txt1.Text & txt2.Text = "", "", txt1.Text & "-" & txt2.Text)
        End Get
    End Property

    ''' <summary>13 digits whose last is the check digit of the first 12 (weights 2..9,2..5).</summary>
    Public ReadOnly Property fnGetValidNumberTF As Boolean
        Get
            Dim d As String = fnGetJuminValue13
            If Not Regex.IsMatch(d, "^[0-9]{13}$") OrElse fnGetBirthDate = Nothing Then Return False
            Dim sum As Integer = 0
            For i As Integer = 0 To 11
                sum += CInt(d.Substring(i, 1)) * (i Mod 8 + 2)
            Next
            Return (11 - sum Mod 11) Mod 10 = CInt(d.Substring(12, 1))
        End Get
    End Property

    ''' <summary>Stands in for the real-name check: a name is entered and the number is valid.</summary>
    Public ReadOnly Property fnGetValidNameTF As Boolean
        Get
            Return fnSetTextBox IsNot Nothing AndAlso fnSetTextBox.Text.Trim() <> "" AndAlso fnGetValidNumberTF
        End Get
    End Property

    ''' <summary>The birth date (century from the 7th digit), or Nothing when there is none.</summary>
    Public ReadOnly Property fnGetBirthDate As Date
        Get
            Dim d As String = fnGetJuminValue13
            If d.Length < 7 Then Return Nothing
            Dim century As Integer
            Select Case d(6)
                Case "1"c, "2"c, "5"c, "6"c : century = 1900
                Case "3"c, "4"c, "7"c, "8"c : century = 2000
                Case Else : century = 1800
            End Select
            Dim r As Date
            If Date.TryParseExact((century + CInt(d.Substring(0, 2))).ToString() & d.Substring(2, 4), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, r) Then Return r
            Return Nothing
        End Get
    End Property

    Private Sub SetSex()
        If fnSetSexCombo Is Nothing OrElse txt2.Text = "" Then Exit Sub
        Dim code As String = If("13579".Contains(txt2.Text(0)), "1", "0")
        For i As Integer = 0 To fnSetSexCombo.Items.Count - 1
            Dim c As CodeItems = CodeItems.fnCtype(fnSetSexCombo.Items(i))
            If c IsNot Nothing AndAlso (Convert.ToString(c.TextData) = code OrElse Convert.ToString(c.CodeData) = code) Then fnSetSexCombo.SelectedIndex = i : Exit Sub
        Next
    End Sub

    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt1.KeyPress, txt2.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt1.KeyDown, txt2.KeyDown
        If sender Is txt1 AndAlso e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : txt2.Focus() Else EnterToTab(Me, e, fnSetEnterToTabTF)
    End Sub

    Private Sub txt1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt1.TextChanged
        If txt1.Focused AndAlso txt1.TextLength = 6 Then txt2.Focus()
    End Sub

    Private Sub txt2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt2.TextChanged
        If txt2.TextLength = 7 Then SetSex()
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Dim w As Integer = Math.Max(10, (Width - 14) \ 2)
        txt1.SetBounds(0, 0, w, Height)
        lblDash.SetBounds(w, 0, 14, Height)
        txt2.SetBounds(w + 14, 0, w, Height)
    End Sub
End Class

''' <summary>E-mail address as user id "@" mail server (typed or picked).</summary>
Public Class NcontrolEmailValue
    Inherits UserControl

    Private WithEvents txtId As New TextBox With {.MaxLength = 50}
    Private WithEvents cboServer As New ComboBox
    Private lblAt As New Label With {.Text = "@", .TextAlign = ContentAlignment.MiddleCenter}

    Public Property fnSetEnterToTabTF As Boolean

    Public Sub New()
        cboServer.Items.AddRange(New Object() {"naver.com", "daum.net", "hanmail.net", "gmail.com", "nate.com"})
        Controls.AddRange(New Control() {txtId, lblAt, cboServer})
        Size = New Size(347, 22)
    End Sub

    Public Property SetUserID As String
        Get
            Return txtId.Text.Trim()
        End Get
        Set(ByVal value As String)
            txtId.Text = value
        End Set
    End Property

    Public Property fnSetUserID As String
        Get
            Return SetUserID
        End Get
        Set(ByVal value As String)
            SetUserID = value
        End Set
    End Property

    Public Property SetMailServer As String
        Get
            Return cboServer.Text.Trim()
        End Get
        Set(ByVal value As String)
            cboServer.Text = value
        End Set
    End Property

    Public Property fnSetMailServer As String
        Get
            Return SetMailServer
        End Get
        Set(ByVal value As String)
            SetMailServer = value
        End Set
    End Property

    ''' <summary>"id@server", or "" when no id is entered.</summary>
    Public Property SetEmailAddress As String
        Get
            If SetUserID = "" Then Return ""
            Return SetUserID & If(SetMailServer = "", "", "@" & SetMailServer)
        End Get
        Set(ByVal value As String)
            Dim p As Integer = If(value, "").IndexOf("@"c)
            SetUserID = If(p < 0, If(value, ""), value.Substring(0, p))
            SetMailServer = If(p < 0, "", value.Substring(p + 1))
        End Set
    End Property

    Public Property fnSetEmailAddress As String
        Get
            Return SetEmailAddress
        End Get
        Set(ByVal value As String)
            SetEmailAddress = value
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            Return SetEmailAddress
        End Get
        Set(ByVal value As String)
            SetEmailAddress = value
        End Set
    End Property

    Private Sub ctl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtId.KeyDown, cboServer.KeyDown
        EnterToTab(Me, e, fnSetEnterToTabTF)
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Dim w As Integer = Math.Max(10, (Width - 20) \ 2)
        txtId.SetBounds(0, 0, w, Height)
        lblAt.SetBounds(w, 0, 20, Height)
        cboServer.SetBounds(w + 20, 0, w, Height)
    End Sub
End Class

''' <summary>Shows how strong the password in SetTextBox is.</summary>
Public Class NControlPasswordLevel
    Inherits UserControl

    Private lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
    Private WithEvents mBox As TextBox

    Public Sub New()
        Controls.Add(lbl)
        Size = New Size(160, 21)
    End Sub

    Public Property SetTextBox As TextBox
        Get
            Return mBox
        End Get
        Set(ByVal value As TextBox)
            mBox = value
            ShowLevel()
        End Set
    End Property

    ''' <summary>Kinds of characters used (upper, lower, digit, other).</summary>
    Private Function Kinds() As Integer
        Dim s As String = If(mBox Is Nothing, "", mBox.Text)
        Return -CInt(s.Any(AddressOf Char.IsUpper)) - CInt(s.Any(AddressOf Char.IsLower)) -
               CInt(s.Any(AddressOf Char.IsDigit)) - CInt(s.Any(Function(c) Not Char.IsLetterOrDigit(c)))
    End Function

    ''' <summary>True for at least 10 characters of at least three kinds.</summary>
    Public Function PasswordLevelCheck() As Boolean
        Return mBox IsNot Nothing AndAlso mBox.TextLength >= 10 AndAlso Kinds() >= 3
    End Function

    Private Sub ShowLevel() Handles mBox.TextChanged
        If mBox Is Nothing OrElse mBox.TextLength = 0 Then lbl.Text = "" : Exit Sub
        If PasswordLevelCheck() Then
            lbl.Text = "보안수준: 높음" : lbl.ForeColor = Color.Green
        ElseIf mBox.TextLength >= 8 AndAlso Kinds() >= 2 Then
            lbl.Text = "보안수준: 보통" : lbl.ForeColor = Color.DarkOrange
        Else
            lbl.Text = "보안수준: 낮음" : lbl.ForeColor = Color.Red
        End If
    End Sub
End Class

''' <summary>0 to 5 stars; a click on a star sets Value.</summary>
Public Class NControlStarValue
    Inherits UserControl

    Private mValue As Integer

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
        Size = New Size(152, 24)
    End Sub

    Public Property Value As Integer
        Get
            Return mValue
        End Get
        Set(ByVal v As Integer)
            mValue = Math.Max(0, Math.Min(5, v))
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim w As Single = Width / 5.0F
        Using f As New Font(Font.FontFamily, Math.Max(6.0F, Math.Min(w, Height) * 0.6F), GraphicsUnit.Pixel)
            For i As Integer = 0 To 4
                e.Graphics.DrawString(If(i < mValue, "★", "☆"), f, Brushes.Orange, i * w, 0)
            Next
        End Using
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        Dim n As Integer = CInt(Math.Floor(e.X / (Width / 5.0))) + 1
        Value = If(n = mValue, n - 1, n)
    End Sub
End Class

''' <summary>Month calendar that shows items on their days; a click on a day sets fnSetDate and raises CarCellClick.</summary>
Public Class NControlCalendarMini
    Inherits UserControl

    Public Event CarCellClick()

    Private Class DayItem
        Public [When] As Date, Key As Object, Text As String, Tip As String, Image As Integer
    End Class

    Private ReadOnly mItems As New List(Of DayItem)
    Private mDate As Date = Today
    Private ReadOnly mTip As New ToolTip

    Public Property fnSetImageList As ImageList

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
        Size = New Size(504, 232)
    End Sub

    ''' <summary>The shown month's chosen day.</summary>
    Public Property fnSetDate As Date
        Get
            Return mDate
        End Get
        Set(ByVal value As Date)
            mDate = value.Date
            Invalidate()
        End Set
    End Property

    Public Sub fnItemAdd(ByVal dtDate As Date, ByVal objKey As Object, ByVal strText As String, ByVal strToolTip As String, ByVal intImageIndex As Integer)
        mItems.Add(New DayItem With {.[When] = dtDate, .Key = objKey, .Text = strText, .Tip = strToolTip, .Image = intImageIndex})
        Invalidate()
    End Sub

    Public Sub fnItemClear()
        mItems.Clear()
        Invalidate()
    End Sub

    Private ReadOnly Property FirstCell As Date
        Get
            Dim first As New Date(mDate.Year, mDate.Month, 1)
            Return first.AddDays(-CInt(first.DayOfWeek))
        End Get
    End Property

    Private Function CellRect(ByVal i As Integer) As Rectangle
        Dim cw As Integer = Width \ 7, ch As Integer = (Height - 18) \ 6
        Return New Rectangle((i Mod 7) * cw, 18 + (i \ 7) * ch, cw, ch)
    End Function

    Private Function CellAt(ByVal p As Point) As Integer
        For i As Integer = 0 To 41
            If CellRect(i).Contains(p) Then Return i
        Next
        Return -1
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics, names() As String = {"일", "월", "화", "수", "목", "금", "토"}
        For c As Integer = 0 To 6
            g.DrawString(names(c), Font, If(c = 0, Brushes.Red, If(c = 6, Brushes.Blue, Brushes.Black)), c * (Width \ 7) + 2, 2)
        Next
        For i As Integer = 0 To 41
            Dim d As Date = FirstCell.AddDays(i), r As Rectangle = CellRect(i)
            If d = mDate Then g.FillRectangle(Brushes.LightYellow, r)
            g.DrawRectangle(Pens.Silver, r)
            g.DrawString(d.Day.ToString(), Font, If(d.Month = mDate.Month, Brushes.Black, Brushes.Gray), r.X + 2, r.Y + 2)
            Dim y As Integer = r.Y + Font.Height + 2
            For Each it As DayItem In mItems.Where(Function(x) x.[When].Date = d)
                If fnSetImageList IsNot Nothing AndAlso it.Image >= 0 AndAlso it.Image < fnSetImageList.Images.Count Then g.DrawImage(fnSetImageList.Images(it.Image), r.X + 2, y, 12, 12)
                g.DrawString(it.Text, Font, Brushes.DarkBlue, New RectangleF(r.X + 14, y, r.Width - 16, Font.Height))
                y += Font.Height
            Next
        Next
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim i As Integer = CellAt(e.Location)
        Dim tip As String = If(i < 0, "", String.Join(vbNewLine, mItems.Where(Function(x) x.[When].Date = FirstCell.AddDays(i)).Select(Function(x) x.Tip)))
        If mTip.GetToolTip(Me) <> tip Then mTip.SetToolTip(Me, tip)
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        Dim i As Integer = CellAt(e.Location)
        If i < 0 Then Exit Sub
        fnSetDate = FirstCell.AddDays(i)
        RaiseEvent CarCellClick()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then mTip.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

''' <summary>Birthday as year, month, day and solar/lunar (fnGetSunTF True = solar).</summary>
Public Class NControlBirthday
    Inherits UserControl

    Private WithEvents txtYear As New TextBox With {.MaxLength = 4}
    Private WithEvents txtMonth As New TextBox With {.MaxLength = 2}
    Private WithEvents txtDay As New TextBox With {.MaxLength = 2}
    Private WithEvents cboSun As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}

    Public Property fnSetEnterToTabTF As Boolean
    Public Property fnSetSplitChar As String = "-"

    Public Sub New()
        cboSun.Items.AddRange(New Object() {"양력", "음력"})
        cboSun.SelectedIndex = 0
        Controls.AddRange(New Control() {txtYear, txtMonth, txtDay, cboSun})
        Size = New Size(232, 21)
    End Sub

    Public WriteOnly Property fnSetDate As Date
        Set(ByVal value As Date)
            If value = Nothing Then Exit Property
            txtYear.Text = value.Year.ToString()
            txtMonth.Text = value.ToString("MM")
            txtDay.Text = value.ToString("dd")
            fnSetSunTF = True
        End Set
    End Property

    Public WriteOnly Property fnSetYear As Object
        Set(ByVal value As Object)
            Dim d As String = Digits(value)
            txtYear.Text = If(d = "" OrElse Val(d) = 0, "", d)
        End Set
    End Property

    Public ReadOnly Property fnGetYear As Integer
        Get
            Return CInt(Val(txtYear.Text))
        End Get
    End Property

    ''' <summary>Month and day joined by fnSetSplitChar ("" when neither is entered).</summary>
    Public ReadOnly Property fnGetMonthDay As String
        Get
            If txtMonth.Text = "" AndAlso txtDay.Text = "" Then Return ""
            Return CInt(Val(txtMonth.Text)).ToString("00") & fnSetSplitChar & CInt(Val(txtDay.Text)).ToString("00")
        End Get
    End Property

    Public WriteOnly Property fnSetMonthDay As Object
        Set(ByVal value As Object)
            Dim s As String = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            Dim parts() As String = Regex.Split(s.Trim(), "[^0-9]+").Where(Function(x) x <> "").ToArray()
            If parts.Length = 1 AndAlso parts(0).Length = 4 Then parts = {parts(0).Substring(0, 2), parts(0).Substring(2)}
            txtMonth.Text = If(parts.Length > 0, parts(0), "")
            txtDay.Text = If(parts.Length > 1, parts(1), "")
        End Set
    End Property

    Public ReadOnly Property fnGetSunTF As Boolean
        Get
            Return cboSun.SelectedIndex <> 1
        End Get
    End Property

    Public WriteOnly Property fnSetSunTF As Boolean
        Set(ByVal value As Boolean)
            cboSun.SelectedIndex = If(value, 0, 1)
        End Set
    End Property

    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtYear.KeyPress, txtMonth.KeyPress, txtDay.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub ctl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtYear.KeyDown, txtMonth.KeyDown, txtDay.KeyDown, cboSun.KeyDown
        EnterToTab(Me, e, fnSetEnterToTabTF)
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Dim u As Integer = Math.Max(8, Width \ 7)
        txtYear.SetBounds(0, 0, u * 2, Height)
        txtMonth.SetBounds(u * 2 + 2, 0, u, Height)
        txtDay.SetBounds(u * 3 + 4, 0, u, Height)
        cboSun.SetBounds(u * 4 + 6, 0, Math.Max(10, Width - u * 4 - 6), Height)
    End Sub
End Class
