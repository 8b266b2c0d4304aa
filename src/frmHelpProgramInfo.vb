' An about box that on load titles itself from the assembly title or assembly name and fills
' version, company and user labels from shared globals; clicking the form closes it, and clicking
' the home-page label hands a page address to DF.fnViewWebPage.
Imports NControlLibrary3

Public NotInheritable Class frmHelpProgramInfo

    Private Sub frmHelpProgramInfo_Click(sender As System.Object, e As System.EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub frmHelpProgramInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 폼의 타이틀을 어셈블리 타이틀과 일치시킴
        Dim ApplicationTitle As String
        ' With no title set, the assembly name is used without its extension, e.g. "Tool.exe"
        ' gives "Tool".
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("{0} 정보", ApplicationTitle)
        ' 버전정보 Label을 어셈블리 버전과 일치시킴
        Me.txtVer.Text = String.Format("Ver.{0}", Application.ProductVersion)

        ' 본사정보
        Me.LabelCompanyTitle.Text = VAR_COMPANY_NAME     ''회사 이름
        Me.LabelUserName.Text = VAR_USER_NAME     ''회사 대표명
    End Sub

    Private Sub lblHomePage_Click(sender As System.Object, e As System.EventArgs) Handles lblHomePage.Click
        DF.fnViewWebPage("http://www.vendor-homepage.example")
    End Sub
End Class
