''' <summary>
''' The settings file ticketsCFG.xml: one row of a DataSet, written and read as XML, fonts kept as
''' text. Until a file is loaded the values are those of the default page that DBPagesLabel writes.
''' </summary>
Public Class clsCfgLabels
    Const TableName = "Settings"

    Public Property Last_Used_ID As String = "1"
    Public Property Address As String = ""
    Public Property PageSizeWidth As Integer = 210
    Public Property PageSizeHeight As Integer = 300
    Public Property UpCornerDistanc As Integer = 5
    Public Property LeftCornerDistanc As Integer = 20
    Public Property ColumnsDistanc As Integer = 350
    Public Property RowsDistanc As Integer = 250
    Public Property FontPrijmeni As Font
    Public Property FontSchool As Font
    Public Property FontDay As Font
    Public Property FontMonth As Font

    ''' <summary>
    ''' Reads the file. A missing file (the first start) keeps the values as they are.
    ''' </summary>
    Public Sub Load(ByVal file As String)
        If Not IO.File.Exists(file) Then
            Exit Sub
        End If
        Dim ds As New DataSet
        ds.ReadXml(file)
        Dim row As DataRow = ds.Tables(TableName).Rows(0)
        Last_Used_ID = row("Last_Used_ID")
        Address = row("Address")
        PageSizeWidth = row("PageSizeWidth")
        PageSizeHeight = row("PageSizeHeight")
        UpCornerDistanc = row("UpCornerDistanc")
        LeftCornerDistanc = row("LeftCornerDistanc")
        ColumnsDistanc = row("ColumnsDistanc")
        RowsDistanc = row("RowsDistanc")
        FontPrijmeni = TextToFont(row("FontPrijmeni"))
        FontSchool = TextToFont(row("FontSchool"))
        FontDay = TextToFont(row("FontDay"))
        FontMonth = TextToFont(row("FontMonth"))
    End Sub

    Public Sub Save(ByVal file As String)
        Dim ds As New DataSet
        Dim dt As DataTable = ds.Tables.Add(TableName)
        For Each name As String In New String() {"Last_Used_ID", "Address", "PageSizeWidth", "PageSizeHeight", _
                "UpCornerDistanc", "LeftCornerDistanc", "ColumnsDistanc", "RowsDistanc", _
                "FontPrijmeni", "FontSchool", "FontDay", "FontMonth"}
            dt.Columns.Add(name)
        Next
        dt.Rows.Add(Last_Used_ID, Address, PageSizeWidth, PageSizeHeight, UpCornerDistanc, LeftCornerDistanc, _
                    ColumnsDistanc, RowsDistanc, FontToText(FontPrijmeni), FontToText(FontSchool), _
                    FontToText(FontDay), FontToText(FontMonth))
        ds.WriteXml(file)
    End Sub

    Private Shared Function FontToText(ByVal fnt As Font) As String
        Return New FontConverter().ConvertToInvariantString(fnt)
    End Function

    Private Shared Function TextToFont(ByVal text As String) As Font
        Return New FontConverter().ConvertFromInvariantString(text)
    End Function
End Class
