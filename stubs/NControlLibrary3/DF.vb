' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' the DF helper module (messages, combo fillers and readers, formatting, validation, hashing,
' the own reversible cipher, web pages, list export, error log, SMS queueing). Written from its callers.
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient
Imports System.Globalization

Public Module DF

    ' Several names of the callers share one meaning; equal values mark them as synonyms.
    ' FUNC_MEMBER passes 7 (a warning) and 10 (an error) as numbers.
    Public Enum MessageType
        Information = 0 : Info = 0 : InformationOK = 0 : emInformation = 0 : OKOnly = 0 : eOkOnly = 0 : Comment = 0 : Insert = 0 : Action = 0 : MsgSms = 0 : MsgNoInformation = 0 : PrevInsert = 0
        Question = 1 : QuestionYN = 1 : YesNo = 1 : YesNoType = 1 : Asking = 1 : Modify = 1 : Info_Confirm = 1 : VistaConfirm = 1 : SelectItem = 1 : Issue = 1 : [Exit] = 1
        Delete = 2 : DeleteConfirm = 2
        ImportantYesNo = 3
        GuestMode = 4 : GuestBlock_Common = 4 : GuestCantAction = 4 : MsgGuestPermission = 4 : errGuestLoginUnableCommand = 4 : Msg1095_체험사용자금지 = 4
        mcNotHaveAuth = 5 : AUTHORIZE_ERROR = 5 : Error_Permission = 5 : PowerError = 5
        msgAdminOnly = 6
        Warning = 7 : WarningOK = 7 : Exclamation = 7 : msgBoxWarning3 = 7
        msgBoxWarning13 = 8
        Error_Information = 9
        [Error] = 10 : Err = 10 : VistaError = 10
        NotUsed = 11
    End Enum

    Public Enum MessageList
        MsgNewAdd = 0 : InsertSuccess = 0
        MsgSave = 1 : SAVE_COMPLETE = 1
        MsgModify = 2 : ModifySuccess = 2 : DataUpdate = 2 : UPDATE_COMPLETE = 2
        MsgRemove = 3 : MsgDelete = 3 : Delete = 3
        OK = 4
        WAIT = 5
        MsgElse = 10
    End Enum

    ' The callers also pass 1, 4 and 6 as numbers (dates, a date and time, dates).
    Public Enum DateFormat
        Normal = 0 : NormalDate = 0 : Hyphen = 1 : FormatDate = 1 : yyyyMMdd = 1 : NormalB4 = 6 : Type2 = 6
        Full = 2 : FullTimeString = 2 : YYYYMMddHHmmss = 2 : yyyy_MM_dd_HH_mm_ss = 2
        YYYYMMddHHmm = 3 : DateTime = 4 : Type10 = 4 : SecMaskingString = 4
        HHMM = 5 : shortTime2 = 5 : ShortTimeString = 5
        YYYY_년_MM_월_DD_일 = 7 : YYYY_년_MM_월_DD_일G_H_시_mm_분 = 8 : comFullHanFormat = 9
    End Enum

    Public Enum FormatWeek
        KOR = 0 : Kor1 = 0 : Simple = 0 : comInitialWeekDay = 0
        Hangul = 1
        Eng = 2
    End Enum

    Public Enum ComboValueType
        [String] = 0
        Int = 1
    End Enum

    ' The list check kinds that the list control's vcValidListSelect takes (Nothing = 0 = Select).
    Public Enum ValidListItem
        [Select] = 0 : Normal = 0 : Selected = 0 : SelectedTF = 0 : ISSelectedlistitem = 0 : Should = 0 : Must = 0 : YES = 0 : ltSelect = 0 : Text = 0 : Column = 0 : IsStringOrNumberLength = 0 : Delete = 0
        [Single] = 1 : One = 1 : OnlyOne = 1 : OnlySingle = 1 : SelectOne = 1 : SelectOneItem = 1 : SingleItem = 1 : Modify = 1 : SendDeliveryDeleteOne = 1
        Multi = 2 : MultiSelct = 2 : Multiple = 2 : MultySelect = 2 : SelectListItems = 2
        Checked = 3 : ChkItemCount = 3 : AtLeastOneCheck = 3 : ltChecked = 3
    End Enum

    ' Image indexes of the member lists' image list.
    Public Enum CParentImgList_ListView_SubItems
        All = 0
    End Enum

    Private ReadOnly Ko As New CultureInfo("ko-KR")

#Region "Messages"
    Private Function fnMessageText(ByVal MsgType As MessageType) As String
        Select Case MsgType
            Case MessageType.Question : Return "계속 하시겠습니까?"
            Case MessageType.Delete : Return "선택한 항목을 삭제하시겠습니까?"
            Case MessageType.ImportantYesNo : Return "중요한 작업입니다. 계속 하시겠습니까?"
            Case MessageType.GuestMode : Return "체험(게스트) 사용자는 이 기능을 사용할 수 없습니다."
            Case MessageType.mcNotHaveAuth : Return "실행 권한이 없습니다."
            Case MessageType.msgAdminOnly : Return "관리자만 사용할 수 있습니다."
            Case MessageType.msgBoxWarning13 : Return "비밀번호가 변경되었습니다."
            Case MessageType.Error : Return "오류가 발생하였습니다."
            Case MessageType.NotUsed : Return "사용할 수 없는 기능입니다."
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>Shows the message of the kind with the added text; True when the user answers Yes (or OK).</summary>
    Public Function fnMessageBox(ByVal MsgType As MessageType, Optional ByVal strAddMessage As String = "", Optional ByVal strTitle As String = "") As Boolean
        Dim strText As String = fnMessageText(MsgType)
        If strAddMessage <> "" Then strText = If(strText = "", strAddMessage, strText & vbNewLine & strAddMessage)
        If strTitle = "" Then strTitle = "알림"
        Dim icon As MessageBoxIcon = MessageBoxIcon.Information
        Select Case MsgType
            Case MessageType.Question, MessageType.Delete, MessageType.ImportantYesNo, CType(12, MessageType)  ' 12: the callers' yes/no questions
                icon = If(MsgType = MessageType.Question, MessageBoxIcon.Question, MessageBoxIcon.Warning)
                Return MessageBox.Show(strText, strTitle, MessageBoxButtons.YesNo, icon, MessageBoxDefaultButton.Button2) = DialogResult.Yes
            Case MessageType.Error, MessageType.Error_Information : icon = MessageBoxIcon.Error
            Case MessageType.Information : icon = MessageBoxIcon.Information
            Case Else : icon = MessageBoxIcon.Exclamation
        End Select
        MessageBox.Show(strText, strTitle, MessageBoxButtons.OK, icon)
        Return True
    End Function

    Private toast As Form
    Private WithEvents toastTimer As New Timer()

    ''' <summary>A short notice that closes itself after AutoClose seconds and does not wait for the user.</summary>
    Public Sub fnShowMsg(ByVal Message As String, Optional ByVal AutoClose As Integer = 2)
        If toast Is Nothing OrElse toast.IsDisposed Then
            toast = New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterScreen,
                                   .ShowInTaskbar = False, .TopMost = True, .Size = New Size(320, 110), .Text = "알림"}
            toast.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        End If
        toast.Controls(0).Text = Message
        toast.Show()
        toast.Refresh()
        toastTimer.Stop()
        toastTimer.Interval = Math.Max(1, AutoClose) * 1000
        toastTimer.Start()
    End Sub

    Public Sub fnShowMsg(ByVal Msg As MessageList, Optional ByVal AutoClose As Integer = 2)
        Select Case Msg
            Case MessageList.MsgNewAdd : fnShowMsg("등록되었습니다.", AutoClose)
            Case MessageList.MsgSave : fnShowMsg("저장되었습니다.", AutoClose)
            Case MessageList.MsgModify : fnShowMsg("수정되었습니다.", AutoClose)
            Case MessageList.MsgRemove : fnShowMsg("삭제되었습니다.", AutoClose)
            Case MessageList.WAIT : fnShowMsg("잠시만 기다려 주세요.", AutoClose)
            Case Else : fnShowMsg("처리되었습니다.", AutoClose)
        End Select
    End Sub

    Private Sub toastTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles toastTimer.Tick
        toastTimer.Stop()
        If toast IsNot Nothing AndAlso Not toast.IsDisposed Then toast.Hide()
    End Sub

    ''' <summary>Records an error: standard error and a log file; an administrator also gets a short notice.</summary>
    Public Sub fnErrorReport(ByVal isAdmin As Boolean, ByVal strProduct As String, ByVal strVersion As String, ByVal strSender As String,
                             ByVal strExMessage As String, ByVal strExTrace As String, ByVal strEtcMemo As String)
        Dim strLine As String = String.Format("[{0:yyyy-MM-dd HH:mm:ss}] {1} {2} {3}: {4} {5}{6}{7}", Now, strProduct, strVersion, strSender,
                                              strExMessage, strEtcMemo, Environment.NewLine, strExTrace)
        Try
            Console.Error.WriteLine(strLine)
            File.AppendAllText(Path.Combine(Path.GetTempPath(), "NControlLibrary3_error.log"), strLine & Environment.NewLine)
            If isAdmin Then fnShowMsg("[오류] " & strSender & vbNewLine & strExMessage, 5)
        Catch
        End Try
    End Sub
#End Region

#Region "Combos"
    Private Function fnSelectedCode(ByVal cbo As ComboBox) As CodeItems
        If cbo Is Nothing Then Return Nothing
        Return TryCast(cbo.SelectedItem, CodeItems)
    End Function

    ''' <summary>The selected item's value; DBNull.Value when nothing is selected.</summary>
    Public Function fnComboData(ByVal cbo As ComboBox) As Object
        Dim ci As CodeItems = fnSelectedCode(cbo)
        If ci Is Nothing OrElse ci.CodeData Is Nothing Then Return DBNull.Value
        Return ci.CodeData
    End Function

    Public Function fnComboData2(ByVal cbo As ComboBox) As Object
        Dim ci As CodeItems = fnSelectedCode(cbo)
        If ci Is Nothing OrElse ci.CodeData2 Is Nothing Then Return DBNull.Value
        Return ci.CodeData2
    End Function

    Public Function fnComboData3(ByVal cbo As ComboBox) As Object
        Dim ci As CodeItems = fnSelectedCode(cbo)
        If ci Is Nothing OrElse ci.CodeData3 Is Nothing Then Return DBNull.Value
        Return ci.CodeData3
    End Function

    ''' <summary>The selected item's value as text; "" when nothing is selected.</summary>
    Public Function fnCodeCurrentCode(ByVal cbo As ComboBox) As String
        Dim ci As CodeItems = fnSelectedCode(cbo)
        If ci Is Nothing OrElse ci.CodeData Is Nothing Then Return ""
        Return ci.CodeData.ToString()
    End Function

    Public Function fnCodeCurrentValue(ByVal cbo As ComboBox, ByVal ValueType As ComboValueType) As Object
        Dim s As String = fnCodeCurrentCode(cbo)
        If ValueType = ComboValueType.Int Then Return If(IsNumeric(s), CInt(Val(s)), 0)
        Return s
    End Function

    ''' <summary>Selects the item whose value is Code. When none matches and a text is given, that item is
    ''' added and selected; otherwise the selection is left at -1.</summary>
    Public Function fnSetComboIdx(ByVal cbo As ComboBox, ByVal Code As Object, Optional ByVal Text As String = "") As Boolean
        Dim strCode As String = If(Code Is Nothing OrElse IsDBNull(Code), "", Code.ToString())
        For i As Integer = 0 To cbo.Items.Count - 1
            Dim ci As CodeItems = TryCast(cbo.Items(i), CodeItems)
            If ci IsNot Nothing AndAlso ci.CodeData IsNot Nothing AndAlso ci.CodeData.ToString() = strCode Then
                cbo.SelectedIndex = i
                Return True
            End If
        Next
        If Text <> "" Then
            cbo.SelectedIndex = cbo.Items.Add(New CodeItems(Text, strCode))
            Return True
        End If
        cbo.SelectedIndex = -1
        Return False
    End Function

    Private Sub fnFill(ByVal cbo As ComboBox, ByVal AllText As String, ByVal AllCode As Object, ByVal ParamArray items() As CodeItems)
        cbo.BeginUpdate()
        cbo.Items.Clear()
        If AllText <> "" Then cbo.Items.Add(New CodeItems(AllText, AllCode))
        cbo.Items.AddRange(items)
        cbo.EndUpdate()
        If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Days 1 to 31 (value "1".."31"); AllTF puts "전체" (value "0") first.</summary>
    Public Sub fnSetComboDay(ByVal cbo As ComboBox, Optional ByVal AllTF As Boolean = False)
        fnFill(cbo, If(AllTF, "일 전체", ""), "0", Enumerable.Range(1, 31).Select(Function(d) New CodeItems(d & "일", CStr(d))).ToArray())
    End Sub

    ''' <summary>Months 1 to 12 (value "1".."12") followed by the unit; AllTF puts "전체" (value "0") first.</summary>
    Public Sub fnSetComboMonth(ByVal cbo As ComboBox, ByVal AllTF As Boolean, Optional ByVal NumberTF As Boolean = True, Optional ByVal strUnit As String = "월")
        fnFill(cbo, If(AllTF, "월 전체", ""), "0", Enumerable.Range(1, 12).Select(Function(m) New CodeItems(If(NumberTF, CStr(m), m.ToString("00")) & strUnit, CStr(m))).ToArray())
    End Sub

    ''' <summary>Adds the years from StartYear to next year (value "2006"..) after what the combo already holds.</summary>
    Public Sub fnSetComboYear(ByVal StartYear As Integer, ByVal cbo As ComboBox, ByVal AllTF As Boolean)
        If AllTF Then cbo.Items.Add(New CodeItems("년 전체", "0"))
        For y As Integer = StartYear To Now.Year + 1
            cbo.Items.Add(New CodeItems(y & "년", CStr(y)))
        Next
    End Sub

    ''' <summary>COM1..COM16 (value 1..16); NoneTF puts "사용안함" (value 0) first.</summary>
    Public Sub fnSetComboSerialPort(ByVal cbo As ComboBox, Optional ByVal NoneTF As Boolean = True)
        fnFill(cbo, If(NoneTF, "사용안함", ""), 0, Enumerable.Range(1, 16).Select(Function(p) New CodeItems("COM" & p, p)).ToArray())
    End Sub

    ''' <summary>SMS results: "" all, "S" delivered, "F" failed, "W" waiting for the result.</summary>
    Public Sub fnSetComboSmsResult(ByVal cbo As ComboBox)
        fnFill(cbo, "전체 결과", "", New CodeItems("전송성공", "S"), New CodeItems("전송실패", "F"), New CodeItems("결과수신대기", "W"))
    End Sub

    ''' <summary>Pay methods as the billing list shows them: A card, B account transfer, C bank deposit, E mobile phone.</summary>
    Public Sub fnSetComboPayWay(ByVal cbo As ComboBox, ByVal AllTF As Boolean, ByVal MobileTF As Boolean)
        Dim lst As New List(Of CodeItems) From {New CodeItems("신용카드", "A"), New CodeItems("실시간계좌", "B"), New CodeItems("무통장입금", "C")}
        If MobileTF Then lst.Add(New CodeItems("휴대전화", "E"))
        fnFill(cbo, If(AllTF, "전체 결제방법", ""), "", lst.ToArray())
    End Sub

    ''' <summary>Paid 1 / unpaid 0; AllTF puts "전체" (value -1) first.</summary>
    Public Sub fnSetComboPayTF(ByVal cbo As ComboBox, ByVal AllTF As Boolean)
        fnFill(cbo, If(AllTF, "전체 결제상태", ""), -1, New CodeItems("결제완료", 1), New CodeItems("미결제", 0))
    End Sub

    ''' <summary>Charged 1 / not charged 0; AllTF puts "전체" (value -1) first.</summary>
    Public Sub fnSetComboSmsChargeTF(ByVal cbo As ComboBox, ByVal AllTF As Boolean)
        fnFill(cbo, If(AllTF, "전체 충전상태", ""), -1, New CodeItems("충전완료", 1), New CodeItems("미충전", 0))
    End Sub

    ''' <summary>In use "1" / not in use "0"; AllTF puts "전체" (value "") first.</summary>
    Public Sub fnSetComboUseTF(ByVal cbo As ComboBox, ByVal AllTF As Boolean)
        fnFill(cbo, If(AllTF, "전체", ""), "", New CodeItems("사용", "1"), New CodeItems("미사용", "0"))
    End Sub

    ''' <summary>Male "1" / female "0"; AllTF puts "전체" (value "") first.</summary>
    Public Sub fnSetComboManTF(ByVal cbo As ComboBox, ByVal AllTF As Boolean)
        fnFill(cbo, If(AllTF, "전체", ""), "", New CodeItems("남", "1"), New CodeItems("여", "0"))
    End Sub
#End Region

#Region "Formatting"
    ''' <summary>Thousands separators: 1234567 gives "1,234,567", 66.666 gives "66.67"; empty or not a number gives "0".</summary>
    Public Function fnFormatComma(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsNumeric(Value) Then Return "0"
        Dim d As Decimal = Math.Round(CDec(Value), 2)
        Return d.ToString(If(d = Decimal.Truncate(d), "#,##0", "#,##0.##"))
    End Function

    Private Function fnToDate(ByVal Value As Object, ByRef dt As Date) As Boolean
        If Value Is Nothing OrElse IsDBNull(Value) Then Return False
        If TypeOf Value Is Date Then dt = Value : Return True
        Return Date.TryParse(Value.ToString(), dt)
    End Function

    ''' <summary>The date as text in the given form (default yyyy-MM-dd); "" for an empty value.</summary>
    Public Function fnFormatDate(ByVal Value As Object, Optional ByVal Format As DateFormat = DateFormat.Normal) As String
        Dim dt As Date
        If Not fnToDate(Value, dt) Then Return If(Value Is Nothing OrElse IsDBNull(Value), "", Value.ToString())
        Select Case Format
            Case DateFormat.Full : Return dt.ToString("yyyy-MM-dd HH:mm:ss")
            Case DateFormat.YYYYMMddHHmm, DateFormat.DateTime : Return dt.ToString("yyyy-MM-dd HH:mm")
            Case DateFormat.HHMM : Return dt.ToString("HH:mm")
            Case DateFormat.YYYY_년_MM_월_DD_일 : Return dt.ToString("yyyy년 MM월 dd일")
            Case DateFormat.YYYY_년_MM_월_DD_일G_H_시_mm_분 : Return dt.ToString("yyyy년 MM월 dd일 tt h시 mm분", Ko)
            Case DateFormat.comFullHanFormat : Return dt.ToString("yyyy년 MM월 dd일 HH시 mm분")
            Case Else : Return dt.ToString("yyyy-MM-dd")
        End Select
    End Function

    Private Function fnWeekdayNumber(ByVal Value As Object) As Integer
        Dim dt As Date
        If Value Is Nothing OrElse IsDBNull(Value) Then Return 0
        If TypeOf Value Is Date OrElse (Not IsNumeric(Value) AndAlso fnToDate(Value, dt)) Then
            fnToDate(Value, dt)
            Return dt.DayOfWeek + 1
        End If
        Return CInt(Value)
    End Function

    ''' <summary>The weekday of a date or of a WeekNumber (1 = Sunday .. 7 = Saturday): "일", "일요일" or "Sun".</summary>
    Public Function fnFormatDateWeekday(ByVal Value As Object, Optional ByVal Format As FormatWeek = FormatWeek.KOR) As String
        Dim n As Integer = fnWeekdayNumber(Value)
        If n < 1 OrElse n > 7 Then Return ""
        Select Case Format
            Case FormatWeek.Hangul : Return "일월화수목금토".Substring(n - 1, 1) & "요일"
            Case FormatWeek.Eng : Return CultureInfo.InvariantCulture.DateTimeFormat.AbbreviatedDayNames(n - 1)
            Case Else : Return "일월화수목금토".Substring(n - 1, 1)
        End Select
    End Function

    ''' <summary>Red for Sunday, blue for Saturday, black otherwise.</summary>
    Public Function fnFormatDateWeekdayColor(ByVal Value As Object) As Color
        Select Case fnWeekdayNumber(Value)
            Case 1 : Return Color.Red
            Case 7 : Return Color.Blue
            Case Else : Return Color.Black
        End Select
    End Function

    ''' <summary>Line breaks become spaces so that a memo fits on one list line.</summary>
    Public Function fnFormatEnterReplace(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Return Value.ToString().Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function

    ''' <summary>Korean phone numbers with hyphens: 02-123-4567, 010-1234-5678, 1588-1234. Text that is
    ''' not a number of a known length is returned as it is.</summary>
    Public Function fnFormatPhoneNumber(ByVal Value As Object, Optional ByVal HyphenTF As Boolean = True) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Dim s As String = New String(Value.ToString().Where(Function(c) Char.IsDigit(c)).ToArray())
        If Not HyphenTF Then Return s
        Dim area As Integer
        If s.StartsWith("02") Then
            area = 2
        ElseIf s.StartsWith("0") Then
            area = If(s.StartsWith("050") AndAlso s.Length = 12, 4, 3)
        ElseIf s.Length = 8 Then
            Return s.Substring(0, 4) & "-" & s.Substring(4)
        Else
            Return Value.ToString()
        End If
        Dim rest As Integer = s.Length - area
        If rest < 7 OrElse rest > 8 Then Return Value.ToString()
        Return s.Substring(0, area) & "-" & s.Substring(area, rest - 4) & "-" & s.Substring(s.Length - 4)
    End Function

    ''' <summary>A caller-ID number (digits, maybe with the country code 82) as a formatted local number.</summary>
    Public Function fnGetConvertPhoneNumber(ByVal Value As String) As String
        Dim s As String = New String((Value & "").Where(Function(c) Char.IsDigit(c)).ToArray())
        If s.StartsWith("82") AndAlso s.Length >= 10 Then s = "0" & s.Substring(2)
        Return fnFormatPhoneNumber(s)
    End Function
#End Region

#Region "Validation"
    Private Function fnFail(ByVal ctl As Control, ByVal strMessage As String) As Boolean
        MessageBox.Show(strMessage, "알림", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        If ctl IsNot Nothing AndAlso ctl.CanFocus Then ctl.Focus()
        Return False
    End Function

    ''' <summary>False (with a message and focus) when the box is empty.</summary>
    Public Function fnValidTextBox(ByVal txt As Control, ByVal strName As String) As Boolean
        If txt.Text.Trim().Length = 0 Then Return fnFail(txt, strName & "을(를) 입력하세요.")
        Return True
    End Function

    ''' <summary>False (with a message and focus) when the box holds fewer than MinLength characters.</summary>
    Public Function fnValidTextBox(ByVal txt As Control, ByVal MinLength As Integer, ByVal strName As String) As Boolean
        If txt.Text.Trim().Length < MinLength Then Return fnFail(txt, strName & "은(는) " & MinLength & "자 이상 입력하세요.")
        Return True
    End Function

    ''' <summary>False (with the given message and focus) when no item is selected.</summary>
    Public Function fnValidComboBox(ByVal cbo As ComboBox, ByVal strMessage As String) As Boolean
        If cbo.SelectedIndex < 0 Then Return fnFail(cbo, strMessage)
        Return True
    End Function

    ''' <summary>The maker's server-side spam word check; that server can't be reached, so no word is reported ("").</summary>
    Public Function fnValidSmsSpamCheck(ByVal strProgram As String, ByVal strUserName As String, ByVal strUserID As String, ByVal strMessage As String) As String
        Return ""
    End Function
#End Region

#Region "Forms, web pages and files"
    ''' <summary>Shows the MDI child once per type; an open one of that type is brought to the front instead.</summary>
    Public Sub fnAddUniqueForm(ByVal Parent As Form, ByVal Child As Form)
        For Each f As Form In Parent.MdiChildren
            If f.GetType() Is Child.GetType() AndAlso Not f.IsDisposed Then
                If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                f.Activate()
                f.BringToFront()
                Child.Dispose()
                Return
            End If
        Next
        Child.MdiParent = Parent
        Child.Show()
        Child.Activate()
    End Sub

    ''' <summary>Opens the address in the system browser; the items are added as query values (name = TextData, value = CodeData).</summary>
    Public Function fnViewWebPage(ByVal strUrl As String, ByVal ParamArray Values() As CodeItems) As Boolean
        For Each ci As CodeItems In Values
            strUrl &= If(strUrl.Contains("?"), "&", "?") & Uri.EscapeDataString(ci.TextData & "") & "=" & Uri.EscapeDataString(ci.CodeData & "")
        Next
        Try
            Process.Start(strUrl)
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("fnViewWebPage: " & strUrl & ": " & ex.Message)
            Return False
        End Try
    End Function

    Public Function fnViewMap(ByVal strAddress As String, Optional ByVal strAddress2 As String = "") As Boolean
        Return fnViewWebPage("https://www.google.com/maps/search/", New CodeItems("api", "1"), New CodeItems("query", (strAddress & " " & strAddress2).Trim()))
    End Function

    Public Function fnViewLogisInfo(ByVal strCourier As String, ByVal strNumber As String) As Boolean
        Return fnViewWebPage("https://www.google.com/search", New CodeItems("q", strCourier & " " & strNumber))
    End Function

    Private Function fnCsv(ByVal s As String) As String
        Return """" & (s & "").Replace("""", """""") & """"
    End Function

    ''' <summary>Writes the list (headers and all rows) to a CSV file that the user picks.</summary>
    Public Function fnExcelOutput(ByVal lv As ListView, ByVal strTitle As String) As Boolean
        Using dlg As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .FileName = strTitle & "_" & Now.ToString("yyyyMMdd") & ".csv"}
            If dlg.ShowDialog() <> DialogResult.OK Then Return False
            Dim sb As New StringBuilder()
            sb.AppendLine(String.Join(",", lv.Columns.Cast(Of ColumnHeader)().Select(Function(c) fnCsv(c.Text))))
            For Each it As ListViewItem In lv.Items
                sb.AppendLine(String.Join(",", it.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(Math.Max(lv.Columns.Count, 1)).Select(Function(c) fnCsv(c.Text))))
            Next
            File.WriteAllText(dlg.FileName, sb.ToString(), New UTF8Encoding(True))
        End Using
        Return True
    End Function
#End Region

#Region "Hashing, cipher, network"
    Private Function fnMD5Hex(ByVal strText As String) As String
        Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            Return String.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(strText & "")).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    ''' <summary>MD5 of the UTF-8 text as 32 lowercase hex digits (the same as PostgreSQL md5()).</summary>
    Public Function fnReturnMD5(ByVal strText As String) As String
        Return fnMD5Hex(strText)
    End Function

    ''' <summary>MD5 as web pages use it: 32 lowercase hex digits of the UTF-8 text.</summary>
    Public Function fnReturnWebMD5(ByVal strText As String) As String
        Return fnMD5Hex(strText)
    End Function

    Private Const CipherMark As String = "NCL3X:"

    Private Function fnXor(ByVal data() As Byte, ByVal strKey As String) As Byte()
        Dim key() As Byte = Encoding.UTF8.GetBytes(If(String.IsNullOrEmpty(strKey), "NCL3", strKey))
        Return data.Select(Function(b, i) CByte(b Xor key(i Mod key.Length))).ToArray()
    End Function

    ''' <summary>This library's own reversible cipher: the UTF-8 text XORed with the key, in base64, after a marker.</summary>
    Public Function fnReturnEncrypt(ByVal strText As String, ByVal strKey As String) As String
        Return CipherMark & Convert.ToBase64String(fnXor(Encoding.UTF8.GetBytes(strText & ""), strKey))
    End Function

    ''' <summary>Inverts fnReturnEncrypt; any text it did not make (no marker, not decodable) gives "".</summary>
    Public Function fnReturnDecrypt(ByVal Value As Object, ByVal strKey As String) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Dim s As String = Value.ToString()
        If Not s.StartsWith(CipherMark) Then Return ""
        Try
            Return New UTF8Encoding(False, True).GetString(fnXor(Convert.FromBase64String(s.Substring(CipherMark.Length)), strKey))
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>This computer's first IPv4 address (127.0.0.1 when it has none).</summary>
    Public Function fnReturnIPAddress() As String
        Try
            For Each ip As Net.IPAddress In Net.Dns.GetHostAddresses(Net.Dns.GetHostName())
                If ip.AddressFamily = Net.Sockets.AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(ip) Then Return ip.ToString()
            Next
        Catch
        End Try
        Return "127.0.0.1"
    End Function

    Private ReadOnly rnd As New Random()

    ''' <summary>A random text of the given length from digits (NumberTF) and/or capital letters (AlphaTF).</summary>
    Public Function fnGetRandom(ByVal Length As Integer, ByVal NumberTF As Boolean, ByVal AlphaTF As Boolean) As String
        Dim chars As String = If(NumberTF OrElse Not AlphaTF, "0123456789", "") & If(AlphaTF, "ABCDEFGHIJKLMNOPQRSTUVWXYZ", "")
        Dim sb As New StringBuilder()
        For i As Integer = 1 To Length
            sb.Append(chars(rnd.Next(chars.Length)))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>Queues an SMS through the program's own procedure SP_SEND_SMS_For_Admin on the given
    ''' connection (a SqlConnection or a connection string), with its callback number unless that is empty (the
    ''' procedure's own then). True when the procedure ran.</summary>
    Public Function fnSmsSend_Ngram(ByVal Conn As Object, ByVal strCompanyKey As String, ByVal strToPhone As String,
                                    ByVal strCallback As String, ByVal strMessage As String) As Boolean
        Dim strConnString As String = If(TypeOf Conn Is SqlConnection, CType(Conn, SqlConnection).ConnectionString, CStr(Conn))
        Try
            Using cn As New SqlConnection(strConnString), cmd As SqlCommand = cn.CreateCommand()
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "SP_SEND_SMS_For_Admin"
                cmd.Parameters.Add("@CompanyKey", SqlDbType.VarChar).Value = strCompanyKey
                cmd.Parameters.Add("@SendDiv", SqlDbType.VarChar).Value = "N"
                cmd.Parameters.Add("@TR_PHONE", SqlDbType.VarChar).Value = strToPhone
                cmd.Parameters.Add("@TR_MSG", SqlDbType.VarChar).Value = strMessage
                If strCallback <> "" Then cmd.Parameters.Add("@TR_CALLBACK", SqlDbType.VarChar).Value = strCallback
                cn.Open()
                cmd.ExecuteScalar()
            End Using
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("fnSmsSend_Ngram: " & ex.Message)
            Return False
        End Try
    End Function
#End Region
End Module
