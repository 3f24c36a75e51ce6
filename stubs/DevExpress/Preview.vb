' Stand-in for the DevExpress WinForms suite: the grid's print preview. The window draws the grid's
' visible columns, rows and footer totals as A4 pages itself (Mono's PrintPreviewControl needs a
' printer, and there is none), with first / previous / next / last page, "page N of M" and close;
' its captions come from PreviewLocalizer.Active.

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting.Localization

Namespace DevExpress.XtraPrinting

    ''' <summary>The preview window GridControl.ShowPrintPreview opens.</summary>
    Public Class GridPrintPreviewForm
        Inherits Form

        ''' <summary>
        ''' The page is fixed to A4 in pixels at 96 dpi with a 40-pixel margin. The real preview
        ''' takes its page size and margins from the printing system's page settings, and nothing in
        ''' this window lets the user change them.
        ''' </summary>
        Private Const PageWidth As Integer = 794   ' A4 at 96 dpi
        Private Const PageHeight As Integer = 1123
        Private Const PageMargin As Integer = 40

        Private ReadOnly source As DevExpress.XtraGrid.GridControl
        Private ReadOnly cols As List(Of GridColumn)
        Private ReadOnly rows As IList
        Private ReadOnly pageFont As Font
        Private ReadOnly rowHeight As Integer
        Private ReadOnly rowsPerPage As Integer
        Private ReadOnly firstBtn, prevBtn, nextBtn, lastBtn, closeBtn As Button
        Private ReadOnly pageLbl As Label
        Private ReadOnly pageBox As PictureBox
        Private pageIndex As Integer

        Public Sub New(grid As DevExpress.XtraGrid.GridControl)
            source = grid
            cols = grid.VisibleColumns()
            rows = grid.RowItems()
            pageFont = grid.RowFont
            rowHeight = pageFont.Height + 6
            rowsPerPage = Math.Max(1, (PageHeight - 2 * PageMargin - 2 * rowHeight) \ rowHeight)

            Dim loc = PreviewLocalizer.Active
            Text = grid.FindForm()?.Text
            Dim screenArea = Screen.PrimaryScreen.WorkingArea
            Size = New Size(Math.Min(880, screenArea.Width), Math.Min(720, screenArea.Height))
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True

            Dim bar As New FlowLayoutPanel With {.Name = "ToolBar", .Dock = DockStyle.Top, .AutoSize = True, .WrapContents = False}
            firstBtn = NewButton("FirstPageBtn", loc.GetLocalizedString(PreviewStringId.FirstPage), bar, Sub() ShowPage(0))
            prevBtn = NewButton("PreviousPageBtn", loc.GetLocalizedString(PreviewStringId.PreviousPage), bar, Sub() ShowPage(pageIndex - 1))
            nextBtn = NewButton("NextPageBtn", loc.GetLocalizedString(PreviewStringId.NextPage), bar, Sub() ShowPage(pageIndex + 1))
            lastBtn = NewButton("LastPageBtn", loc.GetLocalizedString(PreviewStringId.LastPage), bar, Sub() ShowPage(PageCount - 1))
            pageLbl = New Label With {.Name = "PageLbl", .AutoSize = True, .Anchor = AnchorStyles.Left, .Padding = New Padding(8, 0, 8, 0)}
            bar.Controls.Add(pageLbl)
            closeBtn = NewButton("CloseBtn", loc.GetLocalizedString(PreviewStringId.ClosePreview), bar, Sub() Close())
            CancelButton = closeBtn

            Dim area As New Panel With {.Name = "PageArea", .Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
            pageBox = New PictureBox With {.Name = "PageBox", .Location = New Point(20, 20), .Size = New Size(PageWidth, PageHeight)}
            area.Controls.Add(pageBox)
            Controls.Add(area)
            Controls.Add(bar)
            ShowPage(0)
        End Sub

        Private Function NewButton(name As String, caption As String, bar As Control, action As Action) As Button
            Dim b As New Button With {.Name = name, .Text = caption, .AutoSize = True}
            AddHandler b.Click, Sub(s, e) action()
            bar.Controls.Add(b)
            Return b
        End Function

        ''' <summary>Number of pages: the rows split into pages, at least one.</summary>
        Public ReadOnly Property PageCount As Integer
            Get
                Return Math.Max(1, (rows.Count + rowsPerPage - 1) \ rowsPerPage)
            End Get
        End Property

        ''' <summary>Zero-based index of the page shown.</summary>
        Public ReadOnly Property CurrentPage As Integer
            Get
                Return pageIndex
            End Get
        End Property

        Private Sub ShowPage(index As Integer)
            pageIndex = Math.Max(0, Math.Min(index, PageCount - 1))
            Dim old = pageBox.Image
            pageBox.Image = DrawPage(pageIndex)
            If old IsNot Nothing Then old.Dispose()
            Dim loc = PreviewLocalizer.Active
            If rows.Count = 0 Then
                pageLbl.Text = loc.GetLocalizedString(PreviewStringId.NoDataToPrint)
            Else
                pageLbl.Text = String.Format(loc.GetLocalizedString(PreviewStringId.PageOfPages), pageIndex + 1, PageCount)
            End If
            firstBtn.Enabled = pageIndex > 0
            prevBtn.Enabled = pageIndex > 0
            nextBtn.Enabled = pageIndex < PageCount - 1
            lastBtn.Enabled = pageIndex < PageCount - 1
        End Sub

        ''' <summary>One page: the caption row, the page's rows and, on the last page, the footer totals.</summary>
        Private Function DrawPage(index As Integer) As Bitmap
            Dim bmp As New Bitmap(PageWidth, PageHeight)
            Using g = Graphics.FromImage(bmp),
                  fmt As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter,
                                                .FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center},
                  bold As New Font(pageFont, FontStyle.Bold)
                g.Clear(Color.White)
                If rows.Count = 0 Then
                    g.DrawString(PreviewLocalizer.Active.GetLocalizedString(PreviewStringId.NoDataToPrint), pageFont, Brushes.Black, PageMargin, PageMargin)
                    Return bmp
                End If
                ' Column widths spread over the printable width.
                Dim total = Math.Max(1, cols.Sum(Function(c) c.Width))
                Dim scale = (PageWidth - 2 * PageMargin) / total
                Dim widths = cols.Select(Function(c) CInt(c.Width * scale)).ToArray()
                Dim y = PageMargin
                DrawRow(g, fmt, bold, y, Function(i) cols(i).DisplayCaption, widths, Color.Gainsboro)
                y += rowHeight
                Dim first = index * rowsPerPage
                For r = first To Math.Min(rows.Count, first + rowsPerPage) - 1
                    Dim item = rows(r)
                    DrawRow(g, fmt, pageFont, y, Function(i) source.CellText(cols(i), item), widths, Color.White)
                    y += rowHeight
                Next
                If index = PageCount - 1 AndAlso source.ShowsFooter Then
                    DrawRow(g, fmt, pageFont, y, Function(i) source.FooterText(cols(i)), widths, Color.WhiteSmoke)
                End If
            End Using
            Return bmp
        End Function

        Private Sub DrawRow(g As Graphics, fmt As StringFormat, font As Font, y As Integer,
                            text As Func(Of Integer, String), widths As Integer(), back As Color)
            Dim x = PageMargin
            Using b As New SolidBrush(back)
                For i = 0 To cols.Count - 1
                    Dim cell As New Rectangle(x, y, widths(i), rowHeight)
                    g.FillRectangle(b, cell)
                    g.DrawRectangle(Pens.Gray, cell)
                    g.DrawString(text(i), font, Brushes.Black, New RectangleF(x + 3, y, widths(i) - 6, rowHeight), fmt)
                    x += widths(i)
                Next
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso pageBox.Image IsNot Nothing Then pageBox.Image.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
