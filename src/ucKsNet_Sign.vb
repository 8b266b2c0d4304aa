' Shows a signature made of grid points: callers feed points one at a time, each point is stored
' in a shared list, and the control repaints itself from that list. The same list can be written
' to disk as a 128x64 one-bit bitmap. AddSignXY and Clear change the list and trigger a repaint,
' OnPaint draws it scaled to the control's width, and SaveTo1BitBitmap packs it into bits and
' writes the file.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Math

Public Class ucKsNet_Sign

    ''' <summary>
    ''' Each entry holds two values, x and y, on the 128x64 grid. Painting and saving both read only
    ''' this list, so it is the single source of the drawn signature.
    ''' </summary>
    Dim m_listXYs As List(Of Integer())

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        m_listXYs = New List(Of Integer())

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Try
            Dim bmpImage As Bitmap
            Dim br As SolidBrush
            Dim br2 As SolidBrush
            Dim g As Graphics
            Dim iXYSize As Integer

            ' Draws into an off-screen bitmap first, then copies it to the screen in one call.
            ' Together with the empty OnPaintBackground, this avoids flicker between the clear and
            ' the dots.
            bmpImage = New Bitmap(Me.Size.Width, Me.Size.Height)
            g = Graphics.FromImage(bmpImage)

            br = New SolidBrush(Color.White)
            g.FillRectangle(br, 0, 0, Me.Size.Width, Me.Size.Height)
            br.Dispose()

            ' Scale of one grid cell in pixels. With Option Strict Off, the Double result is
            ' rounded to Integer. For a width of 300, 300/128 + 0.5 = 2.84, so the scale is 3.
            iXYSize = Me.Size.Width / 128 + 0.5
            br2 = New SolidBrush(Color.Black)
            For Each xy As Integer() In m_listXYs
                ' Each point is drawn twice the cell size, so neighbouring points overlap and
                ' strokes look solid.
                g.FillRectangle(br2, xy(0) * iXYSize, xy(1) * iXYSize, iXYSize * 2, iXYSize * 2)
            Next
            br2.Dispose()
            e.Graphics.DrawImage(bmpImage, 0, 0)
            bmpImage.Dispose()
            g.Dispose()
        Catch ex As Exception
            fnErrorReport("unKsNet_Sign::SaveTo1BitBitmap", ex)
        End Try
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    ''' <summary>
    ''' Invalidate queues a repaint, so the new point appears without the caller asking.
    ''' </summary>
    Public Sub AddSignXY(ByVal x As Integer, ByVal y As Integer)
        m_listXYs.Add(New Integer() {x, y})
        Me.Invalidate()
    End Sub

    Public Sub Clear()
        m_listXYs.Clear()
        Me.Invalidate()
    End Sub

    Public Sub SaveTo1BitBitmap(ByVal filepath As String)
        ' Microsoft BMP format (128x64)
        ' (bitmap info header size 40
        ' 1bit = 1pixel
        ' lot of header info.
        ' answer; 16x64 = 1024 byte -> 62 byte + 1024 = 1086 byte
        Try
            Dim nByteX As Integer
            Dim nByteY As Integer
            Dim nBit As Integer
            Dim nOffset As Integer
            Dim nByteByBit(,) As Byte
            ' Starts as all 255, meaning every bit is set. A point clears exactly one bit, so
            ' adding the same point twice has no further effect.
            nByteByBit = New Byte(16, 64) {}
            For y = 0 To 63
                For x = 0 To 15
                    nByteByBit(x, y) = 255
                Next
            Next
            For Each xy As Integer() In m_listXYs
                ' Eight pixels share a byte. For x = 10, the byte column is 1 and the bit is 2, so
                ' the mask &HDF clears the third bit from the top.
                nByteX = xy(0) \ 8
                ' Rows are flipped because the file stores the bottom row first. A point at y = 5
                ' lands in row 58.
                nByteY = 63 - xy(1)
                ' A negative x gives a negative remainder, which matches no Case, so that point is
                ' ignored. A y above 63 gives a negative row and throws, which ends up in the
                ' Catch.
                nBit = xy(0) Mod 8
                Select Case nBit
                    Case 0
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &H7F
                    Case 1
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &HBF
                    Case 2
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &HDF
                    Case 3
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &HEF
                    Case 4
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &HF7
                    Case 5
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &HFB
                    Case 6
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &HFD
                    Case 7
                        nByteByBit(nByteX, nByteY) = nByteByBit(nByteX, nByteY) And &HFE
                End Select
            Next
            Dim byteArray() As Byte
            ' Upper bound 1085 gives 1086 bytes: 62 bytes of header followed by 64 rows of 16
            ' bytes.
            ReDim byteArray(1085)
            byteArray(0) = &H42
            byteArray(1) = &H4D
            byteArray(2) = &H3E
            byteArray(3) = &H4
            byteArray(4) = &H0
            byteArray(5) = &H0
            byteArray(6) = &H0
            byteArray(7) = &H0
            byteArray(8) = &H0
            byteArray(9) = &H0
            byteArray(10) = &H3E
            byteArray(11) = &H0
            byteArray(12) = &H0
            byteArray(13) = &H0
            byteArray(14) = &H28
            byteArray(15) = &H0
            byteArray(16) = &H0
            byteArray(17) = &H0
            byteArray(18) = &H80
            byteArray(19) = &H0
            byteArray(20) = &H0
            byteArray(21) = &H0
            byteArray(22) = &H40
            byteArray(23) = &H0
            byteArray(24) = &H0
            byteArray(25) = &H0
            byteArray(26) = &H1
            byteArray(27) = &H0
            byteArray(28) = &H1
            byteArray(29) = &H0
            byteArray(30) = &H0
            byteArray(31) = &H0
            byteArray(32) = &H0
            byteArray(33) = &H0
            byteArray(34) = &H0
            byteArray(35) = &H4
            byteArray(36) = &H0
            byteArray(37) = &H0
            byteArray(38) = &H0
            byteArray(39) = &H0
            byteArray(40) = &H0
            byteArray(41) = &H0
            byteArray(42) = &H0
            byteArray(43) = &H0
            byteArray(44) = &H0
            byteArray(45) = &H0
            byteArray(46) = &H0
            byteArray(47) = &H0
            byteArray(48) = &H0
            byteArray(49) = &H0
            byteArray(50) = &H0
            byteArray(51) = &H0
            byteArray(52) = &H0
            byteArray(53) = &H0
            byteArray(54) = &H0
            byteArray(55) = &H0
            byteArray(56) = &H0
            byteArray(57) = &H0
            byteArray(58) = &HFF
            byteArray(59) = &HFF
            byteArray(60) = &HFF
            byteArray(61) = &H0
            ' Pixel data starts right after the header. The rows are copied in order, 16 bytes
            ' each, with x as the inner loop.
            nOffset = 62
            For y = 0 To 63
                For x = 0 To 15
                    byteArray(nOffset) = nByteByBit(x, y)
                    nOffset += 1
                Next
            Next
            ' File.Create replaces any existing file at the path.
            Dim fsFile As IO.FileStream = File.Create(filepath)
            fsFile.Write(byteArray, 0, byteArray.Length)
            fsFile.Close()
        Catch ex As Exception
            ' Failures are reported and swallowed, so the caller gets no exception and may be left
            ' with a partial or missing file.
            fnErrorReport("unKsNet_Sign::SaveTo1BitBitmap", ex)
        End Try
    End Sub

End Class
