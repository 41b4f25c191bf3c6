''' <summary>
''' Shows the days of one month as a calendar, weeks from Monday, each day a check box that the
''' user ticks when that day gets a ticket.
''' </summary>
Public Class UCDaysInMonthSelector
    Inherits UserControl

    Const CellWidth = 40
    Const CellHeight = 24
    Private mvarMonthYear As Integer
    Private Days As New List(Of CheckBox)

    ''' <summary>
    ''' The month shown, as year * 12 + month. Setting it redraws the days.
    ''' </summary>
    Public Property MonthYear() As Integer
        Get
            Return mvarMonthYear
        End Get
        Set(ByVal value As Integer)
            DrawMonthCalendar(value)
        End Set
    End Property

    ''' <summary>
    ''' The ticked days of the month, in order.
    ''' </summary>
    Public ReadOnly Property SelectedDays() As List(Of Integer)
        Get
            Return (From day In Days Where day.Checked Select CInt(day.Text)).ToList()
        End Get
    End Property

    ''' <summary>
    ''' Shows the days of monthYear (year * 12 + month), none ticked.
    ''' </summary>
    Public Sub DrawMonthCalendar(ByVal monthYear As Integer)
        mvarMonthYear = monthYear
        Dim first As New Date((monthYear - 1) \ 12, (monthYear - 1) Mod 12 + 1, 1)
        Controls.Clear()
        Days.Clear()
        Dim dayNames() As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames
        For column As Integer = 0 To 6
            Controls.Add(New Label With {.Text = dayNames((column + 1) Mod 7), .Left = column * CellWidth, .Width = CellWidth, .Height = CellHeight})
        Next
        Dim cell As Integer = (first.DayOfWeek + 6) Mod 7
        For day As Integer = 1 To Date.DaysInMonth(first.Year, first.Month)
            Dim box As New CheckBox With {.Text = day, .Width = CellWidth, .Height = CellHeight}
            box.Location = New Point((cell Mod 7) * CellWidth, (cell \ 7 + 1) * CellHeight)
            Days.Add(box)
            Controls.Add(box)
            cell += 1
        Next
    End Sub
End Class
