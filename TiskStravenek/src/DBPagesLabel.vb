' Keeps a list of page layout records in one XML file, as a table named PagesLabels with a row per
' Page_ID. Each row holds page size, margins, grid spacing and counts, four fonts stored as Base64
' text, four distances and two flags. Every public method reloads the file into the shared
' oDataSet before it reads or changes it. The writing methods save the whole set back and then
' clear the tables. The constructor must run first: it creates the file with one default row, or
' adds the WithowtShowing column to a file that lacks it.
Imports System.Data.OleDb
Imports System.xml
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class DBPagesLabel
    Dim dsCommand As OleDbDataAdapter
    ''' <summary>
    ''' A relative name, so the file is resolved against the process's current directory.
    ''' </summary>
    Const DBListPagesLabels_filename = "PagesTickets.xml"
    ''' <summary>
    ''' Shared by every method; each one clears the tables before reading, so rows from an earlier
    ''' call are not merged into the fresh read.
    ''' </summary>
    Dim oDataSet As New DataSet

    Public Sub New()
        MyBase.New()
        ' Whether the file exists decides between building a new file with defaults and upgrading
        ' an existing one; both paths leave the file on disk with all current columns.
        Dim Info As New System.IO.FileInfo(DBListPagesLabels_filename)
        If Not Info.Exists Then
            CreateTable()
        Else
            'je potreba overit verzi
            CheckTableVersion()
        End If
    End Sub

    Public Function UpdatePage(ByVal Page_ID As String, ByVal Address As String, _
    ByVal PageSizeWidth As Integer, ByVal PageSizeHeight As Integer, _
    ByVal LeftCornerDistanc As Integer, ByVal UpCornerDistanc As Integer, _
    ByVal ColumnsDistanc As Integer, ByVal RowsDistanc As Integer, _
    ByVal ColumnsCount As Integer, ByVal RowsCount As Integer, _
    ByVal FontPrijmeni As Font, ByVal FontSchool As Font, ByVal FontDay As Font, ByVal FontMonth As Font, _
    ByVal DistancPrijmeni As Integer, ByVal DistancSchool As Integer, ByVal DistancDay As Integer, ByVal DistancMonth As Integer, _
    ByVal Landscape As Boolean, ByVal WithowtShowing As Boolean) As Boolean
        ' Clearing first matters because ReadXml merges into whatever the DataSet already holds,
        ' which would otherwise duplicate rows.
        oDataSet.Tables.Clear()
        oDataSet.Dispose()
        oDataSet.ReadXml(DBListPagesLabels_filename)

        Dim dt As DataTable
        dt = oDataSet.Tables("PagesLabels")
        For Each row As DataRow In dt.Rows
            ' Matches on the string form of Page_ID and changes only the first matching row; if
            ' none matches, the file is rewritten unchanged and True is still returned.
            If Page_ID = row("Page_ID").ToString Then
                row("Address") = Address
                row("PageSizeWidth") = PageSizeWidth
                row("PageSizeHeight") = PageSizeHeight
                row("LeftCornerDistanc") = LeftCornerDistanc
                row("UpCornerDistanc") = UpCornerDistanc
                row("ColumnsDistanc") = ColumnsDistanc
                row("RowsDistanc") = RowsDistanc
                row("ColumnsCount") = ColumnsCount
                row("RowsCount") = RowsCount
                ' Fonts are kept as Base64 text of their binary serialized form, so this column
                ' holds a string.
                row("FontPrijmeni") = SerializeFontObject(FontPrijmeni)
                row("FontSchool") = SerializeFontObject(FontSchool)
                row("FontDay") = SerializeFontObject(FontDay)
                row("FontMonth") = SerializeFontObject(FontMonth)
                row("DistancPrijmeni") = DistancPrijmeni
                row("DistancSchool") = DistancSchool
                row("DistancDay") = DistancDay
                row("DistancMonth") = DistancMonth
                row("Landscape") = Landscape
                row("WithowtShowing") = WithowtShowing
                Exit For
            End If
        Next row

        ' Writes the whole DataSet back, replacing the file contents.
        oDataSet.WriteXml(DBListPagesLabels_filename)

        oDataSet.Tables.Clear()
        oDataSet.Dispose()
        Return True
    End Function

    Public Function InsertPage(ByVal Page_ID As String, ByVal Address As String, _
    ByVal PageSizeWidth As Integer, ByVal PageSizeHeight As Integer, _
    ByVal LeftCornerDistanc As Integer, ByVal UpCornerDistanc As Integer, _
    ByVal ColumnsDistanc As Integer, ByVal RowsDistanc As Integer, _
    ByVal ColumnsCount As Integer, ByVal RowsCount As Integer, _
    ByVal FontPrijmeni As Font, ByVal FontSchool As Font, ByVal FontDay As Font, ByVal FontMonth As Font, _
    ByVal DistancPrijmeni As Integer, ByVal DistancSchool As Integer, ByVal DistancDay As Integer, ByVal DistancMonth As Integer, _
    ByVal Landscape As Boolean, ByVal WithowtShowing As Boolean) As Boolean
        oDataSet.Tables.Clear()
        oDataSet.Dispose()
        oDataSet.ReadXml(DBListPagesLabels_filename)

        '--- Pridani radku
        Dim dt As DataTable
        Dim NewRow As DataRow
        dt = oDataSet.Tables("PagesLabels")
        NewRow = dt.NewRow()
        ' The row joins the table before its fields are set, but all fields are filled before
        ' WriteXml. No check is made for an existing Page_ID, so a duplicate id gives two rows,
        ' and UpdatePage and DeletePage then act only on the first.
        dt.Rows.Add(NewRow)
        NewRow("Page_ID") = Page_ID
        NewRow("Address") = Address
        NewRow("PageSizeWidth") = PageSizeWidth
        NewRow("PageSizeHeight") = PageSizeHeight
        NewRow("LeftCornerDistanc") = LeftCornerDistanc
        NewRow("UpCornerDistanc") = UpCornerDistanc
        NewRow("ColumnsDistanc") = ColumnsDistanc
        NewRow("RowsDistanc") = RowsDistanc
        NewRow("ColumnsCount") = ColumnsCount
        NewRow("RowsCount") = RowsCount
        NewRow("FontPrijmeni") = SerializeFontObject(FontPrijmeni)
        NewRow("FontSchool") = SerializeFontObject(FontSchool)
        NewRow("FontDay") = SerializeFontObject(FontDay)
        NewRow("FontMonth") = SerializeFontObject(FontMonth)
        NewRow("DistancPrijmeni") = DistancPrijmeni
        NewRow("DistancSchool") = DistancSchool
        NewRow("DistancDay") = DistancDay
        NewRow("DistancMonth") = DistancMonth
        NewRow("Landscape") = Landscape
        NewRow("WithowtShowing") = WithowtShowing

        oDataSet.WriteXml(DBListPagesLabels_filename)

        oDataSet.Tables.Clear()
        oDataSet.Dispose()
        Return True
    End Function


    Public Function DeletePage(ByVal Page_ID As String) As Boolean
        oDataSet.Tables.Clear()
        oDataSet.Dispose()
        oDataSet.ReadXml(DBListPagesLabels_filename)

        Dim dt As DataTable
        dt = oDataSet.Tables("PagesLabels")
        For Each row As DataRow In dt.Rows
            If Page_ID = row("Page_ID").ToString Then
                ' Exit For follows the removal at once, so enumeration never continues over the
                ' changed collection; only the first row with that Page_ID is removed.
                dt.Rows.Remove(row)
                Exit For
            End If
        Next row

        oDataSet.WriteXml(DBListPagesLabels_filename)

        oDataSet.Tables.Clear()
        oDataSet.Dispose()
        Return True
    End Function


    ''' <summary>
    ''' Returns this object's own DataSet, read afresh, so a later GetAllRecords, UpdatePage,
    ''' InsertPage or DeletePage clears the tables the caller holds.
    ''' </summary>
    Public Function GetAllRecords() As DataSet
        oDataSet.Tables.Clear()
        ' Unlike the writing methods, this leaves the tables loaded, because the caller receives
        ' this same set.
        oDataSet.ReadXml(DBListPagesLabels_filename)
        Return oDataSet
    End Function

    Private Sub CreateTable()
        ' Create table
        oDataSet.Tables.Clear()
        oDataSet.Dispose()

        oDataSet.Tables.Add("PagesLabels")

        Dim dt As DataTable
        dt = oDataSet.Tables("PagesLabels")
        ' Columns are added without a type, so each one is a String column; the numbers and
        ' booleans assigned later are stored as text, and readers get strings back.
        dt.Columns.Add("Page_ID")
        dt.Columns.Add("Address")

        dt.Columns.Add("PageSizeWidth")
        dt.Columns.Add("PageSizeHeight")
        dt.Columns.Add("LeftCornerDistanc")
        dt.Columns.Add("UpCornerDistanc")
        dt.Columns.Add("ColumnsDistanc")
        dt.Columns.Add("RowsDistanc")
        dt.Columns.Add("ColumnsCount")
        dt.Columns.Add("RowsCount")
        dt.Columns.Add("FontPrijmeni")
        dt.Columns.Add("FontSchool")
        dt.Columns.Add("FontDay")
        dt.Columns.Add("FontMonth")
        dt.Columns.Add("DistancPrijmeni")
        dt.Columns.Add("DistancSchool")
        dt.Columns.Add("DistancDay")
        dt.Columns.Add("DistancMonth")
        dt.Columns.Add("Landscape")
        dt.Columns.Add("WithowtShowing")

        ' Create 1 row
        Dim dr As DataRow
        dr = dt.NewRow()
        dt.Rows.Add(dr)

        ' A seed row, so a new file always starts with one page layout, with Page_ID "1".
        dr("Page_ID") = "1"
        dr("Address") = "Testing address"
        dr("PageSizeWidth") = 210
        dr("PageSizeHeight") = 300
        dr("LeftCornerDistanc") = 20
        dr("UpCornerDistanc") = 5
        dr("ColumnsDistanc") = 350
        dr("RowsDistanc") = 250
        dr("ColumnsCount") = 12
        dr("RowsCount") = 2
        dr("FontPrijmeni") = SerializeFontObject(New Font("Arial", 10, FontStyle.Bold))
        dr("FontSchool") = SerializeFontObject(New Font("Arial", 8, FontStyle.Bold))
        dr("FontDay") = SerializeFontObject(New Font("Arial", 16, FontStyle.Bold))
        dr("FontMonth") = SerializeFontObject(New Font("Arial", 8, FontStyle.Bold))
        dr("DistancPrijmeni") = 4
        dr("DistancSchool") = 0
        dr("DistancDay") = 10
        dr("DistancMonth") = 19
        dr("Landscape") = True
        dr("WithowtShowing") = False

        oDataSet.WriteXml(DBListPagesLabels_filename)

        oDataSet.Tables.Clear()
        oDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Serializes the font with BinaryFormatter into memory and returns the bytes as Base64; on any
    ''' failure it returns an empty string instead of throwing, and the stream is closed in both
    ''' cases.
    ''' </summary>
    Private Function SerializeFontObject(ByVal fnt As Font) As String
        Dim bin As New BinaryFormatter
        Dim ms As New MemoryStream()
        Try
            bin.Serialize(ms, fnt)
            Return Convert.ToBase64String(ms.ToArray())
        Catch
            Return String.Empty
        Finally
            ms.Close()
        End Try
    End Function

    Private Function CheckTableVersion() As Boolean
        ' Called only from the constructor on an existing file, before any other method has filled
        ' the set.
        oDataSet.ReadXml(DBListPagesLabels_filename)
        Dim dt As DataTable
        dt = oDataSet.Tables("PagesLabels")

        ' Columns.Item returns Nothing for an absent name, which marks a file without this column;
        ' each existing row then gets False so that every row has a value.
        If dt.Columns.Item("WithowtShowing") Is Nothing Then
            dt.Columns.Add("WithowtShowing")
            For Each row As DataRow In dt.Rows
                row("WithowtShowing") = False
            Next row
        End If

        ' The file is written back even when no column was added.
        oDataSet.WriteXml(DBListPagesLabels_filename)
        oDataSet.Tables.Clear()
        oDataSet.Dispose()
        Return True
    End Function
End Class
