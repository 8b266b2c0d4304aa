' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' DF_DATE, the date helper module. Written from its callers.
Imports System.Globalization

Public Module DF_DATE
    ''' <summary>The lunar date ("yyyy-MM-dd", month 1-12 with a leap month given its month's number) of a
    ''' solar date given as text; "" when the text is not a date the Korean lunisolar calendar covers.</summary>
    Public Function fnGetSol2Lun(ByVal strSolarDate As String) As String
        Dim dt As Date
        If Not Date.TryParse(strSolarDate, dt) Then Return ""
        Try
            Dim cal As New KoreanLunisolarCalendar()
            Dim y As Integer = cal.GetYear(dt), m As Integer = cal.GetMonth(dt), d As Integer = cal.GetDayOfMonth(dt)
            Dim leap As Integer = cal.GetLeapMonth(y)
            If leap > 0 AndAlso m >= leap Then m -= 1
            Return String.Format("{0:0000}-{1:00}-{2:00}", y, m, d)
        Catch ex As ArgumentOutOfRangeException
            Return ""
        End Try
    End Function
End Module
