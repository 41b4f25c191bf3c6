Imports System.Drawing.Printing

''' <summary>
''' The document of the meal tickets that frmStravenky prints and previews.
''' </summary>
Public Class ReportDocument
    Inherits PrintDocument
End Class

''' <summary>
''' One print run of the meal tickets of one receiver: a ticket for each ticked day, left to right
''' and then top to bottom from the corner of the first ticket, as many as fit on a page.
''' </summary>
Public Class C_ReportLabels
    Public Property Receiver As String
    Public Property NazevJidelny As String
    ''' <summary>mm</summary>
    Public Property LeftMargin As Integer
    ''' <summary>mm</summary>
    Public Property TopMargin As Integer
    ''' <summary>Column spacing in tenths of a mm.</summary>
    Public Property HorizontDistanc As Integer
    ''' <summary>Row spacing in tenths of a mm.</summary>
    Public Property VerticalDistanc As Integer
    Public Property SeznamDni As UCDaysInMonthSelector
    Public Property FontReciever As Font
    Public Property FontSchool As Font
    Public Property FontDay As Font
    Public Property FontMonth As Font
    ''' <summary>mm from the top of a ticket to the canteen's name (A).</summary>
    Public Property DistancSchool As Integer
    ''' <summary>mm from the top of a ticket to the receiver (B).</summary>
    Public Property DistancPrijmeni As Integer
    ''' <summary>mm from the top of a ticket to the day (C).</summary>
    Public Property DistancDay As Integer
    ''' <summary>mm from the top of a ticket to the month (D).</summary>
    Public Property DistancMonth As Integer
    Public Property ReportDokument As ReportDocument

    Const PointsPerMm As Single = 72 / 25.4
    ' The first ticked day that no page has printed yet.
    Private NextDay As Integer

    ''' <summary>
    ''' Draws one page. When days are left over it sets HasMorePages, and the next page goes on
    ''' with them.
    ''' </summary>
    Public Sub PrintPage(ByVal e As PrintPageEventArgs)
        Dim days As List(Of Integer) = SeznamDni.SelectedDays
        Dim monthName As String = UCMonthYearSelector.MonthNames()((SeznamDni.MonthYear - 1) Mod 12)
        Dim g As Graphics = e.Graphics
        ' Drawn in points: under Mono a printer places text by points whatever the page unit is.
        g.PageUnit = GraphicsUnit.Point
        ' PageBounds are in hundredths of an inch.
        Dim columns As Integer = Math.Max(1, Int((e.PageBounds.Width * 0.254 - LeftMargin) / (HorizontDistanc / 10)))
        Dim rows As Integer = Math.Max(1, Int((e.PageBounds.Height * 0.254 - TopMargin) / (VerticalDistanc / 10)))
        For ticket As Integer = 0 To columns * rows - 1
            If NextDay >= days.Count Then
                Exit For
            End If
            Dim x As Single = (LeftMargin + (ticket Mod columns) * HorizontDistanc / 10) * PointsPerMm
            Dim y As Single = TopMargin + (ticket \ columns) * VerticalDistanc / 10
            g.DrawString(NazevJidelny, FontSchool, Brushes.Black, x, (y + DistancSchool) * PointsPerMm)
            g.DrawString(Receiver, FontReciever, Brushes.Black, x, (y + DistancPrijmeni) * PointsPerMm)
            g.DrawString(days(NextDay).ToString, FontDay, Brushes.Black, x, (y + DistancDay) * PointsPerMm)
            g.DrawString(monthName, FontMonth, Brushes.Black, x, (y + DistancMonth) * PointsPerMm)
            NextDay += 1
        Next
        e.HasMorePages = NextDay < days.Count
    End Sub
End Class
