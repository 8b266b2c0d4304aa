''' <summary>
''' Holds one member record: names, contact numbers, parent details, email, address, school and
''' grade, plus four integer slots and two string codes that only callers fill in. Constructors
''' either start blank, fill only the slots, set the member index with Idx1, or copy from a DataRow
''' by matching column names without regard to case, so a query returning any subset of the known
''' columns fills just those fields. Mobile numbers shorter than five characters are blanked, both
''' when loaded from a row and through the property setters. Two shared fnTypeCast helpers recover
''' an instance from a plain object or from the Tag of the first selected item in a VistaList,
''' returning Nothing otherwise.
''' </summary>
Public Class CLAS_MEMBER

#Region "Property Members"
    ''' <summary>
    ''' Stays 0 unless the two-integer constructor, a MEMBERIDX column or prMemberIdx sets it.
    ''' </summary>
    Private MemberIdx As Integer = 0
    Private MemberName As String = ""
    Private MemberNickName As String = ""
    Private MemberMobile As String = ""
    Private SchooID As String = ""
    Private GradeName As String = ""
    Private ParentDiv As String = ""
    Private ParentName As String = ""
    Private ParentMobile As String = ""
    Private MemberEmail As String = ""
    Private MemberZip As String = ""
    Private MemberAddress1 As String = ""
    Private MemberAddress2 As String = ""
    ''' <summary>
    ''' The Idx and Code slots are never read from a DataRow; they come only from constructor
    ''' arguments or their properties.
    ''' </summary>
    Private Idx1 As Integer = 0
    Private Idx2 As Integer = 0
    Private Idx3 As Integer = 0
    Private Idx4 As Integer = 0
    Private Code1 As String = ""
    Private Code2 As String = ""
#End Region

#Region "Construct"
    ''' <summary>
    ''' Idx4 and MemberNickName are not assigned here and keep their initialisers, 0 and "".
    ''' </summary>
    Public Sub New()
        MemberIdx = 0
        MemberName = ""
        MemberMobile = ""
        SchooID = ""
        GradeName = ""
        ParentName = ""
        ParentMobile = ""
        ParentDiv = ""
        MemberEmail = ""
        MemberZip = ""
        MemberAddress1 = ""
        MemberAddress2 = ""
        Idx1 = 0
        Idx2 = 0
        Idx3 = 0
        Code1 = ""
        Code2 = ""
    End Sub
    ''' <summary>
    ''' Chains through the five-argument form into the full slot constructor, so every member field
    ''' stays blank and Idx2, Idx3 and Idx4 are 0.
    ''' </summary>
    Public Sub New(ByVal InIdx1 As Integer)

        Me.New(InIdx1, 0, 0, "", "")
    End Sub
    Public Sub New(ByVal InIdx1 As Integer, ByVal InIdx2 As Integer, ByVal InIdx3 As Integer)
        Me.New(InIdx1, InIdx2, InIdx3, "", "")
    End Sub
    ''' <summary>
    ''' Supplies 0 for Idx4, the only slot this overload does not take.
    ''' </summary>
    Public Sub New(ByVal InIdx1 As Integer, ByVal InIdx2 As Integer, ByVal InIdx3 As Integer, ByVal InCode1 As String, ByVal InCode2 As String)
        Me.New(InIdx1, InIdx2, InIdx3, 0, InCode1, InCode2)
    End Sub
    ''' <summary>
    ''' Every slot-only constructor ends here; member data is blanked and MemberNickName keeps its
    ''' initialiser "".
    ''' </summary>
    Public Sub New(ByVal InIdx1 As Integer, ByVal InIdx2 As Integer, ByVal InIdx3 As Integer, ByVal InIdx4 As Integer, ByVal InCode1 As String, ByVal InCode2 As String)
        MemberIdx = 0
        MemberName = ""
        MemberMobile = ""
        SchooID = ""
        GradeName = ""
        ParentName = ""
        ParentMobile = ""
        ParentDiv = ""
        MemberEmail = ""
        MemberZip = ""
        MemberAddress1 = ""
        MemberAddress2 = ""
        Idx1 = InIdx1
        Idx2 = InIdx2
        Idx3 = InIdx3
        Idx4 = InIdx4
        Code1 = InCode1
        Code2 = InCode2
    End Sub
    ''' <summary>
    ''' Overload resolution matters: New(5) goes to the one-integer form and sets Idx1 to 5, while
    ''' New(5, 7) lands here with MemberIdx 5 and Idx1 7, not Idx1 and Idx2.
    ''' </summary>
    Public Sub New(ByVal InMemberCode As Integer, ByVal InIdx1 As Integer)
        MemberIdx = InMemberCode
        MemberName = ""
        MemberMobile = ""
        ParentName = ""
        ParentMobile = ""
        SchooID = ""
        GradeName = ""
        ParentDiv = ""
        MemberEmail = ""
        MemberZip = ""
        MemberAddress1 = ""
        MemberAddress2 = ""
        Idx1 = InIdx1
        Idx2 = 0
        Idx3 = 0
        Idx4 = 0
        Code1 = ""
        Code2 = ""
    End Sub
    ''' <summary>
    ''' The shorter DataRow overloads chain to the full one with missing slots as 0 and codes as "".
    ''' </summary>
    Public Sub New(ByVal dr As System.Data.DataRow)
        Me.New(dr, 0, 0)
    End Sub
    Public Sub New(ByVal dr As System.Data.DataRow, ByVal InIdx As Integer)
        Me.New(dr, InIdx, 0)
    End Sub
    Public Sub New(ByVal dr As System.Data.DataRow, ByVal InIdx1 As Integer, ByVal InIdx2 As Integer)
        Me.New(dr, InIdx1, InIdx2, 0, "", "")
    End Sub

    '객체에 바로 대입 할 수 있도록
    Public Sub New(ByVal dr As System.Data.DataRow, ByVal InIdx1 As Integer, ByVal InIdx2 As Integer, ByVal InIdx3 As Integer, ByVal InCode1 As String, ByVal InCode2 As String)
        ' Any exception is reported and swallowed, so the object still exists with whatever fields
        ' were set before the failure and with default slots.
        Try
            Dim nLoop As Integer = 0
            Dim Max As Integer = 0
            Max = dr.Table.Columns.Count
            ' Column names are upper-cased before comparing, so "memberidx" and "MemberIdx" both
            ' match; unlisted columns are ignored and absent ones leave the field default.
            For nLoop = 0 To Max - 1
                Dim temp As String = dr.Table.Columns(nLoop).ColumnName.ToUpper

                If temp = "MEMBERIDX" Then
                    ' A DBNull value becomes "" through ToString, which CInt cannot convert, so
                    ' the catch runs and later columns and the slots are skipped; "12" gives 12.
                    MemberIdx = CInt(dr.Item("MemberIdx").ToString)
                ElseIf temp = "MEMBERNAME" Then
                    MemberName = dr.Item("MemberName").ToString
                ElseIf temp = "NICKNAME" Then
                    MemberNickName = dr.Item("NickName").ToString
                ElseIf temp = "MOBILEC" Then
                    MemberMobile = dr.Item("MobileC").ToString
                    ' Values under five characters are treated as no number: "010" becomes "",
                    ' "01012345678" is kept.
                    If MemberMobile.Length < 5 Then
                        MemberMobile = ""
                    End If
                ElseIf temp = "PARENTNAME" Then
                    ParentName = dr.Item("ParentName").ToString
                ElseIf temp = "MOBILEP" Then
                    ParentMobile = dr.Item("MobileP").ToString
                    ' Same five-character rule as the member mobile.
                    If ParentMobile.Length < 5 Then
                        ParentMobile = ""
                    End If
                ElseIf temp = "PARENTDIV" Then
                    ParentDiv = dr.Item("ParentDiv").ToString
                ElseIf temp = "EMAIL" Then
                    MemberEmail = dr.Item("Email").ToString
                ElseIf temp = "ZIP" Then
                    MemberZip = dr.Item("Zip").ToString
                ElseIf temp = "ADDRESS1" Then
                    MemberAddress1 = dr.Item("Address1").ToString
                ElseIf temp = "ADDRESS2" Then
                    MemberAddress2 = dr.Item("Address2").ToString
                ElseIf temp = "SCHOOLID" Then
                    SchooID = dr.Item("SchoolID").ToString
                ElseIf temp = "GRADENAME" Then
                    GradeName = dr.Item("GradeName").ToString
                End If
                
                
            Next
            ' Slots are set only after the loop finishes, so a failing column leaves them at 0 and
            ' "".
            Idx1 = InIdx1
            Idx2 = InIdx2
            Idx3 = InIdx3
            ' Idx4 is forced to 0 because this constructor takes no fourth slot.
            Idx4 = 0
            Code1 = InCode1
            Code2 = InCode2
        Catch ex As Exception
            ' The tag passed to the error report identifies this constructor in the log.
            FUNC_REPORT.fnErrorReport("FUNC_MEMBER::MemberData:new", ex)
        End Try
    End Sub

#End Region

#Region "Propertys"
    Public Property prMemberIdx() As Integer
        Get
            Return MemberIdx
        End Get
        Set(ByVal Value As Integer)
            MemberIdx = Value
        End Set
    End Property
    Public Property prMemberName() As String
        Get
            Return MemberName
        End Get
        Set(ByVal Value As String)
            MemberName = Value
        End Set
    End Property

    Public Property prSchoolID() As String
        Get
            Return SchooID
        End Get
        Set(ByVal Value As String)
            SchooID = Value
        End Set
    End Property
    Public Property prGradeName() As String
        Get
            Return GradeName
        End Get
        Set(ByVal Value As String)
            GradeName = Value
        End Set
    End Property

    Public Property prMemberNickName() As String
        Get
            Return MemberNickName
        End Get
        Set(ByVal Value As String)
            MemberNickName = Value
        End Set
    End Property
    Public Property prMemberMobile() As String
        Get
            Return MemberMobile
        End Get
        Set(ByVal Value As String)
            MemberMobile = Value
            ' Same five-character rule as the DataRow load; Value must not be Nothing, since its
            ' Length is read.
            If MemberMobile.Length < 5 Then
                MemberMobile = ""
            End If
        End Set
    End Property
    Public Property prParentName() As String
        Get
            Return ParentName
        End Get
        Set(ByVal Value As String)
            ParentName = Value
        End Set
    End Property
    Public Property prParentMobile() As String
        Get
            Return ParentMobile
        End Get
        Set(ByVal Value As String)
            ParentMobile = Value
            ' Applies the five-character rule; Nothing would fail on Length.
            If ParentMobile.Length < 5 Then
                ParentMobile = ""
            End If
        End Set
    End Property
    Public Property prParentDiv() As String
        Get
            Return ParentDiv
        End Get
        Set(ByVal Value As String)
            ParentDiv = Value
        End Set
    End Property
    Public Property prEmail() As String
        Get
            Return MemberEmail
        End Get
        Set(ByVal Value As String)
            MemberEmail = Value
        End Set
    End Property
    Public Property prZip() As String
        Get
            Return MemberZip
        End Get
        Set(ByVal Value As String)
            MemberZip = Value
        End Set
    End Property
    Public Property prAddress1() As String
        Get
            Return MemberAddress1
        End Get
        Set(ByVal Value As String)
            MemberAddress1 = Value
        End Set
    End Property
    Public Property prAddress2() As String
        Get
            Return MemberAddress2
        End Get
        Set(ByVal Value As String)
            MemberAddress2 = Value
        End Set
    End Property
    Public Property prIdx1() As Integer
        Get
            Return Idx1
        End Get
        Set(ByVal Value As Integer)
            Idx1 = Value
        End Set
    End Property
    Public Property prIdx2() As Integer
        Get
            Return Idx2
        End Get
        Set(ByVal Value As Integer)
            Idx2 = Value
        End Set
    End Property
    Public Property prIdx3() As Integer
        Get
            Return Idx3
        End Get
        Set(ByVal Value As Integer)
            Idx3 = Value
        End Set
    End Property
    Public Property prIdx4() As Integer
        Get
            Return Idx4
        End Get
        Set(ByVal Value As Integer)
            Idx4 = Value
        End Set
    End Property
    Public Property prCode1() As String
        Get
            Return Code1
        End Get
        Set(ByVal Value As String)
            Code1 = Value
        End Set
    End Property
    Public Property prCode2() As String
        Get
            Return Code2
        End Get
        Set(ByVal Value As String)
            Code2 = Value
        End Set
    End Property
#End Region

#Region "Public Function Members"
    Public Shared Function fnTypeCast(ByVal obType As Object) As CLAS_MEMBER
        ' Compares the runtime type name as text, so Nothing (named "Nothing") and instances of
        ' derived classes, whose names differ, both return Nothing.
        If TypeName(obType).ToString.ToUpper = "CLAS_MEMBER" Then
            Return CType(obType, CLAS_MEMBER)
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function fnTypeCast(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList) As CLAS_MEMBER
        ' With no selection there is nothing to cast; otherwise only the first selected item is
        ' examined.
        If CType(lvListItem, System.Windows.Forms.ListView).SelectedItems.Count = 0 Then Return Nothing
        ' The control is viewed as a ListView so its SelectedItems and the item's Tag can be read;
        ' any Tag that is not a CLAS_MEMBER yields Nothing.
        If TypeName(CType(lvListItem, System.Windows.Forms.ListView).SelectedItems(0).Tag).ToString.ToUpper = "CLAS_MEMBER" Then
            Return CType(CType(lvListItem, System.Windows.Forms.ListView).SelectedItems(0).Tag, CLAS_MEMBER)
        Else
            Return Nothing
        End If
    End Function

#End Region

End Class
