Imports SoltaTix.Resources

''' <summary>
''' Picks a month, by SoltaTix's month names, and a year. ChangedValue is raised whenever either
''' changes, set from code or by the user.
''' </summary>
Public Class UCMonthYearSelector
    Inherits UserControl

    Public Event ChangedValue()

    Private WithEvents cbMonth As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 110}
    Private WithEvents nudYear As New NumericUpDown With {.Minimum = 1900, .Maximum = 2100, .Left = 120, .Width = 70}

    Public Sub New()
        cbMonth.Items.AddRange(MonthNames())
        cbMonth.SelectedIndex = 0
        Controls.Add(cbMonth)
        Controls.Add(nudYear)
    End Sub

    ''' <summary>
    ''' The twelve month names of SoltaTix, January first.
    ''' </summary>
    Public Shared Function MonthNames() As String()
        Return New String() {months.January, months.February, months.March, months.April, months.May, months.June, _
                             months.July, months.August, months.September, months.October, months.November, months.December}
    End Function

    ''' <summary>
    ''' 1 to 12.
    ''' </summary>
    Public Property SelectedMonth() As Short
        Get
            Return cbMonth.SelectedIndex + 1
        End Get
        Set(ByVal value As Short)
            cbMonth.SelectedIndex = value - 1
        End Set
    End Property

    Public Property SelectedYear() As Integer
        Get
            Return nudYear.Value
        End Get
        Set(ByVal value As Integer)
            nudYear.Value = value
        End Set
    End Property

    Private Sub Changed(ByVal sender As Object, ByVal e As EventArgs) Handles cbMonth.SelectedIndexChanged, nudYear.ValueChanged
        RaiseEvent ChangedValue()
    End Sub
End Class
