''' <summary>
''' A pop-up alert that shows one member's attendance and SMS status, then fades away by itself. The
''' constructor stores the member index, attendance code and SMS flag. On load, fnLoadProcess pins
''' the form to the bottom-right corner and starts Timer1, and fnSetMemberAttend sets the icons,
''' loads the photo and runs a stored procedure that fills the name, grade and nickname labels.
''' Timer_Tick waits a fixed number of ticks, then lowers Opacity until the form closes. The two
''' hover handlers swap a label's image between its Tag index and the next one.
''' </summary>
Public Class frmMainAttendAlert
    ''' <summary>
    ''' Tick counter for Timer_Tick, which counts it up to 100 before the fade begins.
    ''' </summary>
    Private intStatus As Integer = 0

    Private frmMain As frmMainMDI

    Private intMemberIdx As Integer = 0 ' SET_MEMBERIDX
    Private strMemberName As String = "" ' SET_MEMBERNAME
    Private strAttendDiv As String = "" ' SET_ATTEND_DIV
    Private blnSmsTF As Boolean = False

    Private Sub fnSetMemberAttend()
        ' "A" or "B" shows the attend icon and "C" or "D" shows the home icon; any other code,
        ' including an empty string, hides both.
        Select Case strAttendDiv 'Attend_Gubun 
            Case "A", "B"
                lblIcon_Attend.Visible = True
                lblIcon_Home.Visible = False
            Case "C", "D"
                lblIcon_Attend.Visible = False
                lblIcon_Home.Visible = True
            Case Else
                lblIcon_Attend.Visible = False
                lblIcon_Home.Visible = False
        End Select
        ' Tag holds the base image index, so a sent SMS shows image Tag and an unsent one shows
        ' image Tag + 1.
        If blnSmsTF = True Then
            lblIcon_Sms.ImageIndex = lblIcon_Sms.Tag
        Else
            lblIcon_Sms.ImageIndex = lblIcon_Sms.Tag + 1
        End If
        '보통(0),다음차시(1),소지금(2),상벌점(3),SMS사용(전송:4,미전송:5)
        Try
            Me.Cursor = Cursors.WaitCursor

            Me.PictureBox1.Image = FUNC_MEMBER.fnReturnMemberPhoto(Me.intMemberIdx)

            '재원생 등록목록쿼리
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_SELECT_For_Modify"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = Me.intMemberIdx
                End With
                da.SelectCommand = cmdSQL
            End With

            ' The table is cleared before the fill so that rows from an earlier query are not
            ' shown.
            dtDataTable.Clear()
            strConn.Open()

            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' The connection is closed in Finally whether or not Fill throws.
            strConn.Close()
        End Try

        Try

            If dtDataTable.Rows.Count > 0 Then
                ' If more than one row comes back, the labels keep the values from the last row.
                For Each dr As DataRow In dtDataTable.Rows
                    lblName.Text = dr("MemberName").ToString ' 수강생명
                    lblLevel.Text = dr("GradeName").ToString ' 수강생급수
                    lblNickName.Text = dr("NickName").ToString ' 수강생별칭
                Next
            End If


        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub New(ByVal inMain As frmMainMDI, ByVal MemberIdx As Integer, ByVal MemberName As String, ByVal AttendDiv As String, ByVal SmsTF As Boolean)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.intMemberIdx = MemberIdx
        Me.strMemberName = MemberName
        Me.strAttendDiv = AttendDiv
        Me.blnSmsTF = SmsTF

        Me.frmMain = inMain
        Me.isInsert = False
    End Sub

    ''' <summary>알림창을 화면 오른쪽 아래에 두고 사라지는 타이머를 시작한다.</summary>
    Private Sub fnLoadProcess()
        Dim rcArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' For example, a 1920x1040 working area and a 300x150 form give a location of (1620, 890).
        Me.Location = New Point(rcArea.Right - Me.Width, rcArea.Bottom - Me.Height)
        Timer1.Start()
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fnLoadProcess()
            isFormLoadComplete = True

            fnSetMemberAttend()

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case intStatus
            ' intStatus starts at 0, so the first 100 ticks only count. After that, each tick
            ' lowers Opacity by 0.05, which takes about 20 more ticks to reach 0.
            Case Is < 100
                intStatus += 1
            Case 100
                Me.Opacity = Me.Opacity - 0.05
        End Select

        If Me.Opacity = 0.0 Then
            Me.Close()
        End If
    End Sub

    Private Sub lblDetatil_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.MouseEnter, lblDetatil.MouseEnter
        ' Tag holds the label's normal image index; hovering shows Tag + 1, and MouseLeave
        ' restores Tag.
        CType(sender, System.Windows.Forms.Label).ImageIndex = sender.tag + 1
    End Sub

    Private Sub lblDetatil_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.MouseLeave, lblDetatil.MouseLeave
        CType(sender, System.Windows.Forms.Label).ImageIndex = sender.tag
    End Sub

End Class
