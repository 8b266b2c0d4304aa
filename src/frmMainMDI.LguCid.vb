' Links the form to a caller-ID service over a TCP socket using XML command documents. Phone
' numbers and encrypted passwords are loaded from the database into a list view and into two
' ArrayLists that share the same index order. ConnectLGSC opens the socket once, and DoRead and
' ProcessCommands gather the incoming bytes into strReceiveXML until a whole document has arrived.
' LGSC_ConnectPhase then takes each number through the registration handshake and sends each call
' update to the call display. LGSC_Update_Phone_Init must run before any handshake, because
' passwords and login states are looked up by list position. A second group of routines fills and
' refreshes the same list view from a data reader and from four API controls.
Imports System.Data.SqlClient
Imports System.IO
Imports NControlLibrary3
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Xml
Imports System.Security.Cryptography

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

#Region "LG U+ CID 관련"

    '소켓 관련 변수

    '소켓 관련 변수

    ''' <summary>
    ''' 전화번호 목록 업데이트
    ''' </summary>
    Private Sub LGSC_Update_Phone_Init()
        ' Nothing is loaded until the form has finished loading, so an early call leaves the list
        ' and both arrays as they were.
        If isFormLoadComplete = False Then Exit Sub

        Dim DT As New DataTable
        Dim DR As DataRow
        Dim RowCount As Integer
        Dim LI As ListViewItem

        Dim sSpName_Sub As String
        Dim sParam_Sub() As SqlClient.SqlParameter

        Try

            Cursor = System.Windows.Forms.Cursors.WaitCursor

            sSpName_Sub = "SP_Company_Cfg_Voip_SELECT_FOR_List"
            ReDim sParam_Sub(0)
            sParam_Sub(0) = New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY)

            DT = fnGetExecProcSELECT(sSpName_Sub, sParam_Sub)

            ' The list view, arrLogin and arrPWD are cleared and refilled together, so one index
            ' names the same number in all three. LGSC_Update_Phone_List and LGSC_EncryptionPWD
            ' depend on this alignment.
            lvInterNetCidNumberLGPre.Items.Clear()

            arrLogin.Clear()
            arrPWD.Clear()

            RowCount = 0
            For Each DR In DT.Rows
                ' Rows for other providers are skipped and do not advance RowCount, which keeps
                ' the indexes dense. For example, the provider values LG, other, LG give indexes 0
                ' and 1.
                If DR.Item("ServiceProvider") = "LG" Then

                    LI = Me.lvInterNetCidNumberLGPre.Items.Add(NControlLibrary3.DF.fnFormatPhoneNumber(DR.Item("PhoneNumber")), 0)
                    LI.Tag = New CodeItems("", DR.Item("PhoneNumber"), DF.fnReturnDecrypt(DR.Item("PhonePwd"), "YOUR_ENCRYPTION_KEY"))
                    LI.UseItemStyleForSubItems = False
                    ' The second column holds the login status and starts as a red X.
                    ' UseItemStyleForSubItems is False so that this subitem's colour is kept.
                    LI.SubItems.Add("X").ForeColor = System.Drawing.Color.Red
                    LI = Nothing

                    ' Each login entry has the form "index|number|state", with state 0 at load
                    ' time. LGSC_ConnectPhase changes the state to 1 on a session update or to 2
                    ' on a failure.
                    arrLogin.Insert(RowCount, RowCount.ToString & "|" & DR.Item("PhoneNumber") & "|" & "0")
                    arrPWD.Insert(RowCount, DF.fnReturnDecrypt(DR.Item("PhonePwd"), "YOUR_ENCRYPTION_KEY"))

                    RowCount = RowCount + 1
                End If
            Next
        Catch ex As System.Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' 전화번호별 로그인 상태 표시 시 사용
    ''' </summary>
    Private Sub LGSC_Update_Phone_List()

        Try
            Dim subItem As ListViewItem.ListViewSubItem

            ' Row i reads arrLogin(i), so the list must have been filled by
            ' LGSC_Update_Phone_Init. The status is written to SubItems(1).
            For i As Integer = 0 To lvInterNetCidNumberLGPre.Items.Count - 1

                subItem = lvInterNetCidNumberLGPre.Items(i).SubItems(1)

                ' Field 2 is compared with the number 1 through VB's implicit conversion. State
                ' "1" shows a green circle, and "0" or "2" shows a red X.
                If arrLogin.Item(i).ToString.Split(Chr(124))(2) = 1 Then
                    subItem.Text = "○"
                    subItem.ForeColor = System.Drawing.Color.Green
                Else
                    subItem.Text = "X"
                    subItem.ForeColor = System.Drawing.Color.Red
                End If
                subItem = Nothing
            Next
        Catch ex As System.Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Function ConnectLGSC() As Boolean

        Dim strMsg As String = String.Empty
        '초기에 한번만 서버와 연결을 한다.
        If VAR_LGSC_CID_SOCKET_OPEN Then Return True

        Try
            If (InitSocketOpen()) Then
                VAR_LGSC_CID_SOCKET_OPEN = True
            Else
                VAR_LGSC_CID_SOCKET_OPEN = False
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Return VAR_LGSC_CID_SOCKET_OPEN
    End Function

    ''' <summary>
    ''' 전화기 등록  : NEW PROTOCOL
    ''' </summary>
    Private Sub ConnectPhaseLGSC(ByVal strPhoneNumber As String)
        Dim strXml As String = String.Empty
        Dim xmlDoc As New XmlDocument

        ' Reference <registerAuthentication>
        Try
            ' This is the first step of the handshake: registerAuthentication carries only the
            ' number. The server's responseAuthentication, which holds the nonce, is handled by
            ' Case 1 in LGSC_ConnectPhase.
            strXml = "<?xml version=""1.0""?>" & _
                                "<BroadsoftDocument protocol=""CAP"">" & _
                                    "<command commandType=""registerAuthentication"">" & _
                                        "<commandData>" & _
                                            "<user userType=""CallClient"">" & _
                                                "<id>" & _
                                                strPhoneNumber & _
                                                "</id>" & _
                                                "<applicationId>" & Me.ProductName & "</applicationId>" & _
                                            "</user>" & _
                                        "</commandData>" & _
                                    "</command>" & _
                                "</BroadsoftDocument>"

            'Reference - 명령어 보내기
            ' The receive buffer is cleared so the reply starts from empty.
            strReceiveXML = String.Empty
            SendData(strXml)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub LGSC_ConnectPhase(ByVal ReceiveXML As String)
        Dim intConnectPhase As Integer
        Dim strMsg As String = String.Empty
        Dim xmlDoc As New XmlDocument

        Dim strPhoneNumber As String = String.Empty
        Dim strNonce As String = String.Empty
        Dim strUserUID As String = String.Empty

        intConnectPhase = 0

        Dim ReceiveXMLs As String()
        Dim strxml As String
        Dim arrayIndex As Integer

        Try
            ' The received text can hold several documents back to back. LGSC_xmlSplite joins them
            ' with "|" so that each one is parsed on its own.
            strxml = LGSC_xmlSplite(ReceiveXML)
            ReceiveXMLs = strxml.Split(Chr(124))
            For Count = 0 To ReceiveXMLs.Length - 1
                ' The phase is reset for each document, so a failure or an unlisted command type
                ' runs none of the branches below.
                intConnectPhase = 0

                xmlDoc.LoadXml(ReceiveXMLs(Count))
                ' A document that contains a failure element marks its number as state 2, using
                ' the text of the first id element.
                If xmlDoc.GetElementsByTagName("failure").Item(0) Is Nothing Then
                    Select Case xmlDoc.GetElementsByTagName("command").Item(0).Attributes("commandType").Value

                        Case "responseAuthentication"
                            ReceiveXML = ReceiveXMLs(Count)
                            intConnectPhase = 1

                        Case "registerResponse"
                            ReceiveXML = ReceiveXMLs(Count)
                            intConnectPhase = 2

                        Case "callUpdate"
                            ReceiveXML = ReceiveXMLs(Count)
                            intConnectPhase = 4

                        Case "sessionUpdate"
                            ReceiveXML = ReceiveXMLs(Count)
                            intConnectPhase = 3

                    End Select
                Else
                    arrayIndex = -1
                    strPhoneNumber = xmlDoc.GetElementsByTagName("id").Item(0).InnerText
                    arrayIndex = GetArrayIndex(strPhoneNumber)
                    arrLogin.Item(arrayIndex) = arrayIndex.ToString & "|" & strPhoneNumber & "|" & "2"  '전화기 접속 해제 처리
                    strReceiveXML = String.Empty
                End If

                ' The phases follow the handshake order: responseAuthentication, then
                ' registerResponse, then sessionUpdate. callUpdate documents can arrive at any
                ' time after that.
                Select Case intConnectPhase

                    ' Case 1 reads the id and the nonce and answers with registerRequest. Its
                    ' securePassword comes from LGSC_EncryptionPWD, which looks up the stored
                    ' password for that number.
                    Case 1
                        xmlDoc.LoadXml(ReceiveXML)
                        strPhoneNumber = xmlDoc.GetElementsByTagName("id").Item(0).InnerText
                        strNonce = xmlDoc.GetElementsByTagName("nonce").Item(0).InnerText

                        ''Create registerRequerst
                        strMsg = "<?xml version=""1.0""?>" & _
                            "<BroadsoftDocument protocol=""CAP"" version=""17.0"">" & _
                                "<command commandType=""registerRequest"">" & _
                                    "<commandData>" & _
                                        "<user userType=""CallClient"">" & _
                                            "<id>" & strPhoneNumber & "</id>" & _
                                            "<securePassword>" & LGSC_EncryptionPWD(strPhoneNumber, strNonce) & "</securePassword>" & _
                                            "<applicationId>" & Me.ProductName & "</applicationId>" & _
                                        "</user>" & _
                                        "<sessionKey key=""31846""/>" & _
                                    "</commandData>" & _
                                "</command>" & _
                            "</BroadsoftDocument>"

                        SendData(strMsg)
                        strReceiveXML = String.Empty

                    ' Case 2 sends the userUid attribute from registerResponse back to the server
                    ' in an acknowledgement for that message.
                    Case 2
                        xmlDoc.LoadXml(ReceiveXML)
                        strPhoneNumber = xmlDoc.GetElementsByTagName("id").Item(0).InnerText
                        strUserUID = xmlDoc.GetElementsByTagName("user").Item(0).Attributes("userUid").Value

                        'Create acknowledgement
                        strMsg = "<?xml version=""1.0""?>" & _
                            "<BroadsoftDocument protocol=""CAP"" version=""17.0"">" & _
                            "<command commandType=""acknowledgement"">" & _
                                "<commandData>" & _
                                    "<user userType=""CallClient"" userUid=""" & strUserUID & """" & " id=""" & strPhoneNumber & """>" & _
                                        "<message messageName=""registerResponse""/>" & _
                                        "<applicationId>" & Me.ProductName & "</applicationId>" & _
                                    "</user>" & _
                                "</commandData>" & _
                            "</command>" & _
                            "</BroadsoftDocument>"

                        SendData(strMsg)
                        strReceiveXML = String.Empty

                    Case 3
                        '세션 업데이트
                        arrayIndex = -1
                        ' Case 3 reuses the document already loaded and reads the id from an
                        ' attribute instead of an element. State 1 is what LGSC_Update_Phone_List
                        ' shows as logged in.
                        strPhoneNumber = xmlDoc.GetElementsByTagName("user").Item(0).Attributes("id").Value
                        arrayIndex = GetArrayIndex(strPhoneNumber)
                        arrLogin.Item(arrayIndex) = arrayIndex.ToString & "|" & strPhoneNumber & "|" & "1"  '전화기 접속

                        strReceiveXML = String.Empty

                    ' Case 4 passes the single callUpdate document on. LGSC_ReceiveData splits it
                    ' again into one piece and clears the buffer itself.
                    Case 4
                        LGSC_ReceiveData(ReceiveXML)
                End Select
            Next
        Catch ex As Exception
            ' The current phase and both buffers are put in a message box and also sent to the
            ' error report.
            strMsg = "intConnectPhase : " & intConnectPhase & vbCrLf & "ReceiveXML : " & ReceiveXML & vbCrLf & "strReceiveXML : " & strReceiveXML & "StackTrace : " & ex.StackTrace
            MsgBox(strMsg)
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' 전화 수신 시 데이터 받기
    ''' </summary>
    Private Sub LGSC_ReceiveData(ByVal ReceiveXML As String)
        Dim strMsg As String = String.Empty
        Dim xmlDoc As New XmlDocument

        Dim strExtenNumber As String = String.Empty
        Dim strTargetNumber As String = String.Empty
        Dim strCallId As String = String.Empty
        Dim strState As String = String.Empty
        Dim strperSonality As String = String.Empty

        Dim ReceiveXMLs As String()
        Dim strxml As String

        Try
            ' When this is called from LGSC_ConnectPhase the input is already one document, so the
            ' split gives one piece.
            strxml = LGSC_xmlSplite(ReceiveXML)
            ReceiveXMLs = strxml.Split(Chr(124))
            For Count = 0 To ReceiveXMLs.Length - 1

                xmlDoc.LoadXml(ReceiveXMLs(Count))
                If xmlDoc.GetElementsByTagName("command").Item(0).Attributes("commandType").Value = "callUpdate" Then
                    strExtenNumber = xmlDoc.GetElementsByTagName("user").Item(0).Attributes("id").Value
                    strTargetNumber = xmlDoc.GetElementsByTagName("remoteNumber").Item(0).InnerText
                    ' The call ID is the text between the first "-" and the next ":". For example,
                    ' "abc-123:4" gives "123".
                    strCallId = xmlDoc.GetElementsByTagName("call").Item(0).Attributes("callId").Value.ToString.Split(Chr(45))(1).Split(Chr(58))(0)
                    strState = xmlDoc.GetElementsByTagName("state").Item(0).InnerText
                    strperSonality = xmlDoc.GetElementsByTagName("personality").Item(0).InnerText

                    strMsg = "Call ID : " & strCallId & vbCrLf
                    strMsg = strMsg & "수신받은 전화(우리쪽 번호) : " & strExtenNumber & vbCrLf
                    strMsg = strMsg & "발신 전화(상대방 번호) : " & strTargetNumber & vbCrLf
                    strMsg = strMsg & "state : " & strState & vbCrLf
                    strMsg = strMsg & "personality : " & strperSonality & vbCrLf

                    ' Only callUpdate documents reach the display routine, with our number, the
                    ' remote number, the state, the personality and the short call ID.
                    fnInternetPhoneStatDisplay(strExtenNumber, strTargetNumber, strState, strperSonality, strCallId)
                End If
            Next

            ' The shared buffer is cleared only after every piece has been handled.
            strReceiveXML = String.Empty

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Function LGSC_xmlSplite(ByVal xmlDoc As String) As String
        Dim strLen As Integer = 0
        ' InStr is 1-based and the closing tag is 20 characters long. If the tag starts at
        ' position 100, strLen is 120, so the first piece is indexes 0 to 119: the tag at 99 to
        ' 118 plus one more character.
        strLen = InStr(xmlDoc, "</BroadsoftDocument>") + 20

        If xmlDoc.Length > strLen Then
            ' The remainder is split recursively and every cut is marked with "|". Two documents
            ' received together therefore become "doc1|doc2".
            Return xmlDoc.Substring(0, strLen) & Chr(124) & LGSC_xmlSplite(xmlDoc.Substring(strLen, xmlDoc.Length - strLen))
        Else
            Return xmlDoc
        End If
    End Function


    Private Function LGSC_EncryptionPWD(ByVal strPhoneNumber As String, ByVal Nonce As String) As String
        Dim MD5 As SHA1CryptoServiceProvider
        Dim result As Byte()

        Dim arrNo As Integer
        Dim strTmp As String = String.Empty

        '입력된 번호가 몇번지에 위치하는지 알아본다.
        arrNo = GetArrayIndex(strPhoneNumber)

        Try
            MD5 = New SHA1CryptoServiceProvider
            ' The hash used here is SHA-1. The ASCII password stored at this number's index is
            ' hashed and turned into lowercase hex without dashes. That hex is prefixed with the
            ' nonce and a colon, then passed to DF.fnReturnWebMD5. If any step throws, the result
            ' is an empty string.
            result = MD5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(arrPWD.Item(arrNo)))
            strTmp = DF.fnReturnWebMD5(Nonce & ":" & BitConverter.ToString(result).Replace("-", "").ToLower)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
        Return strTmp
    End Function

    ''' <summary>
    ''' Sends a Dial callAction for our number toward the target number. No reply is awaited here;
    ''' anything the server sends back arrives through the read loop.
    ''' </summary>
    Private Sub LGSC_Dial(ByVal strPhoneNumber As String, ByVal strTargetNumber As String)
        Dim strMsg As String = String.Empty

        Try
            strMsg = "<?xml version=""1.0"" encoding=""UTF-8""?>" & _
            "<BroadsoftDocument protocol=""CAP"" version=""17.0"">" & _
            "<command commandType=""callAction"">" & _
                "<commandData>" & _
                    "<user userType=""CallClient"" id=""" & strPhoneNumber & """>" & _
                        "<action actionType=""Dial"">" & _
                            "<actionParam actionParamName=""Number"">" & strTargetNumber & "</actionParam>" & _
                        "</action>" & _
                        "<applicationId>" & Me.ProductName & "</applicationId>" & _
                    "</user>" & _
                "</commandData>" & _
            "</command>" & _
            "</BroadsoftDocument>"

            SendData(strMsg)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub
#End Region

#Region "LG U+용 소켓 통신"

    Public Function InitSocketOpen() As Boolean

        Dim VAR_RESULT As Boolean = False
        Try
            ' The TcpClient constructor connects synchronously and throws on failure, which leaves
            ' the result False. BeginRead then starts the DoRead loop on readBuffer.
            LGSC_client = New TcpClient(VAR_LGSC_CID_SOCKET_IP, VAR_LGSC_CID_SOCKET_PORT)
            LGSC_client.GetStream.BeginRead(readBuffer, 0, READ_BUFFER_SIZE, AddressOf Me.DoRead, Nothing)
            If LGSC_client.Connected = True Then
                VAR_RESULT = True
            Else
                VAR_RESULT = False
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Return VAR_RESULT
    End Function

    Function InitSocketClose() As Boolean

        Dim VAR_RESULT As Boolean = False

        Try
            Dim blnConnected As Boolean = LGSC_client.Connected
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Return VAR_RESULT
    End Function

    Private Sub DoRead(ByVal ar As IAsyncResult) 'Async callback that receives data
        Try
            'End reading
            Dim readBytes As Int32 = LGSC_client.GetStream.EndRead(ar)
            If readBytes < 1 Then Return

            'Parse message and then start reading again
            Dim strMessage As String = Encoding.UTF8.GetString(readBuffer, 0, readBytes)  'End reading 

            ' The message is fully processed before the next read is started, so readBuffer is not
            ' overwritten while this chunk is still in use.
            ProcessCommands(strMessage)

            'Start reading again
            LGSC_client.GetStream.BeginRead(readBuffer, 0, READ_BUFFER_SIZE, AddressOf Me.DoRead, Nothing)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub ProcessCommands(ByVal strMessage As String)
        Try
            ' Chunks are appended until the trimmed buffer starts with the XML declaration and
            ' ends with the closing root tag. Until then nothing is dispatched. Several documents
            ' that arrive together are dispatched as one string.
            strReceiveXML = strReceiveXML & strMessage

            '완전한 명령어가 있는지 확인한다.`
            If strReceiveXML.Length > 0 Then
                If (strReceiveXML.Trim().StartsWith("<?xml")) Then
                    If (strReceiveXML.Trim().EndsWith("</BroadsoftDocument>")) Then
                        LGSC_ConnectPhase(strReceiveXML)
                        strReceiveXML = String.Empty
                    End If
                End If
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Public Sub SendData(ByVal data As String) 'Sends data On port 
        Try
            ' A new writer is made on the shared stream for each message. It is flushed but not
            ' disposed, because disposing a StreamWriter also closes the underlying network
            ' stream. Each message ends with a carriage return.
            Dim sw As New StreamWriter(LGSC_client.GetStream())
            sw.Write(data & Chr(13))
            sw.Flush()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region

#Region "일반전화_LGU+"

    ''' <summary>
    ''' Fills the same list view with a data reader, using three columns: number, OriginalNumber and
    ''' a status column at SubItems(2). arrLogin and arrPWD are not touched here. BeginUpdate is
    ''' paired with EndUpdate in Finally so that drawing resumes even after an error.
    ''' </summary>
    Private Sub LGPre_Update_PhoneList()
        Dim loSQLConnect As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim loSQLCommand As System.Data.SqlClient.SqlCommand = loSQLConnect.CreateCommand
        Dim rsData As SqlClient.SqlDataReader

        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            loSQLConnect.Open()

            'STEP 04. TABLE에 쿼리 후에 DataReader변수에 대입
            loSQLCommand.CommandType = CommandType.StoredProcedure
            loSQLCommand.CommandText = "SP_Company_Cfg_Voip_SELECT_FOR_List"

            With loSQLCommand.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With

            rsData = loSQLCommand.ExecuteReader
            lvInterNetCidNumberLGPre.BeginUpdate()
            lvInterNetCidNumberLGPre.Items.Clear()

            If rsData.HasRows Then
                Do While rsData.Read
                    ' Only rows for the provider are added. Numbers are shown as stored, without
                    ' the formatting used in LGSC_Update_Phone_Init.
                    If rsData("ServiceProvider") = "LG" Then

                        Dim LI As ListViewItem
                        LI = Me.lvInterNetCidNumberLGPre.Items.Add(rsData("PhoneNumber").ToString, 0)
                        LI.UseItemStyleForSubItems = False
                        ' The tag also keeps OriginalNumber, which LGSC_Update_Phone_Init does not
                        ' supply.
                        LI.Tag = New CodeItems("", rsData("PhoneNumber"), DF.fnReturnDecrypt(rsData("PhonePwd"), "YOUR_ENCRYPTION_KEY"), rsData("OriginalNumber"))
                        LI.UseItemStyleForSubItems = False
                        LI.SubItems.Add(rsData("OriginalNumber"))
                        LI.SubItems.Add("X").ForeColor = System.Drawing.Color.Red
                        LI = Nothing

                    End If
                Loop
            End If

            rsData.Close()
        Catch ex As System.Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            loSQLConnect.Close()
            lvInterNetCidNumberLGPre.EndUpdate()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub LGPre_Update_Phone_Status(ByVal strPhoneNumber As String, ByVal isLogin As Boolean, ByVal strExtenID As String)
        Try
            blnInternetCIDLoginTF_LG = False

            For i As Integer = 0 To lvInterNetCidNumberLGPre.Items.Count - 1
                ' Rows are matched by their first column with dashes removed, so "02-123" matches
                ' "02123". The flag is reset at the start of each call. The status label therefore
                ' shows online only when this call's number matched and isLogin is True, whatever
                ' the other rows show.
                If lvInterNetCidNumberLGPre.Items(i).SubItems(0).Text.Replace("-", "") = strPhoneNumber Then
                    With lvInterNetCidNumberLGPre.Items(i)
                        If isLogin = True Then
                            blnInternetCIDLoginTF_LG = True
                            .SubItems(2).Text = "○"
                            .SubItems(2).ForeColor = System.Drawing.Color.Green
                        Else
                            .SubItems(2).Text = "X"
                            .SubItems(2).ForeColor = System.Drawing.Color.Red
                        End If
                        ' Rows filled by LGPre_Update_PhoneList have three columns, so the first
                        ' call adds the extension column and later calls overwrite it.
                        If .SubItems.Count > 3 Then
                            .SubItems(3).Text = strExtenID
                        Else
                            .SubItems.Add(strExtenID)
                        End If
                    End With
                End If
            Next

            If blnInternetCIDLoginTF_LG = True Then
                lblStatusCID.Text = "CID동작 중 - LG U+"
                lblStatusCID.Image = ImageList1.Images(0)
            Else
                lblStatusCID.Text = "CID Off Line - 사용하지 않음"
                lblStatusCID.Image = ImageList1.Images(1)
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub LGPre_Update_Phone_Status_Refresh()
        Dim loApi As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi = Nothing

        Try
            blnInternetCIDLoginTF_LG = False

            For i As Integer = 0 To lvInterNetCidNumberLGPre.Items.Count - 1

                ' Rows 0 to 3 map in order to the four API controls. A row past index 3 keeps the
                ' control chosen for the row before it.
                Select Case i
                    Case 0
                        loApi = AxLGUBaseOpenApi1
                    Case 1
                        loApi = AxLGUBaseOpenApi2
                    Case 2
                        loApi = AxLGUBaseOpenApi3
                    Case 3
                        loApi = AxLGUBaseOpenApi4
                End Select

                With lvInterNetCidNumberLGPre.Items(i)
                    If loApi.IsConnected = True Then
                        blnInternetCIDLoginTF_LG = True
                        .SubItems(2).Text = "○"
                        .SubItems(2).ForeColor = System.Drawing.Color.Green
                    Else
                        .SubItems(2).Text = "X"
                        .SubItems(2).ForeColor = System.Drawing.Color.Red
                    End If
                End With

                ' The label is updated inside the loop, and the flag is not reset within it. Once
                ' any row reports connected, the label stays on the online text for the rest of
                ' the rows.
                If blnInternetCIDLoginTF_LG = True Then
                    lblStatusCID.Text = "CID동작 중 - LG U+"
                    lblStatusCID.Image = ImageList1.Images(0)
                Else
                    lblStatusCID.Text = "CID Off Line - 사용하지 않음"
                    lblStatusCID.Image = ImageList1.Images(1)
                End If
            Next
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#End Region

End Class
