Imports System.Drawing.Printing

Public Class PrintTests
    ' Pages of a print run, as report_BeginPrint and report_PrintPage of frmStravenky make them.
    Private Shared Function PrintedPages(ByVal tickedDays As Integer) As Integer
        Dim days As New UCDaysInMonthSelector
        ' The month is passed as year * 12 + month, here January 2027.
        days.DrawMonthCalendar(2027 * 12 + 1)
        For Each box As CheckBox In days.Controls.OfType(Of CheckBox).Take(tickedDays)
            box.Checked = True
        Next
        Dim report As New ReportDocument
        ' 100 x 60 mm: two columns of 40 mm and two rows of 25 mm fit after the corner.
        report.DefaultPageSettings.PaperSize = New PaperSize("Test", 100 * 100 / 25.4, 60 * 100 / 25.4)
        Dim font As New Font("Arial", 8)
        Dim labels As New C_ReportLabels With {.Receiver = "Novák Jan", .NazevJidelny = "Jídelna", .LeftMargin = 10, .TopMargin = 5, _
            .HorizontDistanc = 400, .VerticalDistanc = 250, .SeznamDni = days, .FontReciever = font, .FontSchool = font, _
            .FontDay = font, .FontMonth = font, .DistancSchool = 0, .DistancPrijmeni = 4, .DistancDay = 10, .DistancMonth = 19, _
            .ReportDokument = report}
        AddHandler report.PrintPage, Sub(sender, e) labels.PrintPage(e)
        Dim preview As New PreviewPrintController
        report.PrintController = preview
        report.Print()
        ' PreviewPrintController keeps each rendered page instead of printing it, so the length of
        ' its page info is the page count.
        Return preview.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub DaysThatDoNotFitGoOnToTheNextPage()
        Assert.Equal(1, PrintedPages(4))
        ' The fifth day no longer fits the page's four places, so it starts a second page.
        Assert.Equal(2, PrintedPages(5))
    End Sub
End Class
