''' <summary>
''' Loads the constructor's URL in an embedded browser, ends the dialog with OK when a set result
''' page loads, then lets the caller read that page's "result" element value.
''' </summary>
Public Class frmUserWeb
    Dim strInitUrl As String = ""
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal InInitUrl As String)
        InitializeComponent()
        strInitUrl = InInitUrl
    End Sub
    Public Function fnGetResult() As String
        'Browser로부터 document object를 받아오고
        Dim doc As HtmlDocument = WebBrowser1.Document

        ''document객체를 원하는 데이터(ex:폼에서의 input값...)를 받아볼 수도 있다
        Dim strResult As String = ""

        Try
            ' A missing document or "result" element throws here, so an empty string comes back.
            strResult = doc.GetElementById("result").GetAttribute("value")

        Catch ex As Exception
        End Try

        Return strResult
    End Function

    Private Sub frmUserWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Url = New Uri(strInitUrl)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Only the path is compared, ignoring host and query; setting DialogResult closes a modal
        ' form.
        If Me.WebBrowser1.Document.Url.AbsolutePath = "/VelsazaService/kmc/kmcis_web_result.asp" Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
