Imports System.Drawing.Printing
Imports WindowsApplication1

''' <summary>Printing through the PDF printer, and print previews.</summary>
Public Class TiskTests

    ''' <summary>
    ''' These are the folders the PDF printer may write to: PDF under the user's profile, and the
    ''' cups-pdf spool for anonymous jobs.
    ''' </summary>
    Private Shared ReadOnly PdfFolders As String() = {Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "/var/spool/cups-pdf/ANONYMOUS"}

    Private Shared Function Pdfs() As String()
        ' Only existing folders are searched. Full paths let the snapshot taken before printing be
        ' subtracted later.
        Return PdfFolders.Where(AddressOf Directory.Exists).SelectMany(Function(d) Directory.GetFiles(d, "*.pdf")).ToArray()
    End Function

    ''' <summary>The newest PDF that the printer writes, once it is whole.</summary>
    Private Shared Function NewPdf(ByVal before As String()) As String
        Dim pdf As String = Nothing
        ' This polls up to 300 times at 100 ms, 30 s in all, for a PDF that was not in the
        ' snapshot and is over 1000 bytes. It then waits 0,5 s more.
        For attempt As Integer = 1 To 300
            pdf = Pdfs().Except(before).FirstOrDefault()
            If pdf IsNot Nothing AndAlso New FileInfo(pdf).Length > 1000 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(pdf)
        Threading.Thread.Sleep(500)
        Return pdf
    End Function

    ''' <summary>The words of a PDF, through poppler's pdftotext, without white space.</summary>
    Private Shared Function PdfText(ByVal pdf As String) As String
        ' The path is quoted in case it contains spaces. The "-" sends the text to standard
        ' output, which is read here as UTF-8.
        Dim info As New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(info)
            ' Removing all white space keeps layout line breaks and spacing out of the
            ' comparisons.
            Return Text.RegularExpressions.Regex.Replace(p.StandardOutput.ReadToEnd(), "\s", "")
        End Using
    End Function

    ''' <summary>The print dialog's own OK button, which hands the document to the chosen printer.</summary>
    Private Shared ReadOnly PrintOk As Func(Of Form, DialogResult) = Ui.Fill(Of Form)(Sub(dialog)
                                                                                      End Sub)

    <Fact>
    Public Sub MainWindowPrintsChartAndStatisticsAsOnePdfPageAfterAPreview()
        Dim before = Pdfs()
        Dim previewed As PrintDocument = Nothing
        Dim statistics As String = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(HlavniFormTests.Database(65, 20, 20, HlavniFormTests.Record(1, 10, 50), HlavniFormTests.Record(2, 5, 0)))
                   main.Refresh()
                   ' The preview window is answered by keeping its document and cancelling. The
                   ' print dialog that follows is confirmed with PrintOk.
                   main.ZobrazitNáhledToolStripMenuItem.PerformClick()
                   main.ToolStripButton9.PerformClick()
                   Using window As New Statistika
                       window.Show()
                       statistics = window.TextBox1.Text
                   End Using
               End Sub,
               Function(form)
                   previewed = DirectCast(form, PrintPreviewDialog).Document
                   Return DialogResult.Cancel
               End Function,
               PrintOk)
        ' Any title starting with "Print" is reduced to "Print", so only that start of the print
        ' dialog's title is checked.
        Assert.Equal({"Náhled tisku", "Print"}, Ui.Seen.Select(Function(s) If(s.StartsWith("Print"), "Print", s)).ToArray())
        Assert.NotNull(previewed)
        Dim pdf = NewPdf(before)
        ' This counts /Type /Page objects, and [^s] skips /Pages, so exactly one page must have
        ' been printed.
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(File.ReadAllText(pdf, Text.Encoding.ASCII), "/Type\s*/Page[^s]").Count)
        Dim printed = PdfText(pdf)
        ' Each line of the statistics window, with its white space removed, must appear in the
        ' printed text.
        For Each line In statistics.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Contains(Text.RegularExpressions.Regex.Replace(line, "\s", ""), printed)
        Next
    End Sub

    ''' <summary>The page michani prints, as a picture.</summary>
    Private Shared Function PrintedPage(ByVal m As michani) As Bitmap
        Dim controller As New PreviewPrintController()
        Dim printing = m.PrintDocument1.PrintController
        ' Swapping in a preview controller draws the page to an image instead of a printer. The
        ' earlier controller is put back afterwards.
        m.PrintDocument1.PrintController = controller
        m.PrintDocument1.Print()
        m.PrintDocument1.PrintController = printing
        ' Assert.Single also checks that exactly one page is drawn. The page image is copied into
        ' a new Bitmap.
        Return New Bitmap(Assert.Single(controller.GetPreviewPageInfo()).Image)
    End Function

    <Fact>
    Public Sub MixingPreviewShowsTheRecipeTableAndPrintAfterItHoldsEveryColumn()
        Dim before = Pdfs()
        Ui.Run(Sub()
                   Dim m = MichaniTests.OpenMichani(Ui.StartMain(HlavniFormTests.Database(65, 20, 20)))
                   m.nahledTisku.PerformClick()
                   m.txbJmeno.Text = "Jahoda"
                   Using named = PrintedPage(m)
                       m.txbJmeno.Text = "Malina"
                       Using renamed = PrintedPage(m)
                           Dim differ As Integer = 0
                           For x As Integer = 0 To named.Width - 1 Step 2
                               For y As Integer = 0 To named.Height \ 4 Step 2
                                   If named.GetPixel(x, y) <> renamed.GetPixel(x, y) Then differ += 1
                               Next
                           Next
                           ' Between 10 and 5000 sampled pixels of the top quarter differ between
                           ' the two names, so the name is drawn there and little else changes.
                           Assert.InRange(differ, 10, 5000)
                       End Using
                   End Using
                   ' After the preview, printing goes through the print dialog to the PDF printer.
                   m.tisk.PerformClick()
               End Sub,
               Function(form)
                   Assert.IsType(Of PrintPreviewDialog)(form)
                   Return DialogResult.Cancel
               End Function,
               PrintOk)
        Dim printed = PdfText(NewPdf(before))
        ' The headings are searched without spaces because PdfText removes them.
        Assert.Contains("Obsahnikotinu", printed)
        Assert.Contains("Procent", printed)
    End Sub
End Class
