' A base window for MDI child forms that remembers each form's position and size between sessions
' in XML\FormSize.xml under the startup folder. On load it reads that file into one DataSet. It
' either maximizes the form or applies and then removes the form's saved row, and writes the file
' back. On closing it writes to the same DataSet either the maximized flag or a fresh row with the
' current geometry. The connection, adapter, table and status fields carry no logic here and sit
' ready for derived forms; fnFormUpdate is an empty hook for them.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Web
Imports System.Xml
Imports System.IO

Public Class frm1MdiChildeParent
    Inherits System.Windows.Forms.Form

    Friend strConn As New SqlConnection(ConnectionString)
    ''' <summary>
    ''' The command is created from strConn when the field is set up, so it always runs on this
    ''' form's own connection.
    ''' </summary>
    Friend cmdSQL As SqlCommand = strConn.CreateCommand
    Friend dr As SqlDataReader
    Friend da As New SqlDataAdapter
    Friend dt As New DataTable

    ''' <summary>
    ''' Load fills this DataSet, and FormClosing edits and saves that same instance, so rows deleted
    ''' on load stay deleted when closing writes.
    ''' </summary>
    Dim dsFormSize As New DataSet("FormConfig")
    Dim XmlFileName As String = Application.StartupPath & "\XML\FormSize.xml"

    Friend dtDataTable As New DataTable

    Friend isListUpdating As Boolean = False
    Friend isFormLoadComplete As Boolean = False

    Private Sub frm1MdiChildeParent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If File.Exists(XmlFileName) Then
                dsFormSize.ReadXml(XmlFileName)

                ' The MaxForm flag sits in row 0, column 0 and is shared by every form, not kept
                ' per form; when it is 1, no FormSize row is read or deleted.
                If dsFormSize.Tables("MaxForm").Rows(0)(0) = 1 Then
                    WindowState = FormWindowState.Maximized
                Else
                    Dim Rows() As DataRow = dsFormSize.Tables("FormSize").Select("FormName='" & Name & "'")

                    For Each row As DataRow In Rows
                        If row("FormName") = Name Then
                            ' Only positive values are applied. For a saved X=100, Y=50, W=800,
                            ' H=600 the form opens at (100,50) at 800x600, while X=0 keeps the
                            ' designer location.
                            If row("LocationX") > 0 And row("LocationY") > 0 Then
                                Location = New Point(row("LocationX"), row("LocationY"))
                            End If
                            If row("SizeWidth") > 0 And row("SizeHeight") > 0 Then
                                Size = New Size(row("SizeWidth"), row("SizeHeight"))
                            End If
                            ' The row is removed so that the one FormClosing adds does not
                            ' duplicate it.
                            row.Delete()
                        End If
                    Next
                End If

                dsFormSize.WriteXml(XmlFileName)

            End If

            btnErrorReports.Visible = VAR_IS_ADMIN

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub frm0MdiChild_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim newRow As DataRow

        Try
            If File.Exists(XmlFileName) Then

                ' The XML file is never created here, so without it nothing is saved. A window at
                ' X=0 or Y=0 is also not saved, unless it is maximized.
                If WindowState = FormWindowState.Maximized Or (Location.X > 0 And Location.Y > 0 And Size.Width > 0 And Size.Height > 0) Then
                    If WindowState = FormWindowState.Maximized Then
                        ' A maximized close adds no FormSize row, so the geometry last saved for
                        ' this form is not written back.
                        dsFormSize.Tables("MaxForm").Rows(0).Item(0) = 1
                    Else
                        dsFormSize.Tables("MaxForm").Rows(0).Item(0) = 0
                        newRow = dsFormSize.Tables("FormSize").NewRow

                        With newRow
                            .Item("FormName") = Me.Name
                            .Item("LocationX") = Location.X
                            .Item("LocationY") = Location.Y
                            .Item("SizeWidth") = Size.Width
                            .Item("SizeHeight") = Size.Height
                        End With

                        dsFormSize.Tables("FormSize").Rows.Add(newRow)
                    End If
                    dsFormSize.WriteXml(XmlFileName)
                End If
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnErrorReports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnErrorReports.Click
        fnErrorReportByUser(Me.Text)
    End Sub

    ''' <summary>
    ''' Does nothing here; derived forms override it to react to an update flag.
    ''' </summary>
    Public Overridable Sub fnFormUpdate(ByVal intUpdateItem As frmMainMDI.UpdateFlage)

    End Sub

    ''' <summary>A closed form lets go of the message boxes shown from it (Mono keeps them among its owned forms), so
    ''' that a form nobody disposed and those boxes, finalized later, lay none of each other out.</summary>
    Private Sub frm1MdiChildeParent_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        For Each f As Form In Me.OwnedForms
            f.Owner = Nothing
        Next
    End Sub
End Class
