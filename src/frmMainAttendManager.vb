Imports System.Data.SqlClient
Imports System.IO.Ports
Imports Suprema

''' <summary>
''' The attendance desk (File menu / toolbar, F4). Members check in and go home by their number on
''' the keypad (SET_CFG_ReaderKeyPad: B school number, C/D student/parent mobile, E last 7 of the
''' resident number), by RF card or barcode on the serial readers (SET_CFG_ReaderPORT,
''' SET_CFG_BarcodePORT) or by fingerprint (the scanner). The division to record comes from
''' SP_UP_MEMBER_ATTEND_SELECT_FOR_AttendManager (rule times), the record from
''' SP_UP_MEMBER_ATTEND_INSERT_FOR_DIRECT; the main window then shows frmMainAttendAlert and its
''' attendance panel. The window takes the chosen skin (SET_CFG_AttendManager_Skin_Idx/_TopMost).
''' VAR_IS_ATTEND_MANAGER_RUN is set while it is open.
''' </summary>
Public Class frmMainAttendManager
    ''' <summary>
    ''' The desk keeps its own connection, command, adapter and table. fnSetSkin replaces
    ''' dtDataTable with the table it gets back, and fnAttendProcess later clears and refills
    ''' whichever table the field then holds.
    ''' </summary>
    Private strConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private da As New SqlDataAdapter
    Private dtDataTable As New DataTable

    Private frmMain As frmMainMDI
    ''' <summary>
    ''' The keypad letter from the settings is passed to the lookup as SearchDiv. "A" disables the
    ''' keypad.
    ''' </summary>
    Private strKeypadDiv As String = "B"
    ''' <summary>
    ''' Both ports are WithEvents fields, so their DataReceived events reach one shared handler. A
    ''' port stays Nothing when it is not configured or fails to open.
    ''' </summary>
    Private WithEvents spReader As SerialPort
    Private WithEvents spBarcode As SerialPort
    Private m_ScannerManager As UFScannerManager
    Private m_Scanner As UFScanner
    ''' <summary>
    ''' Base64 of the last template that was processed. A failed capture resets it to "", so a
    ''' finger held on the scanner is recorded once, and the same finger is recorded again only
    ''' after it has been lifted.
    ''' </summary>
    Private m_LastFinger As String = ""

    Public Sub New(ByVal mdi As frmMainMDI)
        InitializeComponent()
        frmMain = mdi
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is set first and cleared in FormClosed.
        VAR_IS_ATTEND_MANAGER_RUN = True
        lblCompany.Text = VAR_COMPANY_NAME
        ' "A" switches the keypad off.
        strKeypadDiv = My.Settings.SET_CFG_ReaderKeyPad
        txtKeypad.Enabled = strKeypadDiv <> "A" : btnKeypad.Enabled = txtKeypad.Enabled
        ' The index comes from the letter: Asc("A") - 64 = 1 up to "E" = 5. Math.Max keeps the
        ' index at least 1 for characters below "A". For an index past 5, Choose returns Nothing.
        lblKeypadGuide.Text = Choose(Math.Max(1, Asc(strKeypadDiv) - 64), "*키패드는 사용하지 않습니다.", "학번을 입력한 후 엔터키를 누르세요.", _
                                     "학생 휴대폰번호를 입력한 후 엔터키를 누르세요.", "학부모 휴대폰번호를 입력한 후 엔터키를 누르세요.", _
                                     "주민번호 뒷 7자리를 입력한 후 엔터키를 누르세요.")
        fnSetSkin()
        ' The devices are opened in order: RF reader, barcode reader, then fingerprint scanner.
        ' The label shows each device's result text.
        lblDevice.Text = "RF카드: " & lfnOpenPort(spReader, My.Settings.SET_CFG_ReaderPORT) & "   바코드: " & lfnOpenPort(spBarcode, My.Settings.SET_CFG_BarcodePORT) & _
                         "   지문인식기: " & lfnInitFinger()
        ' Called once directly so that the clock is filled in before the first timer tick.
        tmrClock_Tick(Nothing, Nothing)
        tmrClock.Start()
    End Sub

    Private Sub frmMainAttendManager_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The timers stop first, so no tick runs while the ports and scanner are being released.
        tmrClock.Stop() : tmrFinger.Stop()
        ' Either port may be Nothing. Errors on close are swallowed so that the rest of the
        ' cleanup still runs.
        For Each sp As SerialPort In New SerialPort() {spReader, spBarcode}
            Try
                If sp IsNot Nothing AndAlso sp.IsOpen Then sp.Close()
            Catch ex As Exception
            End Try
        Next
        If m_ScannerManager IsNot Nothing Then m_ScannerManager.Uninit()
        VAR_IS_ATTEND_MANAGER_RUN = False
    End Sub

#Region "스킨"
    ''' <summary>Size and background of the skin chosen in the settings; the image is skin\FileName(.jpg/.png/.bmp).</summary>
    Friend Sub fnSetSkin()
        Me.TopMost = My.Settings.SET_CFG_AttendManager_Skin_TopMost
        mnuTopMost.Checked = Me.TopMost
        Try
            ' The skin index setting is text. Val followed by CInt turns a non-numeric value into
            ' 0.
            dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_Program_Attend_Skin_SELECT_FOR_Manager", _
                                              New SqlParameter("@AttendSkinIdx", CInt(Val(My.Settings.SET_CFG_AttendManager_Skin_Idx))))
            For Each dRow As DataRow In dtDataTable.Rows
                ' The size changes only when both dimensions are positive, so a skin with 0 keeps
                ' the current window size.
                If CInt(dRow("FormWidth")) > 0 AndAlso CInt(dRow("FormHeight")) > 0 Then Me.Size = New Size(dRow("FormWidth"), dRow("FormHeight"))
                Me.BackgroundImage = Nothing
                ' The empty extension tries FileName exactly as stored first. For example,
                ' "blue.png" matches at once, while "blue" goes on to try blue.jpg, blue.png and
                ' blue.bmp. The first file that exists is used; if none exists, the background
                ' stays cleared.
                For Each strExt As String In New String() {"", ".jpg", ".png", ".bmp"}
                    Dim strFile As String = IO.Path.Combine(IO.Path.Combine(Application.StartupPath, "skin"), dRow("FileName").ToString & strExt)
                    If dRow("FileName").ToString.Length > 0 AndAlso IO.File.Exists(strFile) Then Me.BackgroundImage = Image.FromFile(strFile) : Exit For
                Next
                Me.Text = "출석체크 - " & dRow("SkinTitle").ToString
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
        ' Centres the panel after the size may have changed. Math.Max pins it to 0 when the window
        ' is smaller than the panel; for example, an 800-wide client area with a 600-wide panel
        ' gives x = 100.
        pnlCenter.Location = New Point(Math.Max(0, (Me.ClientSize.Width - pnlCenter.Width) \ 2), Math.Max(0, (Me.ClientSize.Height - pnlCenter.Height) \ 2))
    End Sub

    ''' <summary>Registers the desk's present size as a skin (frmMainAttendManagerSkinReg) and uses it.</summary>
    Private Sub mnuSkinReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSkinReg.Click
        ' Passing 0 asks for a new skin, which takes the desk's current size. Only on OK is the
        ' new index saved and the skin applied.
        Dim frm As New frmMainAttendManagerSkinReg(0)
        frm.fnSetSize(Me.Width, Me.Height)
        If frm.ShowDialog(Me) = DialogResult.OK Then
            My.Settings.SET_CFG_AttendManager_Skin_Idx = CStr(frm.fnGetSkinIdx)
            fnSetSkin()
        End If
    End Sub

    Private Sub mnuTopMost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTopMost.Click
        ' The saved setting is flipped from the current TopMost, then the form and the menu check
        ' follow it.
        My.Settings.SET_CFG_AttendManager_Skin_TopMost = Not Me.TopMost
        Me.TopMost = My.Settings.SET_CFG_AttendManager_Skin_TopMost : mnuTopMost.Checked = Me.TopMost
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub
#End Region

#Region "장치"
    ''' <summary>Opens COM(port) of a serial reader; 0 is not used.</summary>
    Private Function lfnOpenPort(ByRef sp As SerialPort, ByVal intPort As Integer) As String
        ' A port of 0 or less leaves sp untouched. The ByRef argument writes the new port back
        ' into the WithEvents field, which hooks up its DataReceived event. The speed is fixed at
        ' 9600. On failure sp is set back to Nothing, so the closing code skips it.
        If intPort <= 0 Then Return "사용안함"
        Try
            sp = New SerialPort("COM" & intPort, 9600)
            sp.Open()
            Return "COM" & intPort
        Catch ex As Exception
            sp = Nothing
            Return "COM" & intPort & " 연결 실패"
        End Try
    End Function

    Private Sub spReader_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles spReader.DataReceived, spBarcode.DataReceived
        ' DataReceived runs on a worker thread. ReadExisting takes whatever has arrived so far,
        ' and BeginInvoke passes it to the UI thread without waiting. The sender decides whether
        ' it is tagged R or B.
        Dim strData As String = CType(sender, SerialPort).ReadExisting()
        Me.BeginInvoke(New Action(Of String, String)(AddressOf fnReaderDataReceived), strData, IIf(sender Is spReader, "R", "B"))
    End Sub

    ''' <summary>A card or barcode read (R RF card, B barcode): framing characters are dropped.</summary>
    Friend Sub fnReaderDataReceived(ByVal strData As String, ByVal strWay As String)
        ' Only letters and digits are kept. For example, STX + "12AB34" + CR LF becomes "12AB34".
        ' A read made only of framing characters becomes empty and is dropped.
        strData = System.Text.RegularExpressions.Regex.Replace(strData, "[^0-9A-Za-z]", "")
        If strData.Length > 0 Then fnAttendProcess(IIf(strWay = "R", "RF", "BC"), strData, strWay)
    End Sub

    Private Function lfnInitFinger() As String
        Try
            m_ScannerManager = New UFScannerManager(Me)
            ' Init must succeed and find at least one scanner; the first scanner is used. The
            ' timer starts only here, so tmrFinger_Tick never runs without m_Scanner being set.
            If m_ScannerManager.Init() <> UFS_STATUS.OK OrElse m_ScannerManager.Scanners.Count = 0 Then Return "없음"
            m_Scanner = m_ScannerManager.Scanners(0)
            m_Scanner.Timeout = 500
            tmrFinger.Start()
            Return "연결됨"
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
            Return "없음"
        End Try
    End Function

    ''' <summary>Reads the scanner; the same finger is taken once until it is lifted.</summary>
    Private Sub tmrFinger_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFinger.Tick
        Dim bTemplate As Byte() = Nothing
        Dim intSize As Integer = 0, intQuality As Integer = 0
        ' A failed capture or extraction is treated as no finger on the scanner and clears
        ' m_LastFinger.
        If m_Scanner.CaptureSingleImage() <> UFS_STATUS.OK OrElse m_Scanner.Extract(bTemplate, intSize, intQuality) <> UFS_STATUS.OK Then
            m_LastFinger = "" : Exit Sub
        End If
        ' The template buffer is cut to intSize bytes, so the comparison and the value sent to the
        ' lookup cover only the template itself.
        ReDim Preserve bTemplate(intSize - 1)
        If Convert.ToBase64String(bTemplate) = m_LastFinger Then Exit Sub
        m_LastFinger = Convert.ToBase64String(bTemplate)
        ' The lookup uses SearchDiv "FP" with an empty keyword, and the template goes in as
        ' @FingerImage.
        fnAttendProcess("FP", "", "F", bTemplate)
    End Sub
#End Region

#Region "출석"
    Private Sub txtKeypad_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtKeypad.KeyDown
        ' SuppressKeyPress keeps the Enter key from also reaching the text box.
        If e.KeyCode = Keys.Enter Then btnKeypad.PerformClick() : e.SuppressKeyPress = True
    End Sub

    Private Sub btnKeypad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeypad.Click
        ' Blank input is ignored. Whatever the result, the box is cleared and focused again for
        ' the next member.
        If txtKeypad.Text.Trim.Length = 0 Then Exit Sub
        fnAttendProcess(strKeypadDiv, txtKeypad.Text.Trim, "K")
        txtKeypad.Text = ""
        txtKeypad.Focus()
    End Sub

    ''' <summary>
    ''' Finds the member (strSearchDiv as SP_UP_MEMBER_ATTEND_SELECT_FOR_AttendManager takes it),
    ''' records the division it gives with strWay (K keypad, R RF card, B barcode, F fingerprint) and
    ''' shows it; True when recorded.
    ''' </summary>
    Friend Function fnAttendProcess(ByVal strSearchDiv As String, ByVal strKeyword As String, ByVal strWay As String, Optional ByVal bFinger As Byte() = Nothing) As Boolean
        ' Works in two steps on the shared command: a lookup, then an insert. The parameters are
        ' cleared before each step. Fill opens and closes the connection by itself when it is
        ' closed; the insert opens and closes it explicitly.
        Dim dRow As DataRow = Nothing
        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_ATTEND_SELECT_FOR_AttendManager"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@SearchDiv", SqlDbType.VarChar).Value = strSearchDiv
                    .Add("@Keyword", SqlDbType.VarChar).Value = strKeyword
                    If bFinger IsNot Nothing Then .Add("@FingerImage", SqlDbType.VarBinary).Value = bFinger
                End With
            End With
            da.SelectCommand = cmdSQL
            ' The table is cleared so that rows from an earlier lookup do not count. Only the
            ' first row is used.
            dtDataTable.Clear()
            da.Fill(dtDataTable)
            If dtDataTable.Rows.Count > 0 Then dRow = dtDataTable.Rows(0)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
        ' No row, whether from an error or an empty result, shows the failure message and stops.
        If dRow Is Nothing Then lblResult.Text = "조회에 실패하였습니다." : Return False

        lblResult.Text = dRow("ResultText").ToString
        lblName.Text = dRow("MemberName").ToString
        ' MemberIdx 0 means no member matched and plays sound AF. A matched member with an empty
        ' AttendDiv has nothing to record and plays AE. In both cases ResultText and the name are
        ' still shown.
        If CInt(dRow("MemberIdx")) = 0 OrElse dRow("AttendDiv").ToString = "" Then
            lblResult.ForeColor = Color.Red
            lfnPlaySound(IIf(CInt(dRow("MemberIdx")) = 0, "AF", "AE"))
            Return False
        End If

        Dim intAttendIdx As Integer = 0
        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_ATTEND_INSERT_FOR_DIRECT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = dRow("MemberIdx")
                    .Add("@MemberSubjectIdx", SqlDbType.Int).Value = dRow("MemberSubjectIdx")
                    ' AttendIdx 0 with the current time. The SMS and point flags are always True
                    ' from this desk. The scalar result is the new attendance key; 0 or less,
                    ' including after an exception, counts as a failure.
                    .Add("@AttendIdx", SqlDbType.Int).Value = 0
                    .Add("@RegDate", SqlDbType.DateTime).Value = Now
                    .Add("@EtcMemo", SqlDbType.VarChar).Value = ""
                    .Add("@AttendDiv", SqlDbType.VarChar).Value = dRow("AttendDiv")
                    .Add("@AttendWay", SqlDbType.VarChar).Value = strWay
                    .Add("@SendSmsTF", SqlDbType.Bit).Value = True
                    .Add("@PointTF", SqlDbType.Bit).Value = True
                End With
            End With
            strConn.Open()
            intAttendIdx = CInt(cmdSQL.ExecuteScalar)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try
        If intAttendIdx <= 0 Then
            lblResult.Text = "출석 기록에 실패하였습니다." : lblResult.ForeColor = Color.Red
            Return False
        End If

        lblResult.ForeColor = Color.Blue
        ' After a successful record, the photo, the sound "A" plus the division (division B plays
        ' AB), the popup and the panel entry follow. The popup and panel both take SmsTF from the
        ' lookup row.
        picPhoto.Image = FUNC_MEMBER.fnReturnMemberPhoto(dRow("MemberIdx"))
        lfnPlaySound("A" & dRow("AttendDiv").ToString)
        ' frmMain can be Nothing when the desk was built without the main window.
        If frmMain IsNot Nothing Then
            frmMain.fnSetMemberAttendPopup(dRow("MemberIdx"), dRow("MemberName").ToString, dRow("AttendDiv").ToString, dRow("SmsTF"))
            frmMain.UcMdiAttendListPanel1.fnSetMemberAttend(dRow("MemberIdx"), dRow("MemberName").ToString, dRow("AttendDiv").ToString, dRow("SmsTF"), Now)
        End If
        Return True
    End Function

    ''' <summary>SET_CFG_Attend_Sound: lines of key, file and on/off (AA..AD the divisions A..D, AE refused, AF unknown).</summary>
    Private Sub lfnPlaySound(ByVal strKey As String)
        Try
            ' The setting is split on CR and each line is trimmed of LF, so both CR LF and bare CR
            ' line endings work.
            For Each strLine As String In My.Settings.SET_CFG_Attend_Sound.Split(vbCr)
                Dim strPart() As String = strLine.Trim(vbLf).Split(vbTab)
                ' A line needs at least three tab-separated fields, the exact key, a third field
                ' of exactly "True" and an existing file; for example "AB", TAB, "in.wav", TAB,
                ' "True". Every line that matches is played.
                If strPart.Length >= 3 AndAlso strPart(0) = strKey AndAlso strPart(2) = "True" AndAlso IO.File.Exists(strPart(1)) Then
                    Call New System.Media.SoundPlayer(strPart(1)).Play()
                End If
            Next
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub tmrClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClock.Tick
        ' "tt" is the AM/PM designator and "hh" is a 12-hour clock. dddd gives the day name in the
        ' current culture.
        lblClock.Text = Now.ToString("tt hh:mm:ss")
        lblDate.Text = Now.ToString("yyyy년 MM월 dd일 dddd")
    End Sub
#End Region
End Class
