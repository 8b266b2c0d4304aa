Imports System.Reflection

<Assembly: KeepSettings>

''' <summary>
''' Answers the program's modal dialogs while a test runs: message boxes get <see cref="Answer"/> and
''' their text is kept in <see cref="Messages"/>; other modal forms go to <see cref="OnDialog"/> (which
''' returns True once it has handled the form) or are cancelled.
''' </summary>
Public Class DialogCloser
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult
    Public OnDialog As Func(Of Form, Boolean)
    Private WithEvents tmr As New Timer With {.Interval = 50}
    ''' <summary>The closers in use, innermost last: only it answers, and every one of them keeps the text.</summary>
    Private Shared ReadOnly active As New List(Of DialogCloser)

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.Yes)
        Me.Answer = answer
        active.Add(Me)
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        If active(active.Count - 1) IsNot Me Then Return
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.IsDisposed OrElse Not f.Modal OrElse Not f.Visible Then Continue For
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim said As String = If(text IsNot Nothing, CStr(text.GetValue(f)), "[" & f.GetType().Name & "]")
            If text IsNot Nothing Then
                f.DialogResult = Answer
            ElseIf OnDialog Is Nothing OrElse Not OnDialog(f) Then
                f.DialogResult = DialogResult.Cancel
            Else
                Continue For
            End If
            active.ForEach(Sub(c) c.Messages.Add(said))
        Next
    End Sub

    Public ReadOnly Property AllText() As String
        Get
            Return String.Join(vbLf, Messages)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        active.Remove(Me)
        tmr.Stop()
        tmr.Dispose()
    End Sub
End Class

''' <summary>Shared steps of the tests: the login as the program runs it, and direct database reads.</summary>
Public Module TestSteps
    ''' <summary>Logs in through frmMainLogin's own button; returns the form's DialogResult.</summary>
    Public Function Login(ByVal id As String, ByVal pwd As String) As DialogResult
        Using closer As New DialogCloser(), frm As New RaldeLin.frmMainLogin()
            frm.Show()
            frm.txtUserID.Text = id
            frm.txtUserPWD.Text = pwd
            frm.btnLogin.PerformClick()
            Application.DoEvents()
            Return frm.DialogResult
        End Using
    End Function

    ''' <summary>Logs in as the demo company's guest user.</summary>
    Public Sub LoginGuest()
        Assert.Equal(DialogResult.OK, Login("guest", "guest"))
    End Sub

    ''' <summary>Runs a stored procedure of the program's database and returns its rows.</summary>
    Public Function Query(ByVal procedure As String, ParamArray ByVal args() As Object) As DataTable
        Using conn As New SqlConnection(RaldeLin.VARS_DBCONNECT.ConnectionString()), cmd As New SqlCommand(procedure, conn)
            cmd.CommandType = CommandType.StoredProcedure
            For i As Integer = 0 To args.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
            Next
            Dim dt As New DataTable()
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    ''' <summary>A test's own SQL statement on the database that start-db.sh runs (psql).</summary>
    Public Sub Sql(ByVal statement As String)
        Dim run As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.run"))
        Dim info As New ProcessStartInfo("psql", "-h " & run & " -p 54329 -U postgres -q -v ON_ERROR_STOP=1 raldelin") With {.UseShellExecute = False, .RedirectStandardInput = True}
        Using p As Process = Process.Start(info)
            p.StandardInput.WriteLine(statement)
            p.StandardInput.Close()
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub
    ''' <summary>Clicks a control or menu item (a ucMiniButton through its label), shown or not, as the user does.</summary>
    Public Sub Press(ByVal b As Object)
        If TypeOf b Is RaldeLin.ucMiniButton Then b = CType(b, RaldeLin.ucMiniButton).btnMyButtons
        Dim t As Type = If(TypeOf b Is Control, GetType(Control), b.GetType())
        t.GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub
End Module

''' <summary>Around every test: the program's settings are put back as they were, on disk too, even when the test
''' fails, so that no test leaves settings behind for the next.</summary>
Public Class KeepSettingsAttribute
    Inherits Xunit.Sdk.BeforeAfterTestAttribute

    Private ReadOnly saved As New Dictionary(Of String, Object)

    Public Overrides Sub Before(ByVal methodUnderTest As MethodInfo)
        saved.Clear()
        For Each p As Configuration.SettingsProperty In RaldeLin.My.MySettings.Default.Properties
            saved(p.Name) = RaldeLin.My.MySettings.Default(p.Name)
        Next
    End Sub

    Public Overrides Sub After(ByVal methodUnderTest As MethodInfo)
        For Each kv In saved
            RaldeLin.My.MySettings.Default(kv.Key) = kv.Value
        Next
        RaldeLin.My.MySettings.Default.Save()
    End Sub
End Class
