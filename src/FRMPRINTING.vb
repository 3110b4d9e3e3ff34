' Prints the rows of a DataGridView as a paged report and shows it in a print preview before it
' goes to a printer. Each page has a title block, a silver column header row and grid rows; the
' last page also gets a totals line and footer labels. The public fields and dg supply the content
' and must be set before FRMPRINTINGLoad runs the first preview through pdClone. Both page
' handlers walk dg from the shared currentRow and pageNumber, so these carry across pages and are
' reset before each run. The preview records rows per page and the page count, which the print
' path uses to jump to a start page and to label pages. Changing any layout control disables
' printing until a new preview has run.
Imports System.Drawing.Printing

Partial Public Class FRMPRINTING
    
	
	#Region " Class for Printing Datagrid"
    ''' <summary>
    ''' Index of the one column that stretches to fill the page width left over after the margins
    ''' and every other visible column. If it matches no visible column, nothing stretches and every
    ''' column keeps its grid width.
    ''' </summary>
    Public rubberCol As Integer
    ''' <summary>
    ''' Source grid. Its visible columns, their widths, header texts, DefaultCellStyle format and
    ''' alignment, and each row's height drive the whole layout.
    ''' </summary>
    Public dg As DataGridView
    Public compName As String
    Public headerText As String
    Public dateRange As String
    Public footerText As String
    ''' <summary>
    ''' Totals texts drawn once, on the last page, below the table. Each text goes in the column
    ''' whose index its matching footNcol holds.
    ''' </summary>
    Public foot1text As String
    Public foot2text As String
    Public foot3text As String
    Public foot4text As String
    Public foot5text As String
    Public foot6text As String
    ''' <summary>
    ''' Column index for footNtext. The text is drawn at that column's alignment anchor, and texts
    ''' that share an index are drawn on top of each other.
    ''' </summary>
    Public foot1col As Integer
    Public foot2col As Integer
    Public foot3col As Integer
    Public foot4col As Integer
    Public foot5col As Integer
    Public foot6col As Integer
    ''' <summary>
    ''' Header labels and values, printed in three rows at fixed heights 60, 75 and 90 on every
    ''' page. Left labels sit at the left margin and left values at x 80; right labels end at 100
    ''' units from the page's right edge and right values end at the right margin.
    ''' </summary>
    Public headerLeftLabel1 As String
    Public headerLeftLabel2 As String
    Public headerLeftLabel3 As String
    Public headerLeftString1 As String
    Public headerLeftString2 As String
    Public headerLeftString3 As String
    Public headerRightLabel1 As String
    Public headerRightLabel2 As String
    Public headerRightLabel3 As String
    Public headerRightString1 As String
    Public headerRightString2 As String
    Public headerRightString3 As String
    ''' <summary>
    ''' Three label and value pairs printed in bold under the totals line on the last page only.
    ''' </summary>
    Public footerRightLabel1 As String
    Public footerRightLabel2 As String
    Public footerRightLabel3 As String
    Public footerRightString1 As String
    Public footerRightString2 As String
    Public footerRightString3 As String
    Private fontColumnHeader As String = "Segoe UI"
    Private fontHeader As String = "Times New Roman"
    Private fontDefault As String = "Segoe UI"
    ''' <summary>
    ''' Number of rows that fit on the first page, taken when the preview first breaks a page.
    ''' PrintDoc multiplies it by the start page to find the first row to print. It stays 0 when the
    ''' report fits on one page.
    ''' </summary>
    Private rowCountPerPage As Integer
    ''' <summary>
    ''' Page being drawn. Each page handler call adds 1 before drawing, so it starts one below the
    ''' first page to draw.
    ''' </summary>
    Private pageNumber As Integer
    ''' <summary>
    ''' Next dg row to draw. It persists between page handler calls, and each page continues from
    ''' where the last page stopped.
    ''' </summary>
    Private currentRow As Integer
    ''' <summary>
    ''' Total page count shown as "n - MaxPage" on printed pages, copied from the preview's page
    ''' selector when Print is clicked.
    ''' </summary>
    Private MaxPage As Integer
    ''' <summary>
    ''' Text formats for DrawString at a point. LineLimit keeps only whole lines, and
    ''' EllipsisCharacter trims text that does not fit.
    ''' </summary>
    Private frmtCenter As New StringFormat(StringFormatFlags.LineLimit)
    Private frmtRight As New StringFormat(StringFormatFlags.LineLimit)
    Private frmtLeft As New StringFormat(StringFormatFlags.LineLimit)
    Private frmtTopCenter As New StringFormat(StringFormatFlags.LineLimit)
    Private frmtTopLeft As New StringFormat(StringFormatFlags.LineLimit)
    Private frmtTopRight As New StringFormat(StringFormatFlags.LineLimit)
    Private drawBrush As New SolidBrush(Color.Black)

    ''' <summary>
    ''' Sets up the six formats. The Center, Left and Right formats center text vertically on the
    ''' given y. Alignment Near, Center or Far places it to the right of, centered on, or ending at
    ''' the given x.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        frmtTopCenter.LineAlignment = StringAlignment.Near
        frmtTopCenter.Alignment = StringAlignment.Center
        frmtTopCenter.Trimming = StringTrimming.EllipsisCharacter
        frmtTopLeft.LineAlignment = StringAlignment.Near
        frmtTopLeft.Alignment = StringAlignment.Near
        frmtTopLeft.Trimming = StringTrimming.EllipsisCharacter
        frmtTopRight.LineAlignment = StringAlignment.Near
        frmtTopRight.Alignment = StringAlignment.Far
        frmtTopRight.Trimming = StringTrimming.EllipsisCharacter
        frmtCenter.LineAlignment = StringAlignment.Center
        frmtCenter.Alignment = StringAlignment.Center
        frmtCenter.Trimming = StringTrimming.EllipsisCharacter
        frmtLeft.LineAlignment = StringAlignment.Center
        frmtLeft.Alignment = StringAlignment.Near
        frmtLeft.Trimming = StringTrimming.EllipsisCharacter
        frmtRight.LineAlignment = StringAlignment.Center
        frmtRight.Alignment = StringAlignment.Far
        frmtRight.Trimming = StringTrimming.EllipsisCharacter
    End Sub

    Public Sub FRMPRINTINGLoad(sender As Object, e As EventArgs)
        ' Picks the fifth zoom entry; CmbZoomSelectedIndexChanged parses its text as the zoom
        ' factor.
        cmbZoom.SelectedIndex = 4
        ' Order matters: LoadPaper reads the printer LoadPrinter selected, and PreviewDoc needs
        ' both a printer and a paper chosen.
        LoadPrinter()
        LoadPaper()
        PreviewDoc()
    End Sub

    ''' <summary>
    ''' Draws one preview page of pdClone. It shares its layout with PdPrintPage but does not know
    ''' the page total yet, so it prints "n - ?". It records rowCountPerPage and, on the last page,
    ''' the page count.
    ''' </summary>
    Public Sub PdClonePrintPage(sender As Object, e As Printing.PrintPageEventArgs)
        pageNumber += 1
        ' Margin controls hold inches and the page is laid out in hundredths of an inch, so a
        ' margin of 0.5 becomes 50 units.
        Dim topmargin As Single = nutop.Value * 100
        Dim botmargin As Single = nubot.Value * 100
        Dim leftmargin As Single = nuleft.Value * 100
        Dim rightmargin As Single = nuright.Value * 100
        ' The title block sits at fixed heights 50 to 90 whatever the top margin. The table starts
        ' at topmargin, so a top margin under about 1 inch puts the table over these lines.
        e.Graphics.DrawString(compName, New Font(fontHeader, 8), drawBrush, e.PageBounds.Width / 2, 50, frmtCenter)
        e.Graphics.DrawString(headerText, New Font(fontHeader, 14, FontStyle.Bold), drawBrush, e.PageBounds.Width / 2, 70, frmtCenter)
        e.Graphics.DrawString(dateRange, New Font(fontHeader, 8), drawBrush, e.PageBounds.Width / 2, 90, frmtCenter)
        e.Graphics.DrawString(headerLeftLabel1, New Font(fontDefault, 7), drawBrush, leftmargin, 60, frmtLeft)
        e.Graphics.DrawString(headerLeftLabel2, New Font(fontDefault, 7), drawBrush, leftmargin, 75, frmtLeft)
        e.Graphics.DrawString(headerLeftLabel3, New Font(fontDefault, 7), drawBrush, leftmargin, 90, frmtLeft)
        e.Graphics.DrawString(headerLeftString1, New Font(fontDefault, 7), drawBrush, 80, 60, frmtLeft)
        e.Graphics.DrawString(headerLeftString2, New Font(fontDefault, 7), drawBrush, 80, 75, frmtLeft)
        e.Graphics.DrawString(headerLeftString3, New Font(fontDefault, 7), drawBrush, 80, 90, frmtLeft)
        e.Graphics.DrawString(headerRightLabel1, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - 100, 60, frmtRight)
        e.Graphics.DrawString(headerRightLabel2, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - 100, 75, frmtRight)
        e.Graphics.DrawString(headerRightLabel3, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - 100, 90, frmtRight)
        e.Graphics.DrawString(headerRightString1, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - rightmargin, 60, frmtRight)
        e.Graphics.DrawString(headerRightString2, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - rightmargin, 75, frmtRight)
        e.Graphics.DrawString(headerRightString3, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - rightmargin, 90, frmtRight)
        Dim yPos As Single = topmargin
        Dim xPos As Single = leftmargin
        Dim colWidth As Single = 0
        Dim rowHeight As Single = 0
        ' Width taken by every visible column except the stretching one. The stretching column
        ' gets what is left. Example: page width 850, margins 50 each, others summing to 500 give
        ' it 850 - 100 - 500 = 250. If the others are wider than the space, that width is zero or
        ' negative.
        Dim rubberSpace As Single = 0
        For i As Integer = 0 To dg.Columns.Count - 1
            If Not dg.Columns(i).Visible Then Continue For
            If i = rubberCol Then Continue For
            rubberSpace += dg.Columns(i).Width
        Next
        ' Header row: a silver cell per visible column with its bold header text centered in it,
        ' drawn at the top of every page.
        For i As Integer = 0 To dg.Columns.Count - 1
            If Not dg.Columns(i).Visible Then Continue For
            If i = rubberCol Then
                colWidth = e.PageBounds.Width - (leftmargin + rightmargin) - rubberSpace
            Else
                colWidth = dg.Columns(i).Width
            End If
            rowHeight = dg.ColumnHeadersHeight
            ' Rectangle takes integers, so fractional positions and widths are converted here;
            ' text positions later use the unrounded values.
            Dim rect As New Rectangle(xPos, yPos, colWidth, rowHeight)
            Dim fillBrush As New SolidBrush(Color.Silver)
            e.Graphics.FillRectangle(fillBrush, rect)
            If cbGrid.Checked = True Then
                e.Graphics.DrawRectangle(New Pen(Color.Black), rect)
            End If
            e.Graphics.DrawString(dg.Columns(i).HeaderText, New Font(fontColumnHeader, 7, FontStyle.Bold), drawBrush, xPos + colWidth / 2, yPos + rowHeight / 2, frmtCenter)
            xPos += colWidth
        Next
        yPos += rowHeight
        ' Starts from currentRow, not 0, so each page continues where the last one stopped.
        For row As Integer = currentRow To dg.Rows.Count - 1
            xPos = leftmargin
            For col As Integer = 0 To dg.Columns.Count - 1
                If Not dg.Columns(col).Visible Then Continue For
                If col = rubberCol Then
                    colWidth = e.PageBounds.Width - (leftmargin + rightmargin) - rubberSpace
                Else
                    colWidth = dg.Columns(col).Width
                End If
                ' Each row uses its own grid height, so rows per page can differ when heights
                ' differ.
                rowHeight = dg.Rows(row).Height
                Dim cellText As String = ""
                ' A cell with no value prints as empty text.
                If Not dg.Rows(row).Cells(col).Value Is Nothing Then
                    cellText = dg.Rows(row).Cells(col).Value.ToString()
                End If
                ' Columns formatted "N2" in the grid pass their raw text through cfrmt. The grid's
                ' own formatting is not used, since the text comes from Value.
                If dg.Columns(col).DefaultCellStyle.Format = "N2" Then
                    cellText = cfrmt(cellText)
                End If
                ' Date columns are parsed with CDate and reprinted in the current culture's short
                ' date pattern. A non-empty value CDate cannot read raises an exception.
                If dg.Columns(col).DefaultCellStyle.Format = "MM/dd/yyyy" AndAlso cellText <> "" Then
                    cellText = CDate(cellText).ToShortDateString
                End If
                If cbGrid.Checked = True Then
                    e.Graphics.DrawRectangle(New Pen(Color.Black), xPos, yPos, colWidth, rowHeight)
                End If
                ' Text goes at the cell's left edge, right edge or middle by the column's
                ' alignment. Only MiddleRight and MiddleCenter are told apart; every other
                ' alignment prints left.
                Dim frmt As StringFormat = frmtLeft
                Dim stringY As Single = yPos + rowHeight / 2
                Dim stringX As Single = xPos
                If dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                    frmt = frmtRight
                    stringX = xPos + colWidth
                ElseIf dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter Then
                    frmt = frmtCenter
                    stringX = xPos + colWidth / 2
                End If
                e.Graphics.DrawString(cellText, New Font(fontDefault, 8), drawBrush, stringX, stringY, frmt)
                xPos += colWidth
            Next
            ' The row is drawn and counted before the page test, so the row that crosses the
            ' bottom margin stays on this page and the next page starts with the row after it.
            yPos += rowHeight
            currentRow += 1
            ' Page full: a page label and a "jsreport" stamp with the user name and time go 10
            ' units below the last row, and the handler asks for another page. The totals footer
            ' is not drawn.
            If yPos > e.PageBounds.Height - botmargin Then
                e.Graphics.DrawString(pageNumber & " - ?", New Font(fontDefault, 8), drawBrush, e.PageBounds.Width - rightmargin, yPos + 10, frmtRight)
                e.Graphics.DrawString("jsreport " & userfullname & " " & Now().ToString, New Font(fontDefault, 8), drawBrush, leftmargin, yPos + 10, frmtLeft)
                ' currentRow is a running total, so it equals the rows per page only at the first
                ' break. Example: a break after 38 rows stores 38, and later breaks leave it
                ' alone.
                If rowCountPerPage = 0 Then
                    rowCountPerPage = currentRow
                End If
                e.HasMorePages = True
                Return
            End If
        Next
        ' Without grid lines, a rule closes off the table across the full width between the
        ' margins.
        If cbGrid.Checked = False Then
            e.Graphics.DrawLine(New Pen(Color.Black), leftmargin, yPos, e.PageBounds.Width - rightmargin, yPos)
        End If
        yPos += 15
        xPos = leftmargin
        For col As Integer = 0 To dg.Columns.Count - 1
            If Not dg.Columns(col).Visible Then Continue For
            If col = rubberCol Then
                colWidth = e.PageBounds.Width - (leftmargin + rightmargin) - rubberSpace
            Else
                colWidth = dg.Columns(col).Width
            End If
            Dim frmt As StringFormat = frmtLeft
            Dim stringX = xPos
            If dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                frmt = frmtRight
                stringX = xPos + colWidth
            ElseIf dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter Then
                frmt = frmtCenter
                stringX = xPos + colWidth / 2
            End If
            If foot1col = col Then
                e.Graphics.DrawString(foot1text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot2col = col Then
                e.Graphics.DrawString(foot2text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot3col = col Then
                e.Graphics.DrawString(foot3text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot4col = col Then
                e.Graphics.DrawString(foot4text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot5col = col Then
                e.Graphics.DrawString(foot5text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot6col = col Then
                e.Graphics.DrawString(foot6text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            xPos += colWidth
        Next
        ' Footer labels end at a fixed x of 720, and their values end at the right margin, in rows
        ' 17 units apart.
        e.Graphics.DrawString(footerRightLabel1, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, 720, yPos + 22, frmtRight)
        e.Graphics.DrawString(footerRightLabel2, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, 720, yPos + 39, frmtRight)
        e.Graphics.DrawString(footerRightLabel3, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, 720, yPos + 56, frmtRight)
        e.Graphics.DrawString(footerRightString1, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, e.PageBounds.Width - rightmargin, yPos + 22, frmtRight)
        e.Graphics.DrawString(footerRightString2, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, e.PageBounds.Width - rightmargin, yPos + 39, frmtRight)
        e.Graphics.DrawString(footerRightString3, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, e.PageBounds.Width - rightmargin, yPos + 56, frmtRight)
        ' Page label and stamp sit 21 units below the bottom margin line. Example: height 1100 and
        ' bottom margin 50 give y = 1100 - 29 = 1071.
        e.Graphics.DrawString(pageNumber & " - ?", New Font(fontDefault, 8), drawBrush, e.PageBounds.Width - rightmargin, e.PageBounds.Height - (botmargin - 21), frmtRight)
        e.Graphics.DrawString("jsreport " & userfullname & " " & Now().ToString, New Font(fontDefault, 8), drawBrush, leftmargin, e.PageBounds.Height - (botmargin - 21), frmtLeft)

        ' Reached only on the preview's last page, so the page selector's maximum becomes the
        ' total page count and the Print range defaults to end there.
        nudPreview.Maximum = pageNumber
        txtTo.Text = pageNumber.ToString
    End Sub

    ''' <summary>
    ''' Draws one printed page of pd. It matches PdClonePrintPage except that it stops after
    ''' PrinterSettings.ToPage and labels pages with MaxPage. Its starting currentRow and pageNumber
    ''' come from PrintDoc.
    ''' </summary>
    Public Sub PdPrintPage(sender As Object, e As Printing.PrintPageEventArgs)
        pageNumber += 1
        ' Past the requested last page, nothing is drawn and HasMorePages stays false, which ends
        ' the job.
        If pageNumber > pd.PrinterSettings.ToPage Then
            Return
        End If
        Dim topmargin As Single = nutop.Value * 100
        Dim botmargin As Single = nubot.Value * 100
        Dim leftmargin As Single = nuleft.Value * 100
        Dim rightmargin As Single = nuright.Value * 100
        e.Graphics.DrawString(compName, New Font(fontHeader, 8), drawBrush, e.PageBounds.Width / 2, 50, frmtCenter)
        e.Graphics.DrawString(headerText, New Font(fontHeader, 14, FontStyle.Bold), drawBrush, e.PageBounds.Width / 2, 70, frmtCenter)
        e.Graphics.DrawString(dateRange, New Font(fontHeader, 8), drawBrush, e.PageBounds.Width / 2, 90, frmtCenter)
        e.Graphics.DrawString(headerLeftLabel1, New Font(fontDefault, 7), drawBrush, leftmargin, 60, frmtLeft)
        e.Graphics.DrawString(headerLeftLabel2, New Font(fontDefault, 7), drawBrush, leftmargin, 75, frmtLeft)
        e.Graphics.DrawString(headerLeftLabel3, New Font(fontDefault, 7), drawBrush, leftmargin, 90, frmtLeft)
        e.Graphics.DrawString(headerLeftString1, New Font(fontDefault, 7), drawBrush, 80, 60, frmtLeft)
        e.Graphics.DrawString(headerLeftString2, New Font(fontDefault, 7), drawBrush, 80, 75, frmtLeft)
        e.Graphics.DrawString(headerLeftString3, New Font(fontDefault, 7), drawBrush, 80, 90, frmtLeft)
        e.Graphics.DrawString(headerRightLabel1, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - 100, 60, frmtRight)
        e.Graphics.DrawString(headerRightLabel2, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - 100, 75, frmtRight)
        e.Graphics.DrawString(headerRightLabel3, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - 100, 90, frmtRight)
        e.Graphics.DrawString(headerRightString1, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - rightmargin, 60, frmtRight)
        e.Graphics.DrawString(headerRightString2, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - rightmargin, 75, frmtRight)
        e.Graphics.DrawString(headerRightString3, New Font(fontDefault, 7), drawBrush, e.PageBounds.Width - rightmargin, 90, frmtRight)
        Dim yPos As Single = topmargin
        Dim xPos As Single = leftmargin
        Dim colWidth As Single = 0
        Dim rowHeight As Single = 0
        Dim rubberSpace As Single = 0
        For i As Integer = 0 To dg.Columns.Count - 1
            If Not dg.Columns(i).Visible Then Continue For
            If i = rubberCol Then Continue For
            rubberSpace += dg.Columns(i).Width
        Next
        For i As Integer = 0 To dg.Columns.Count - 1
            If Not dg.Columns(i).Visible Then Continue For
            If i = rubberCol Then
                colWidth = e.PageBounds.Width - (leftmargin + rightmargin) - rubberSpace
            Else
                colWidth = dg.Columns(i).Width
            End If
            rowHeight = dg.ColumnHeadersHeight
            Dim rect As New Rectangle(xPos, yPos, colWidth, rowHeight)
            Dim fillBrush As New SolidBrush(Color.Silver)
            e.Graphics.FillRectangle(fillBrush, rect)
            If cbGrid.Checked = True Then
                e.Graphics.DrawRectangle(New Pen(Color.Black), rect)
            End If
            e.Graphics.DrawString(dg.Columns(i).HeaderText, New Font(fontColumnHeader, 7, FontStyle.Bold), drawBrush, xPos + colWidth / 2, yPos + rowHeight / 2, frmtCenter)
            xPos += colWidth
        Next
        yPos += rowHeight
        ' Continues from the row PrintDoc computed for the start page, or from where the previous
        ' printed page stopped.
        For row As Integer = currentRow To dg.Rows.Count - 1
            xPos = leftmargin
            For col As Integer = 0 To dg.Columns.Count - 1
                If Not dg.Columns(col).Visible Then Continue For
                If col = rubberCol Then
                    colWidth = e.PageBounds.Width - (leftmargin + rightmargin) - rubberSpace
                Else
                    colWidth = dg.Columns(col).Width
                End If
                rowHeight = dg.Rows(row).Height
                Dim cellText As String = ""
                If Not dg.Rows(row).Cells(col).Value Is Nothing Then
                    cellText = dg.Rows(row).Cells(col).Value.ToString()
                End If
                If dg.Columns(col).DefaultCellStyle.Format = "N2" Then
                    cellText = cfrmt(cellText)
                End If
                If dg.Columns(col).DefaultCellStyle.Format = "MM/dd/yyyy" AndAlso cellText <> "" Then
                    cellText = CDate(cellText).ToShortDateString
                End If
                If cbGrid.Checked = True Then
                    e.Graphics.DrawRectangle(New Pen(Color.Black), xPos, yPos, colWidth, rowHeight)
                End If
                Dim frmt As StringFormat = frmtLeft
                Dim stringY As Single = yPos + rowHeight / 2
                Dim stringX As Single = xPos
                If dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                    frmt = frmtRight
                    stringX = xPos + colWidth
                ElseIf dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter Then
                    frmt = frmtCenter
                    stringX = xPos + colWidth / 2
                End If
                e.Graphics.DrawString(cellText, New Font(fontDefault, 8), drawBrush, stringX, stringY, frmt)
                xPos += colWidth
            Next
            yPos += rowHeight
            currentRow += 1
            ' Same page-full test as in the preview. Here another page is asked for only while the
            ' requested range goes on, so a page ending at ToPage ends the job.
            If yPos > e.PageBounds.Height - botmargin Then
                e.Graphics.DrawString(pageNumber & " - " & MaxPage, New Font(fontDefault, 8), drawBrush, e.PageBounds.Width - rightmargin, yPos + 10, frmtRight)
                e.Graphics.DrawString("jsreport " & userfullname & " " & Now().ToString, New Font(fontDefault, 8), drawBrush, leftmargin, yPos + 10, frmtLeft)
                e.HasMorePages = pageNumber < pd.PrinterSettings.ToPage
                Return
            End If
        Next
        If cbGrid.Checked = False Then
            e.Graphics.DrawLine(New Pen(Color.Black), leftmargin, yPos, e.PageBounds.Width - rightmargin, yPos)
        End If
        ' Totals footer, reached only when every remaining row fits. Its layout matches the
        ' preview's.
        yPos += 15
        xPos = leftmargin
        For col As Integer = 0 To dg.Columns.Count - 1
            If Not dg.Columns(col).Visible Then Continue For
            If col = rubberCol Then
                colWidth = e.PageBounds.Width - (leftmargin + rightmargin) - rubberSpace
            Else
                colWidth = dg.Columns(col).Width
            End If
            Dim frmt As StringFormat = frmtLeft
            Dim stringX = xPos
            If dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                frmt = frmtRight
                stringX = xPos + colWidth
            ElseIf dg.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter Then
                frmt = frmtCenter
                stringX = xPos + colWidth / 2
            End If
            If foot1col = col Then
                e.Graphics.DrawString(foot1text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot2col = col Then
                e.Graphics.DrawString(foot2text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot3col = col Then
                e.Graphics.DrawString(foot3text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot4col = col Then
                e.Graphics.DrawString(foot4text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot5col = col Then
                e.Graphics.DrawString(foot5text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            If foot6col = col Then
                e.Graphics.DrawString(foot6text, New Font(fontDefault, 8), drawBrush, stringX, yPos, frmt)
            End If
            xPos += colWidth
        Next
        e.Graphics.DrawString(footerRightLabel1, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, 720, yPos + 22, frmtRight)
        e.Graphics.DrawString(footerRightLabel2, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, 720, yPos + 39, frmtRight)
        e.Graphics.DrawString(footerRightLabel3, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, 720, yPos + 56, frmtRight)
        e.Graphics.DrawString(footerRightString1, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, e.PageBounds.Width - rightmargin, yPos + 22, frmtRight)
        e.Graphics.DrawString(footerRightString2, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, e.PageBounds.Width - rightmargin, yPos + 39, frmtRight)
        e.Graphics.DrawString(footerRightString3, New Font(fontDefault, 8, FontStyle.Bold), drawBrush, e.PageBounds.Width - rightmargin, yPos + 56, frmtRight)
        ' Page label uses MaxPage, the count from the preview, e.g. "3 - 7".
        e.Graphics.DrawString(pageNumber & " - " & MaxPage, New Font(fontDefault, 8), drawBrush, e.PageBounds.Width - rightmargin, e.PageBounds.Height - (botmargin - 21), frmtRight)
        e.Graphics.DrawString("jsreport " & userfullname & " " & Now().ToString, New Font(fontDefault, 8), drawBrush, leftmargin, e.PageBounds.Height - (botmargin - 21), frmtLeft)
    End Sub

    ''' <summary>
    ''' Under Mono a landscape page comes with portrait bounds, a printer's graphics place text in
    ''' points but lines in hundredths of an inch, and landscape pages after the first come out
    ''' turned and cut. So each page is drawn on a picture of the real page, three dots a unit; the
    ''' printer gets portrait pages with a landscape picture turned onto them, and the preview,
    ''' whose own picture stays portrait, gets the page fitted in.
    ''' </summary>
    Public Sub DrawPageAsImage(sender As Object, e As Printing.PrintPageEventArgs)
        ' The printed document is always set to portrait by PrintDoc, so its orientation comes
        ' from the radio button; the preview document carries its own setting.
        Dim landscape As Boolean = If(sender Is pd, rbLandscape.Checked, e.PageSettings.Landscape)
        ' pw and ph are the short and long sides of the paper, whatever orientation the bounds
        ' report. Landscape swaps them to give the picture's width and height.
        Dim pw As Integer = Math.Min(e.PageBounds.Width, e.PageBounds.Height)
        Dim ph As Integer = Math.Max(e.PageBounds.Width, e.PageBounds.Height)
        Dim w As Integer = If(landscape, ph, pw)
        Dim h As Integer = If(landscape, pw, ph)
        ' Three pixels per page unit. Example: an 850 by 1100 page gives a 2550 by 3300 picture,
        ' or 3300 by 2550 in landscape.
        Using bmp As New Bitmap(w * 3, h * 3)
            ' At 100 dots per inch, one page unit is one pixel before scaling, so point sized
            ' fonts match the hundredths of an inch used for lines; the 3x scale then applies to
            ' both.
            bmp.SetResolution(100, 100)
            ' The handlers read PageBounds for widths, so passing (0, 0, w, h) makes them lay out
            ' across the long side when landscape.
            Dim page As New Printing.PrintPageEventArgs(Graphics.FromImage(bmp), e.MarginBounds, New Rectangle(0, 0, w, h), e.PageSettings)
            page.Graphics.Clear(Color.White)
            page.Graphics.ScaleTransform(3, 3)
            If sender Is pd Then PdPrintPage(sender, page) Else PdClonePrintPage(sender, page)
            ' Copied back so the real print or preview job knows whether to ask for another page.
            e.HasMorePages = page.HasMorePages
            ' Disposed before the picture is drawn, so everything drawn on it is finished first.
            page.Graphics.Dispose()
            If sender Is pd Then
                ' Mono keeps one graphics for the whole job, so each page starts from no turn.
                e.Graphics.ResetTransform()
                If landscape Then
                    ' Turns the picture a quarter turn onto the portrait page. A picture point (x,
                    ' y) lands at (pw - y, x), so its top edge runs down the page's right side and
                    ' its height fills the page width.
                    e.Graphics.TranslateTransform(pw, 0)
                    e.Graphics.RotateTransform(90)
                End If
                e.Graphics.DrawImage(bmp, 0, 0, w, h)
            Else
                ' Scales the picture to fit the preview page while keeping its shape. Example: an
                ' 850 by 1100 page and a 1100 by 850 picture give k = 850 / 1100, drawn 850 by
                ' about 657.
                Dim k As Single = Math.Min(e.PageBounds.Width / w, e.PageBounds.Height / h)
                e.Graphics.DrawImage(bmp, 0, 0, w * k, h * k)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Fills the printer list and selects the printer saved in My.Settings.otherprinter, or the
    ''' first one when that name is not listed. Any failure, such as an empty list when index 0 is
    ''' set, is shown in a message box.
    ''' </summary>
    Public Sub LoadPrinter()
        Try
            Dim sPrt As String
            cmbPrinter.Items.Clear()
            For Each sPrt In PrinterSettings.InstalledPrinters
                cmbPrinter.Items.Add(sPrt)
            Next
            cmbPrinter.Text = My.Settings.otherprinter
            If cmbPrinter.SelectedIndex = -1 Then
                cmbPrinter.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub LoadPaper()
        Try
            Dim sPap As PaperSize
            ' Both documents point to the chosen printer, so the paper sizes listed here match
            ' those PrintDoc later looks up on pd.
            pdClone.PrinterSettings.PrinterName = cmbPrinter.SelectedItem.ToString()
            pd.PrinterSettings.PrinterName = cmbPrinter.SelectedItem.ToString()
            cmbPaper.Items.Clear()
            For Each sPap In pdClone.PrinterSettings.PaperSizes
                cmbPaper.Items.Add(sPap.PaperName)
            Next
            ' Reselects the saved paper name, or else the first paper the printer offers.
            cmbPaper.Text = My.Settings.otherpaper
            If cmbPaper.SelectedIndex = -1 Then
                cmbPaper.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub BtnPreviewClick(sender As Object, e As EventArgs)
        PreviewDoc()
    End Sub

    ''' <summary>
    ''' Sets pdClone's paper and orientation from the controls and restarts the preview from row 0
    ''' and page 0. The counters are reset before the document is assigned, since the page handler
    ''' continues from them.
    ''' </summary>
    Public Sub PreviewDoc()
        If cmbPrinter.Text = Nothing Then
            MsgBox("Select printer.")
            Return
        End If
        If cmbPaper.Text = Nothing Then
            MsgBox("Select paper.")
            Return
        End If
        Dim pap As PaperSize
        ' Paper is matched by name; if no size has the selected name, pdClone keeps its previous
        ' paper and orientation.
        For Each pap In pdClone.PrinterSettings.PaperSizes
            If pap.PaperName = cmbPaper.SelectedItem.ToString() Then
                pdClone.PrinterSettings.DefaultPageSettings.PaperSize = pap
                pdClone.DefaultPageSettings.PaperSize = pap
                If rbPortrait.Checked = True Then
                    pdClone.DefaultPageSettings.Landscape = False
                Else
                    pdClone.DefaultPageSettings.Landscape = True
                End If
            End If
        Next
        
        rowCountPerPage = 0
        currentRow = 0
        pageNumber = 0
        ppc.Document = pdClone
        ' Mono's preview keeps the pages it made for this document unless told to render anew.
        ppc.InvalidatePreview()
        ' Printing is allowed only after a preview, since PrintDoc relies on the rowCountPerPage
        ' and page count this run produces.
        btnPrint.Enabled = True
    End Sub

    Public Sub BtnPrintClick(sender As Object, e As EventArgs)
        ' The start page is required. The end page may be left empty, and then PrintDoc prints
        ' through the last page.
        If Not IsNumeric(txtFrom.Text) Then
            MsgBox("Invalid page number.")
            txtFrom.Focus()
            Return
        End If
        If txtTo.Text <> Nothing Then
            If Not IsNumeric(txtTo.Text) Then
                MsgBox("Invalid page number.")
                txtTo.Focus()
                Return
            End If
        End If
        ' The page selector's maximum holds the count left by the last preview run. That count is
        ' the total page count, printed as "n - MaxPage" on every page.
        MaxPage = CInt(nudPreview.Maximum)
        PrintDoc()
    End Sub

    ''' <summary>
    ''' Sets pd's paper, page range and starting row, then prints. The page handler resumes from the
    ''' row this computes.
    ''' </summary>
    Public Sub PrintDoc()
        If cmbPrinter.Text = Nothing Then
            MsgBox("Select printer.")
            Return
        End If
        If cmbPaper.Text = Nothing Then
            MsgBox("Select paper.")
            Return
        End If
        Dim pap As PaperSize
        For Each pap In pd.PrinterSettings.PaperSizes
            If pap.PaperName = cmbPaper.SelectedItem.ToString() Then
                pd.PrinterSettings.DefaultPageSettings.PaperSize = pap
                pd.DefaultPageSettings.PaperSize = pap
                ' Pages go to the printer portrait; DrawPageAsImage turns a landscape layout.
                pd.DefaultPageSettings.Landscape = False
            End If
        Next
        ' The numeric text is converted to the page number by Visual Basic's implicit conversion.
        pd.PrinterSettings.FromPage = txtFrom.Text
        If txtTo.Text = Nothing Then
            pd.PrinterSettings.ToPage = MaxPage
        Else
            pd.PrinterSettings.ToPage = txtTo.Text
        End If
        ' From a later start page, skips the rows of the pages before it using the preview's rows
        ' per page. Example: start page 3 with 38 rows per page gives currentRow 76 and pageNumber
        ' 2, which the handler raises to 3.
        If pd.PrinterSettings.FromPage <= 1 Then
            currentRow = 0
            pageNumber = 0
        Else
            currentRow = (pd.PrinterSettings.FromPage - 1) * rowCountPerPage
            pageNumber = pd.PrinterSettings.FromPage - 1
        End If
        pd.Print()
    End Sub
    
    #End Region
	
	Public Sub CmbZoomSelectedIndexChanged(sender As Object, e As EventArgs)
		' The selected entry's text is parsed as the zoom factor, e.g. "1" for actual size.
		ppc.Zoom = CDbl(cmbZoom.SelectedItem.ToString())
	End Sub
	
	Public Sub CmbPrinterSelectedIndexChanged(sender As Object, e As EventArgs)
		' A new printer has its own paper list, so papers are reloaded and printing waits for a
		' new preview.
		LoadPaper()
		btnPrint.Enabled = False
	End Sub
	
	Public Sub NudPreviewValueChanged(sender As Object, e As EventArgs)
		' The selector counts from 1 and StartPage from 0, so selector value 1 shows the first
		' page.
		ppc.StartPage = Convert.ToInt32(nudPreview.Value) - 1
	End Sub
	
	Public Sub FRMPRINTINGFormClosing(sender As Object, e As FormClosingEventArgs)
		' Detaches the preview from pdClone before both documents are disposed.
		ppc.Document = Nothing
		pdClone.Dispose()
		pd.Dispose()
		cmbPrinter.Items.Clear()
		cmbPaper.Items.Clear()
	End Sub
	
	Public Sub CmbPaperSelectedIndexChanged(sender As Object, e As EventArgs)
		' Each layout change below alters where rows break, so the saved rows per page and page
		' count no longer apply until the next preview.
		btnPrint.Enabled = False
	End Sub
	
	Public Sub NutopValueChanged(sender As Object, e As EventArgs)
		btnPrint.Enabled = False
	End Sub
	
	Public Sub NubotValueChanged(sender As Object, e As EventArgs)
		btnPrint.Enabled = False
	End Sub
	
	Public Sub NuleftValueChanged(sender As Object, e As EventArgs)
        btnPrint.Enabled = False
	End Sub
	
	Public Sub NurightValueChanged(sender As Object, e As EventArgs)
		btnPrint.Enabled = False
	End Sub
	
	Public Sub RbPortraitCheckedChanged(sender As Object, e As EventArgs)
		btnPrint.Enabled = False
	End Sub
	
	Public Sub RbLandscapeCheckedChanged(sender As Object, e As EventArgs)
		btnPrint.Enabled = False
	End Sub
	
	Public Sub CbGridCheckedChanged(sender As Object, e As EventArgs)
		btnPrint.Enabled = False
	End Sub
	
	
End Class
