' Registers or deletes two fingerprint templates for one member, using a Suprema scanner alongside
' SQL stored procedures. Loading the form starts the scanner manager, takes the first attached
' scanner and opens the fingerprint database, and closing the form releases them again. The read
' button starts a background thread that captures two templates in turn into form-level buffers,
' sending progress to the UI thread through a delegate and Invoke. The confirm button writes both
' buffers through the insert procedure, and the remove button runs the delete procedure. Each sets
' DialogResult to OK only when the database reports success.
Option Explicit On

#Region " Inherits 및 Imports "
Imports System.Data.SqlClient
Imports NControlLibrary3.VistaControls.VistaBox

Imports Suprema

#End Region
Public Class frmMemberRegFingerprint

#Region "전역변수"


    ''' <summary>
    ''' The member key is kept as text. It stays empty unless the constructor receives a positive
    ''' number, and Load closes the form when Val of it is 0.
    ''' </summary>
    Dim intMemberIdx As String = ""
    Dim strMemberDiv As String = "M"
    ''' <summary>
    ''' These SDK objects are created in Load and sbInitFingerScanner and released in
    ''' sbUnInitFingerScanner. m_Scanner is the scanner at index 0 of the manager's list.
    ''' </summary>
    Private m_ScannerManager As Suprema.UFScannerManager
    Private m_Scanner As Suprema.UFScanner
    Private m_Matcher As Suprema.UFMatcher
    Private m_Database As Suprema.UFDatabase
    Private m_strError As String
    ''' <summary>
    ''' ExtractTemplate fills these buffers on the capture thread, and fnSaveFinger reads them. The
    ''' size fields receive the length that Extract reports.
    ''' </summary>
    Private m_Template1() As Byte
    Private m_Template1Size As Integer
    Private m_Template2() As Byte
    Private m_Template2Size As Integer
    ''' <summary>
    ''' ReDim with this upper bound gives 385-byte buffers, indexed 0 through 384.
    ''' </summary>
    Private Const MAX_TEMPLATE_SIZE As Integer = 384
    Private Const MAX_TEMPLATE_NUM As Integer = 50
    ''' <summary>
    ''' This is set only after a successful init, so FormClosing releases the SDK only when it was
    ''' started.
    ''' </summary>
    Private isHaveFingerReader As Boolean = False
    Dim gt As System.Threading.Thread
    ''' <summary>
    ''' This signature carries messages from the capture thread back to the UI thread.
    ''' </summary>
    Delegate Sub fnShowMsgDele(ByVal strMessage As String, ByVal isAllTF As Boolean)
#End Region

    ''' <summary>
    ''' A zero or negative key leaves intMemberIdx empty, and Load then closes the form.
    ''' </summary>
    Public Sub New(ByVal InMemberIdx As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        If InMemberIdx > 0 Then
            strMemberDiv = "M"
            intMemberIdx = CStr(InMemberIdx)
        End If
    End Sub

    Private Sub frmMemberFingerModify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If Val(intMemberIdx) = 0 Then
            Me.Close()
        End If

        m_ScannerManager = New UFScannerManager(Me)
        m_Scanner = Nothing
        m_Matcher = Nothing
        m_Database = Nothing
        ReDim m_Template1([MAX_TEMPLATE_SIZE])
        ReDim m_Template2([MAX_TEMPLATE_SIZE])


        UcMemberNamePanel1.SetMemberCode = intMemberIdx

        ' This check comes after the scanner manager is created but before sbInitFingerScanner
        ' runs, so the scanner has not been initialised when the form closes here.
        If VAR_IS_ATTEND_MANAGER_RUN Then
            Call fnMessageBox(NControlLibrary3.DF.MessageType.VistaError, "출석체크 창을 닫은 후 실행해 주세요.")
            Me.Close()
            Exit Sub
        End If

        ' Only after a full init does the read button become usable and the closing handler know
        ' it must release the SDK.
        If sbInitFingerScanner() Then
            btnRead.Enabled = True
            isHaveFingerReader = True
        Else
            Call fnMessageBox(NControlLibrary3.DF.MessageType.VistaError, "지문인식기 초기화에 실패하였습니다." + Chr(13) + Chr(10) + "지문인식기를 설치해 주세요.")
            Me.Close()
        End If

    End Sub

    Private Sub frmMemberFingerModify_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If isHaveFingerReader = True Then
            sbUnInitFingerScanner()
        End If
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        ' Both buttons stay disabled until fnShowMsgReal sees the success or timeout message.
        btnRead.Enabled = False
        btnOK.Enabled = False
        sbDoRequest()

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If fnSaveFinger() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Nothing is deleted unless the confirmation box returns True.
        If Not fnMessageBox(NControlLibrary3.DF.MessageType.VistaConfirm, "") Then Exit Sub

        If fnDeleteFinger() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+Alt+Backspace shows or hides the diagnostic log, which collects SDK status lines.
    ''' </summary>
    Private Sub frmFingerReg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt AndAlso e.Control AndAlso e.KeyCode = Keys.Back Then
            If tbxMessage.Visible Then
                tbxMessage.Visible = False
            Else
                tbxMessage.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each failing SDK status writes the SDK error text to the log and returns False. After a
    ''' scanner-count or database failure, the manager is uninitialised first. Exceptions are
    ''' reported rather than rethrown, and True comes back only when the matcher setup in the second
    ''' block finishes.
    ''' </summary>
    Private Function sbInitFingerScanner() As Boolean
        Dim sbInit As Boolean = False
        Try
            Dim status As UFS_STATUS
            Dim count As Integer

            Cursor.Current = Cursors.WaitCursor
            status = m_ScannerManager.Init()
            Cursor.Current = Cursor

            If status = UFS_STATUS.OK Then
                tbxMessage.AppendText("UFScanner Init: OK" + Chr(13) + Chr(10))
            Else
                UFScanner.GetErrorString(status, m_strError)
                tbxMessage.AppendText("UFScanner Init: " + m_strError + Chr(13) + Chr(10))
                Return False
            End If

            count = m_ScannerManager.Scanners.Count
            tbxMessage.AppendText("UFScanner GetScannerNumber: " & count & vbCrLf)

            If count = 0 Then
                tbxMessage.AppendText("There's no available scanner" & vbCrLf)
                m_ScannerManager.Uninit()
                Return False
            End If

            tbxMessage.AppendText("First scanner will be used" & vbCrLf)

            m_Scanner = m_ScannerManager.Scanners.Item(0)

            ' The timeout is in milliseconds, so each capture waits up to 10 seconds before
            ' CaptureSingleImage returns a failure status.
            m_Scanner.Timeout = 10000

            m_Database = New UFDatabase
            ' A semicolon is appended to the finger-database connection string before it goes to
            ' UFDatabase.Open together with two empty strings.
            Dim dbpath As String = VARS_DBCONNECT.ConnectionFingerDB() + ";"
            tbxMessage.AppendText("Select a database file:" + dbpath + vbCrLf)
            Dim dbstatus = m_Database.Open(dbpath, "", "")
            If (dbstatus = UFD_STATUS.OK) Then
                tbxMessage.AppendText("UFDatabase Open: OK" + vbCrLf)
            Else
                UFDatabase.GetErrorString(dbstatus, m_strError)
                tbxMessage.AppendText("UFDatabase Open: " + m_strError + vbCrLf)
                m_ScannerManager.Uninit()
                Return False
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Try

            m_Matcher = New UFMatcher
            m_Scanner.DetectCore = True
            ' The matcher security level comes from configuration.
            m_Matcher.SecurityLevel = VARS_CONFIG.FINGER_PRINT_SEQURITYLEVEL
            sbInit = True
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try


        Return sbInit

    End Function


    ''' <summary>
    ''' Uninitialises the scanner manager first, then closes the fingerprint database only when one
    ''' was created. Errors are logged, not raised.
    ''' </summary>
    Private Sub sbUnInitFingerScanner()
        Try
            Dim status As UFS_STATUS

            Cursor.Current = Cursors.WaitCursor
            status = m_ScannerManager.Uninit()
            Cursor.Current = Cursor

            If status = UFS_STATUS.OK Then
                tbxMessage.AppendText("UFScanner Uninit: OK" + Chr(13) + Chr(10))
            Else
                UFScanner.GetErrorString(status, m_strError)
                tbxMessage.AppendText("UFScanner Uninit: " + m_strError + Chr(13) + Chr(10))
            End If

            If Not Object.Equals(m_Database, Nothing) Then
                Dim dbstatus = m_Database.Close()

                If (dbstatus = UFD_STATUS.OK) Then
                    tbxMessage.AppendText("UFDatabase Close: OK" + vbCrLf)
                Else
                    UFDatabase.GetErrorString(dbstatus, m_strError)
                    tbxMessage.AppendText("UFDatabase Close: " + m_strError + vbCrLf)
                End If
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub sbDoRequest()

        Try

            ' The blocking captures run on their own thread so the form keeps responding.
            ' IsBackground lets the process end even while a capture is still waiting.
            gt = New System.Threading.Thread(AddressOf sbReadFinger)
            gt.Name = "sbReadFinger"
            gt.IsBackground = True
            gt.Start()

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Captures the first template, waits 1500 ms, then prompts for and captures the second. If the
    ''' first capture fails, the second is skipped.
    ''' </summary>
    Private Sub sbReadFinger()
        If (ExtractTemplate(m_Template1, m_Template1Size, True) = False) Then
            Exit Sub
        End If

        System.Threading.Thread.Sleep(1500)

        If (ExtractTemplate(m_Template2, m_Template2Size, False) = False) Then
            Exit Sub
        End If

    End Sub

    ''' <summary>읽은 지문 영상을 첫번째 또는 두번째 그림에 그린다.</summary>
    Private Sub DrawCapturedImage(ByVal Scanner As UFScanner, ByVal bFirst As Boolean)
        ' bFirst picks picFinger1 or picFinger2. Math.Max keeps the bitmap at least 1x1, because
        ' Bitmap throws on a zero width or height.
        Dim pic As PictureBox = IIf(bFirst, picFinger1, picFinger2)
        Dim bmp As New Bitmap(Math.Max(pic.Width, 1), Math.Max(pic.Height, 1))
        Using g As Graphics = Graphics.FromImage(bmp)
            Scanner.DrawCaptureImageBuffer(g, New Rectangle(0, 0, bmp.Width, bmp.Height), Scanner.DetectCore)
        End Using
        pic.Image = bmp
    End Sub

    ''' <summary>
    ''' Repeats capture, draw and extract until Extract succeeds. A capture failure such as the
    ''' timeout returns False. An extraction failure only shows guidance and loops again, so the
    ''' loop ends on success, a capture error or an exception.
    ''' </summary>
    Private Overloads Function ExtractTemplate(ByRef Template As Byte(), ByRef TemplateSize As Integer, ByVal bFirst As Boolean) As Boolean

        Try
            Dim quality As Integer
            Dim status As UFS_STATUS
            m_Scanner.ClearCaptureImageBuffer()

            If bFirst Then
                Call fnShowMsgCall("지문인식기에 손가락을 올리세요.", True)
            Else
                Call fnShowMsgCall("추가로 등록할 손가락을 올리세요.", True)
            End If


            ' The size is reset so that a failed run leaves zero rather than a stale length.
            TemplateSize = 0

            While True

                status = m_Scanner.CaptureSingleImage()

                If status <> UFS_STATUS.OK Then
                    UFScanner.GetErrorString(status, m_strError)
                    Call fnShowMsgCall("UFScanner CaptureSingleImage3: " + m_strError, False)
                    ' fnShowMsgReal matches this exact text to re-enable the read button.
                    Call fnShowMsgCall("시간 초과로 지문 인식에 실패하였습니다.", True)
                    Return False
                End If

                DrawCapturedImage(m_Scanner, bFirst)

                status = m_Scanner.Extract(Template, TemplateSize, quality)
                If status = UFS_STATUS.OK Then
                    Call fnShowMsgCall("UFScanner Extract4: OK", False)
                    Exit While
                Else
                    UFScanner.GetErrorString(status, m_strError)
                    Call fnShowMsgCall("UFScanner Extract5: " + m_strError, False)
                    ' The SDK error text is searched for direction words in the order left, right,
                    ' top, bottom, detected, and the first match picks the prompt. When nothing
                    ' matches, no prompt is shown, but the loop still retries.
                    If (InStr(m_strError, "left")) > 0 Then
                        Call fnShowMsgCall("지문을 인식할 수 없습니다. 손가락을 왼쪽[←]으로 이동하여 주세요.", True)

                    ElseIf InStr(m_strError, "right") > 0 Then
                        Call fnShowMsgCall("지문을 인식할 수 없습니다. 손가락을 오른쪽[→]으로 이동하여 주세요.", True)

                    ElseIf InStr(m_strError, "top") > 0 Then
                        Call fnShowMsgCall("지문을 인식할 수 없습니다. 손가락을 위쪽[↑]으로 이동하여 주세요.", True)

                    ElseIf InStr(m_strError, "bottom") > 0 Then
                        Call fnShowMsgCall("지문을 인식할 수 없습니다. 손가락을 아래쪽[↓]으로 이동하여 주세요.", True)

                    ElseIf InStr(m_strError, "detected") > 0 Then
                        Call fnShowMsgCall("지문을 인식할 수 없습니다. 손가락을 다시 올려주세요.", True)

                    End If

                End If
            End While

        Catch ex As Exception
            ' The nested Try stops a failure while hiding the message or reporting from escaping
            ' the capture thread.
            Try
                Call fnShowMsgCall("", True)
                Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Catch
            End Try
            Return False
        End Try

        ' The success message is sent only after the second template. Its exact text is what
        ' re-enables both buttons.
        If bFirst = False Then
            Call fnShowMsgCall("지문을 정상적으로 읽었습니다. [확인] 버튼을 클릭하여주세요.", True)
        End If

        ExtractTemplate = True
    End Function

    ''' <summary>
    ''' Invoke blocks the capture thread until the UI thread has handled the message.
    ''' </summary>
    Private Sub fnShowMsgCall(ByVal strMessage As String, ByVal isAllTF As Boolean)
        Dim d As New fnShowMsgDele(AddressOf fnShowMsgReal)
        Me.Invoke(d, New Object() {strMessage, isAllTF})
    End Sub

    ''' <summary>
    ''' A non-empty message always goes to the log. With isAllTF it is also shown through fnShowMsg
    ''' and the help label. An empty message hides the popup. The exact comparisons below must be
    ''' kept in step with the texts sent from ExtractTemplate.
    ''' </summary>
    Private Sub fnShowMsgReal(ByVal strMessage As String, ByVal isAllTF As Boolean)
        If strMessage.Length > 0 Then
            tbxMessage.AppendText(strMessage + vbNewLine)
            If isAllTF = True Then
                Call fnShowMsg(strMessage, -1)
                lblHelpMessage.Text = strMessage
            End If

        Else
            Call fnShowMsgHidden()
        End If

        If strMessage = "지문을 정상적으로 읽었습니다. [확인] 버튼을 클릭하여주세요." Then
            Call fnShowMsg(strMessage, 2)
            btnRead.Enabled = True
            btnOK.Enabled = True
        End If

        If strMessage = "시간 초과로 지문 인식에 실패하였습니다." Then
            Call fnShowMsg(strMessage, 2)
            btnRead.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' 지문정보를 저장한다.
    ''' </summary>
    Private Function fnSaveFinger() As Boolean

        fnSaveFinger = False
        Dim intResult As Integer = 0

        '에러발생시 코드표시
        Try

            Cursor = Cursors.WaitCursor

            '인서트프로시져를 실행한다.
            cmdSQL.CommandType = CommandType.StoredProcedure

            cmdSQL.CommandText = "SP_Member_FingerPrint_INSERT"

            ' The parameters are cleared because the same command object is reused by
            ' fnDeleteFinger.
            With cmdSQL.Parameters
                .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY

                ' The text key is converted when the Int parameter is sent.
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx

                '여기 Template 파일 저장
                .Add("@FingerImage1", SqlDbType.VarBinary).Value = m_Template1
                .Add("@FingerImage2", SqlDbType.VarBinary).Value = m_Template2
            End With

            '디비연결열고
            strConn.Open()

            '쿼리실행 결과값 리턴
            intResult = CInt(cmdSQL.ExecuteScalar())

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            Cursor = Cursors.Default

            '디비연결 닫기
            strConn.Close()
        End Try

        ' For the ExecuteScalar result, a positive value means saved and 0 returns False without a
        ' message. Any other value, for example -1, is reported together with the procedure name.
        ' An exception leaves intResult at 0, so it falls into the silent case after being
        ' reported.
        Select Case intResult

            Case Is > 0
                'DB업데이트 성공시
                fnSaveFinger = True
            Case 0
                ''State에선 반환값이 0이면 실패여도 아무 메세지도 출력 하지 않았음.
            Case Else
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intResult), "")
        End Select


    End Function

    ''' <summary>
    ''' Success needs at least one affected row. A member with nothing stored gives 0 rows, so the
    ''' method returns False and the form stays open.
    ''' </summary>
    Private Function fnDeleteFinger() As Boolean

        fnDeleteFinger = False

        Try

            Cursor = Cursors.WaitCursor
            strConn.Open()

            '삭제프로시져를 실행한다.
            cmdSQL.CommandType = CommandType.StoredProcedure

            cmdSQL.CommandText = "SP_Member_FingerPrint_DELETE"

            With cmdSQL.Parameters

                .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx

            End With

            If cmdSQL.ExecuteNonQuery > 0 Then
                fnDeleteFinger = True
            End If


        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            ' The connection is closed in Finally, so it is closed whether the delete succeeds or
            ' throws.
            strConn.Close()
            Cursor = Cursors.Default

        End Try

    End Function
End Class
