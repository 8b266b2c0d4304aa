<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCounselManager
    Inherits RaldeLin.frm1MdiChildeParent

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSearchKeyword = New NControlLibrary3.VistaControls.VistaBox
        Me.btnSearch = New NControlLibrary3.VistaControls.VistaButton
        Me.btnCounselAdd = New RaldeLin.ucMiniButton
        Me.btnCounselDetail = New RaldeLin.ucMiniButton
        Me.btnCounselModify = New RaldeLin.ucMiniButton
        Me.btnCounselDel = New RaldeLin.ucMiniButton
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        Me.pnlMenuOutLine.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.txtSearchKeyword)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        '
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.Location = New System.Drawing.Point(8, 16)
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.Size = New System.Drawing.Size(176, 21)
        Me.txtSearchKeyword.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(192, 14)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(64, 25)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "검색"
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        '
        'ColumnHeader1..5
        '
        Me.ColumnHeader1.Text = "상담일"
        Me.ColumnHeader1.Width = 100
        Me.ColumnHeader2.Text = "학생"
        Me.ColumnHeader2.Width = 100
        Me.ColumnHeader3.Text = "구분"
        Me.ColumnHeader3.Width = 90
        Me.ColumnHeader4.Text = "제목"
        Me.ColumnHeader4.Width = 260
        Me.ColumnHeader5.Text = "내용"
        Me.ColumnHeader5.Width = 360
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnCounselDel)
        Me.VistaPanel1.Controls.Add(Me.btnCounselModify)
        Me.VistaPanel1.Controls.Add(Me.btnCounselDetail)
        Me.VistaPanel1.Controls.Add(Me.btnCounselAdd)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCounselAdd, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCounselDetail, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCounselModify, 0)
        Me.VistaPanel1.Controls.SetChildIndex(Me.btnCounselDel, 0)
        '
        'btnCounselAdd
        '
        Me.btnCounselAdd.ButtonStyle = 3
        Me.btnCounselAdd.ButtonText = "상담등록"
        Me.btnCounselAdd.Location = New System.Drawing.Point(0, 0)
        Me.btnCounselAdd.Name = "btnCounselAdd"
        Me.btnCounselAdd.Size = New System.Drawing.Size(72, 30)
        '
        'btnCounselDetail
        '
        Me.btnCounselDetail.ButtonStyle = 3
        Me.btnCounselDetail.ButtonText = "상세상담"
        Me.btnCounselDetail.Location = New System.Drawing.Point(72, 0)
        Me.btnCounselDetail.Name = "btnCounselDetail"
        Me.btnCounselDetail.Size = New System.Drawing.Size(72, 30)
        '
        'btnCounselModify
        '
        Me.btnCounselModify.ButtonStyle = 3
        Me.btnCounselModify.ButtonText = "수정"
        Me.btnCounselModify.Location = New System.Drawing.Point(144, 0)
        Me.btnCounselModify.Name = "btnCounselModify"
        Me.btnCounselModify.Size = New System.Drawing.Size(60, 30)
        '
        'btnCounselDel
        '
        Me.btnCounselDel.ButtonStyle = 3
        Me.btnCounselDel.ButtonText = "삭제"
        Me.btnCounselDel.Location = New System.Drawing.Point(204, 0)
        Me.btnCounselDel.Name = "btnCounselDel"
        Me.btnCounselDel.Size = New System.Drawing.Size(60, 30)
        '
        'frmCounselManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmCounselManager"
        Me.Text = "상담 관리"
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.pnlMenuOutLine.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSearchKeyword As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents btnSearch As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnCounselAdd As RaldeLin.ucMiniButton
    Friend WithEvents btnCounselDetail As RaldeLin.ucMiniButton
    Friend WithEvents btnCounselModify As RaldeLin.ucMiniButton
    Friend WithEvents btnCounselDel As RaldeLin.ucMiniButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
End Class
