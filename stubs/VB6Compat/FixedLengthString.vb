' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString (VB6 compatibility library):
' a string that always has its fixed length, padded with spaces or cut to fit.
Namespace VB6

    Public Class FixedLengthString

        Private m_Length As Integer
        Private m_Value As String

        Public Sub New(ByVal MaxChars As Integer)
            m_Length = MaxChars
            Value = ""
        End Sub

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                If v.Length > m_Length Then
                    m_Value = v.Substring(0, m_Length)
                Else
                    m_Value = v.PadRight(m_Length)
                End If
            End Set
        End Property

    End Class

End Namespace
