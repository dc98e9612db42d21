Imports System.Drawing.Printing
Imports WindowsApplication1

''' <summary>Printing through the PDF printer, and print previews.</summary>
Public Class TiskTests

    Private Shared ReadOnly PdfFolders As String() = {Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "/var/spool/cups-pdf/ANONYMOUS"}

    Private Shared Function Pdfs() As String()
        Return PdfFolders.Where(AddressOf Directory.Exists).SelectMany(Function(d) Directory.GetFiles(d, "*.pdf")).ToArray()
    End Function

    <Fact>
    Public Sub MainWindowPrintsChartAndStatisticsAsOnePdfPageAndPreviewsIt()
        Dim before = Pdfs()
        Dim previewed As PrintDocument = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(HlavniFormTests.Database(65, 20, 20, HlavniFormTests.Record(1, 10, 50), HlavniFormTests.Record(2, 5, 0)))
                   main.Refresh()
                   main.ToolStripButton9.PerformClick()
                   main.ZobrazitNáhledToolStripMenuItem.PerformClick()
               End Sub,
               Ui.Reply(DialogResult.OK),
               Function(form)
                   previewed = DirectCast(form, PrintPreviewDialog).Document
                   Return DialogResult.Cancel
               End Function)
        Assert.Equal({"Print", "Náhled tisku"}, Ui.Seen.Select(Function(s) If(s.StartsWith("Print"), "Print", s)).ToArray())
        Assert.NotNull(previewed)
        Dim pdf As String = Nothing
        For attempt As Integer = 1 To 300
            pdf = Pdfs().Except(before).FirstOrDefault()
            If pdf IsNot Nothing AndAlso New FileInfo(pdf).Length > 1000 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(pdf)
        Threading.Thread.Sleep(500)
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(File.ReadAllText(pdf, Text.Encoding.ASCII), "/Type\s*/Page[^s]").Count)
    End Sub

    ''' <summary>The page michani prints, as a picture.</summary>
    Private Shared Function PrintedPage(ByVal m As michani) As Bitmap
        Dim controller As New PreviewPrintController()
        m.PrintDocument1.PrintController = controller
        m.PrintDocument1.Print()
        Return New Bitmap(Assert.Single(controller.GetPreviewPageInfo()).Image)
    End Function

    <Fact>
    Public Sub MixingPreviewShowsTheRecipeTable()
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
                           Assert.InRange(differ, 10, 5000)
                       End Using
                   End Using
               End Sub,
               Function(form)
                   Assert.IsType(Of PrintPreviewDialog)(form)
                   Return DialogResult.Cancel
               End Function)
    End Sub
End Class
