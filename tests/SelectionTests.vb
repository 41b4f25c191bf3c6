''' <summary>
''' Checks that the day selector follows the month-and-year selector, and checks the month name
''' lists. The handler rebuilds one box per day from year * 12 + month, so February 2028 gives 29
''' boxes and April 30. SelectedDays gives the ticked boxes as index + 1 in box order, not tick
''' order, and a redraw starts with none ticked. MonthNames is zero-based, so index 1 holds the
''' second month.
''' </summary>
Public Class SelectionTests
    ' As frmStravenky joins them: a change of month or year redraws the days.
    <Fact>
    Public Sub ChangingMonthOrYearRedrawsTheDaysUnticked()
        Dim selector As New UCMonthYearSelector
        Dim days As New UCDaysInMonthSelector
        AddHandler selector.ChangedValue, Sub() days.DrawMonthCalendar(selector.SelectedYear * 12 + selector.SelectedMonth)

        selector.SelectedYear = 2028
        selector.SelectedMonth = 2
        Dim boxes As List(Of CheckBox) = days.Controls.OfType(Of CheckBox).ToList()
        Assert.Equal(29, boxes.Count)
        boxes(27).Checked = True
        boxes(2).Checked = True
        Assert.Equal(New Integer() {3, 28}, days.SelectedDays)

        selector.SelectedMonth = 4
        Assert.Equal(30, days.Controls.OfType(Of CheckBox).Count)
        Assert.Empty(days.SelectedDays)
        Assert.Equal(2028 * 12 + 4, days.MonthYear)
    End Sub

    <Fact>
    Public Sub MonthNamesAreSoltaTixCzechNames()
        Assert.Equal("Leden", SoltaTix.Resources.months.January)
        Assert.Equal("Prosinec", SoltaTix.Resources.months.December)
        Assert.Equal("Únor", UCMonthYearSelector.MonthNames()(1))
    End Sub
End Class
