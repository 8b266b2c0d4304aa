' A Windows Forms user control whose shown part declares its child controls and the data-access
' state that the rest of the class works with. One shared SqlConnection, a command bound to it, an
' adapter and a DataTable are all created as field initializers, so they exist as soon as an
' instance is constructed. The constructor then builds the controls through InitializeComponent,
' and Dispose releases the designer's component container before handing off to the base class.
Imports System.Web
Imports System.Data.SqlClient
Imports NCLControls
Imports System.Convert
Imports Suprema
Imports NControlLibrary3.VistaControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    '구성 요소 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared without WithEvents, so no Handles clause can attach to their
    ''' events, while the WithEvents fields below can have handlers wired declaratively.
    ''' </summary>
    Friend VistaPanel2 As NControlLibrary3.VistaControls.NgPanel
    Friend txtParent As NControlLibrary3.VistaControls.VistaBox
    Friend txtSchoolGrade As NControlLibrary3.VistaControls.VistaBox
    Friend txtSchoolDiv As NControlLibrary3.VistaControls.VistaBox
    Friend txtSchoolName As NControlLibrary3.VistaControls.VistaBox
    Friend txtEmail As NControlLibrary3.VistaControls.VistaBox
    Friend txtCardNumber As NControlLibrary3.VistaControls.VistaBox
    Friend txtFingerPrint As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnMiniPointInit As NControlLibrary3.NControlMiniButton
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rdoAttendViewDivList As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAttendViewDivCalendar As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAttendCalendar As System.Windows.Forms.Panel
    Friend WithEvents pnAttendView As System.Windows.Forms.Panel
    Friend lvAttendList As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader130 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgSubject As System.Windows.Forms.ImageList
    Friend WithEvents imgMessage As System.Windows.Forms.ImageList
    Friend WithEvents tabSecede As System.Windows.Forms.TabPage
    ''' <summary>
    ''' lvSecede is the one Public field here, so code outside this assembly can also reach the
    ''' list, while every other control is Friend.
    ''' </summary>
    Public lvSecede As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents ColumnHeader55 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader56 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader57 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader58 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgCall As System.Windows.Forms.ImageList
    Friend WithEvents imgSubject1 As System.Windows.Forms.ImageList
    Friend WithEvents imgAttendIcon1 As System.Windows.Forms.ImageList
    Friend WithEvents imgMoney1 As System.Windows.Forms.ImageList
    Friend WithEvents imgCall1 As System.Windows.Forms.ImageList
    Friend WithEvents imgMessage1 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDelete As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents btnShow As NControlLibrary3.VistaControls.VistaButton
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnChangeBarcode As NControlLibrary3.NControlMiniButton
    Friend txtBarcodeNumber As NControlLibrary3.VistaControls.VistaBox
    Friend WithEvents pn As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' The connection string is read once, when the field initializer runs during construction, and
    ''' the connection is created closed.
    ''' </summary>
    Private strConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    ''' <summary>
    ''' CreateCommand ties cmdSQL to this strConn instance, so assigning a new connection to strConn
    ''' later would leave cmdSQL pointing at the old one.
    ''' </summary>
    Private cmdSQL As SqlCommand = strConn.CreateCommand()
    ''' <summary>
    ''' The adapter is created with no SelectCommand, so a command has to be assigned before it can
    ''' fill dtDataTable.
    ''' </summary>
    Private da As New SqlDataAdapter
    Private dtDataTable As New DataTable
    ''' <summary>
    ''' This flag starts False on every new instance and is set nowhere in the code shown.
    ''' </summary>
    Private isFormLoadComplete As Boolean = False
    ''' <summary>
    ''' The member index starts at 0 until a value is assigned.
    ''' </summary>
    Private intMemberIdx As Integer = 0
    Private strMeText As String = "학생정보"
    Private strPayDiv As String = String.Empty

    ''' <summary>
    ''' Field initializers run before this body, so the connection, command, adapter and table
    ''' already exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Component을 덮어 씁니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, where disposing is True, and
        ' only if one was created; a finalizer call with disposing False skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the control's own cleanup happens whether or not
        ' disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
