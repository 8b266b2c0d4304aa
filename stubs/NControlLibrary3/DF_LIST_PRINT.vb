' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' DF_LIST_PRINT, which prints a list (ListView) through a PrintDocument shown in a print preview. Written from its callers.
Imports System.Drawing.Printing

Public Class DF_LIST_PRINT
    Private ReadOnly strTitle As String, strSubTitle As String, strDate As String, strCompany As String
    Private ReadOnly isPortrait As Boolean, intRowHeight As Integer, sngFontSize As Single
    Private ReadOnly lvList As ListView
    Private intRow As Integer, intPage As Integer

    ''' <param name="PortraitTF">True prints upright, False across the page (wide lists such as a month of days)</param>
    ''' <param name="RowHeight">height of one list line in hundredths of an inch</param>
    ''' <param name="FontSize">size of the list text in points</param>
    Public Sub New(ByVal Title As String, ByVal SubTitle As String, ByVal PrintDate As Object, ByVal PortraitTF As Boolean,
                   ByVal Company As String, ByVal List As ListView, ByVal RowHeight As Integer, Optional ByVal FontSize As Single = 9.0F)
        strTitle = Title : strSubTitle = SubTitle : strCompany = Company : lvList = List
        strDate = If(TypeOf PrintDate Is Date, CType(PrintDate, Date).ToString("yyyy-MM-dd HH:mm"), PrintDate & "")
        isPortrait = PortraitTF : intRowHeight = Math.Max(RowHeight, 10) : sngFontSize = If(FontSize > 0, FontSize, 9.0F)
    End Sub

    ''' <summary>Shows the list's print preview, from which the user prints.</summary>
    Public Sub sbPrintDocument()
        Using doc As New PrintDocument(), dlg As New PrintPreviewDialog()
            doc.DocumentName = strTitle
            doc.DefaultPageSettings.Landscape = Not isPortrait
            AddHandler doc.BeginPrint, AddressOf sbBeginPrint
            AddHandler doc.PrintPage, AddressOf sbPrintPage
            dlg.Document = doc
            ' Mono's preview has a ToolBar whose print button (the first) prints nothing: it sends the
            ' document to the printer picked in a PrintDialog here, through the printer's own controller
            ' (the preview leaves its own on the document).
            For Each bar As ToolBar In dlg.Controls.OfType(Of ToolBar)()
                AddHandler bar.ButtonClick, Sub(sender As Object, e As ToolBarButtonClickEventArgs)
                                                If bar.Buttons.IndexOf(e.Button) <> 0 Then Return
                                                Using pd As New PrintDialog With {.Document = doc}
                                                    If pd.ShowDialog(dlg) <> DialogResult.OK Then Return
                                                    doc.PrintController = New StandardPrintController()
                                                    doc.Print()
                                                End Using
                                            End Sub
            Next
            dlg.ShowDialog()
        End Using
    End Sub

    Private Sub sbBeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        intRow = 0 : intPage = 0
    End Sub

    Private Sub sbPrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics, r As Rectangle = e.MarginBounds
        ' Mono's printer graphics place text in points but lines in hundredths of an inch: the printer
        ' draws in points scaled to hundredths of an inch, with the fonts enlarged to match.
        Dim k As Single = If(CType(sender, PrintDocument).PrintController.IsPreview, 1.0F, 0.72F)
        If k <> 1 Then g.PageUnit = GraphicsUnit.Point : g.ScaleTransform(k, k)
        intPage += 1
        Using fTitle As New Font(SystemFonts.DefaultFont.FontFamily, 14 / k, FontStyle.Bold), f As New Font(SystemFonts.DefaultFont.FontFamily, sngFontSize / k),
              fBold As New Font(SystemFonts.DefaultFont.FontFamily, sngFontSize / k, FontStyle.Bold)
            Dim y As Single = r.Top
            g.DrawString(strTitle, fTitle, Brushes.Black, r.Left, y)
            y += fTitle.GetHeight(g) + 2
            g.DrawString(strSubTitle, f, Brushes.Black, r.Left, y)
            Dim strRight As String = strCompany & "  " & strDate & "  " & intPage & "쪽"
            g.DrawString(strRight, f, Brushes.Black, r.Right - g.MeasureString(strRight, f).Width, y)
            y += f.GetHeight(g) + 6

            ' Columns keep their share of the list's width across the printable width.
            Dim cols As ColumnHeader() = lvList.Columns.Cast(Of ColumnHeader)().Where(Function(c) c.Width > 0).OrderBy(Function(c) c.DisplayIndex).ToArray()
            Dim total As Single = Math.Max(1, cols.Sum(Function(c) c.Width))
            Dim sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center}
            Dim drawRow = Sub(texts As String(), fnt As Font)
                              Dim x As Single = r.Left
                              For i As Integer = 0 To cols.Length - 1
                                  Dim w As Single = cols(i).Width / total * r.Width
                                  g.DrawRectangle(Pens.Gray, x, y, w, intRowHeight)
                                  g.DrawString(texts(i), fnt, Brushes.Black, New RectangleF(x + 2, y, w - 4, intRowHeight), sf)
                                  x += w
                              Next
                              y += intRowHeight
                          End Sub
            drawRow(cols.Select(Function(c) c.Text).ToArray(), fBold)
            Do While intRow < lvList.Items.Count AndAlso y + intRowHeight <= r.Bottom
                Dim it As ListViewItem = lvList.Items(intRow)
                drawRow(cols.Select(Function(c) If(c.Index < it.SubItems.Count, it.SubItems(c.Index).Text, "")).Cast(Of String)().ToArray(), f)
                intRow += 1
            Loop
        End Using
        e.HasMorePages = intRow < lvList.Items.Count
    End Sub
End Class
