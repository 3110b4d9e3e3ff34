Imports System.IO

Public Class PrintingTests
    Private Function PdfFiles() As String()
        Dim dir As String = Path.Combine(If(Environment.GetEnvironmentVariable("HOME"), "/root"), "PDF")
        Return If(Directory.Exists(dir), Directory.GetFiles(dir, "*.pdf"), New String() {})
    End Function

    Private Function Shell(cmd As String, args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo(cmd, args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim text As String = p.StandardOutput.ReadToEnd
        p.WaitForExit()
        Return text
    End Function

    ''' <summary>The PDF printer's new files in job order, once all n are written.</summary>
    Private Function NewPdfs(before As String(), n As Integer) As List(Of String)
        Dim found As New List(Of String)
        For i As Integer = 1 To 200
            found = PdfFiles().Except(before).OrderBy(Function(p) CInt(Text.RegularExpressions.Regex.Match(p, "job_(\d+)").Groups(1).Value)).ToList
            If found.Count = n AndAlso found.All(Function(p) Shell("pdfinfo", """" & p & """").Contains("Pages:")) Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Return found
    End Function

    Private Function Pages(f As Form) As Integer
        Return CInt(Ctl(Of TextBox)(f, "txtTo").Text)
    End Function

    ''' <summary>
    ''' The masterlist's Print: the preview counts pages anew for landscape, and the PDF printer
    ''' gets that many pages, the last one (read back by OCR) with the header and the last row; a
    ''' range prints only its pages.
    ''' </summary>
    <Fact>
    Public Sub DriverMasterlistPrintsEveryRowToThePdfPrinter()
        Fresh()
        For i As Integer = 1 To 70
            Q("INSERT INTO TBLDRIVERS (DID, DNAME) VALUES (@p0, @p1)", i, "DRIVER " & i)
        Next
        Dim before As String() = PdfFiles()
        Dim portrait, landscape As Integer
        Using list As New FRMDRIVER_MASTERLIST
            list.Show()
            list.LoadData()
            Expect(InSteps(Sub(f)
                               portrait = Pages(f)
                               Ctl(Of RadioButton)(f, "rbLandscape").Checked = True
                               Press(f, "btnPreview")
                           End Sub,
                           Sub(f)
                               landscape = Pages(f)
                               Press(f, "btnPrint")
                               SetText(f, "txtTo", "1")
                               Press(f, "btnPrint")
                               SetText(f, "txtTo", "")
                               Press(f, "btnPrint")
                           End Sub,
                           Sub(f) f.Close()))
            list.printing(1, 1)
        End Using
        Assert.Equal(2, portrait)
        Assert.Equal(3, landscape)

        Dim pdfs As List(Of String) = NewPdfs(before, 3)
        Dim pdf As String = pdfs(0)
        Assert.Contains("Pages:           3", Shell("pdfinfo", """" & pdf & """"))
        ' Page 1 alone is one sheet, and an empty To prints again through the last page.
        Assert.Contains("Pages:           1", Shell("pdfinfo", """" & pdfs(1) & """"))
        Assert.Contains("Pages:           3", Shell("pdfinfo", """" & pdfs(2) & """"))
        Dim png As String = Path.Combine(Path.GetTempPath, "taxiprint")
        Shell("pdftoppm", "-png -r 150 -f 3 -l 3 -singlefile """ & pdf & """ " & png)
        Dim text As String = Shell("tesseract", png & ".png - --psm 1")
        Assert.Contains("TAXI COMPANY", text)
        Assert.Contains("DRIVER MASTERLIST", text)
        Assert.Contains("DRIVER 70", text)
    End Sub
End Class
