''' <summary>
''' Tests the label template store, starting each time from an empty working folder. A first load
''' with no files leaves PagesTickets.xml holding template "1", and the loaded settings point at it
''' with the same page measurements. Changes reach the file through Update on a template or on its
''' list. Remove only flags an item until the list is updated, a taken ID makes Update return False,
''' and a row that cannot be read back is dropped on load. Cancel restores the values held at Edit.
''' </summary>
Public Class TemplateTests
    Inherits InTempFolder

    Private Shared Function NewTemplate(ByVal id As String) As C_PageLabels
        Dim font As New Font("Arial", 9)
        Return New C_PageLabels With {.IsNew = True, .Page_ID = id, .PageSizeWidth = 100, .UpCornerDistanc = 7, _
            .FontPrijmeni = font, .FontSchool = font, .FontDay = font, .FontMonth = font}
    End Function

    <Fact>
    Public Sub FirstStartShowsTemplateOneWithItsPage()
        Dim templates As C_SeznamPagesLabels = New C_PageLabelsEng().GetPagesLabelsAll()
        Dim settings As New clsCfgLabels
        settings.Load("ticketsCFG.xml")

        Assert.True(IO.File.Exists("PagesTickets.xml"))
        Dim last As C_PageLabels = templates.ItemName(settings.Last_Used_ID)
        Assert.Equal("1", last.Page_ID)
        Assert.Same(templates, last.Parent)
        Assert.Equal(New Integer() {210, 300, 20, 5, 350, 250}, _
            {last.PageSizeWidth, last.PageSizeHeight, last.LeftCornerDistanc, last.UpCornerDistanc, last.ColumnsDistanc, last.RowsDistanc})
        Assert.Equal(New Integer() {210, 300, 20, 5, 350, 250}, _
            {settings.PageSizeWidth, settings.PageSizeHeight, settings.LeftCornerDistanc, settings.UpCornerDistanc, settings.ColumnsDistanc, settings.RowsDistanc})
    End Sub

    <Fact>
    Public Sub NewTemplateIsSavedAndRemovedOneDeletedOnUpdate()
        Dim templates As C_SeznamPagesLabels = New C_PageLabelsEng().GetPagesLabelsAll()
        Dim skola As C_PageLabels = NewTemplate("Skola")
        templates.Add(skola)
        Assert.True(skola.Update())

        Dim reloaded As C_SeznamPagesLabels = New C_PageLabelsEng().GetPagesLabelsAll()
        ' A fresh engine reads the file again, so the 7 shows that Update wrote the row and did
        ' not just change the object.
        Assert.Equal(7, reloaded.ItemName("Skola").UpCornerDistanc)

        ' The first Remove only flags it; the row goes when the list is saved.
        reloaded.Remove(reloaded.ItemName("Skola"))
        ' Template 1 and the flagged item both still count until Update commits the removal.
        Assert.Equal(2, reloaded.Count)
        reloaded.Update()
        Assert.Null(reloaded.ItemName("Skola"))
        Assert.Equal(1, New C_PageLabelsEng().GetPagesLabelsAll().Count)
    End Sub

    <Fact>
    Public Sub TakenNameIsRefusedAndParentIsKept()
        Dim templates As C_SeznamPagesLabels = New C_PageLabelsEng().GetPagesLabelsAll()
        Dim one As C_PageLabels = templates.ItemName("1")
        Assert.True(templates.IsUnique(one))
        Assert.Null(templates.ItemName("2"))

        Dim taken As C_PageLabels = NewTemplate("1")
        Assert.False(templates.IsUnique(taken))
        templates.Add(taken)
        Assert.False(taken.Update())
        ' The refused template was never written, so the file still holds template 1 alone.
        Assert.Equal(1, New C_PageLabelsEng().GetPagesLabelsAll().Count)

        Dim other As New C_SeznamPagesLabels
        other.Add(one)
        ' Adding the item to a second list leaves Parent pointing at the first, so an item keeps
        ' the list that first took it.
        Assert.Same(templates, one.Parent)
    End Sub

    <Fact>
    Public Sub FileIsReadOnceAndARowThatCannotBeReadIsLeftOut()
        Dim db As New DBPagesLabel
        db.GetAllRecords()
        Assert.Equal(1, db.GetAllRecords().Tables("PagesLabels").Rows.Count)

        Dim noSchoolFont As C_PageLabels = NewTemplate("Skola")
        noSchoolFont.FontSchool = Nothing
        Dim templates As C_SeznamPagesLabels = New C_PageLabelsEng().GetPagesLabelsAll()
        templates.Add(noSchoolFont)
        Assert.True(noSchoolFont.Update())
        Dim reloaded As C_SeznamPagesLabels = New C_PageLabelsEng().GetPagesLabelsAll()
        ' Update still returns True without a school font, but the reload skips that row and
        ' leaves only template 1.
        Assert.Null(reloaded.ItemName("Skola"))
        Assert.Equal(1, reloaded.Count)
    End Sub

    <Fact>
    Public Sub CancelTakesBackFontsAndDistances()
        Dim template As C_PageLabels = NewTemplate("Skola")
        template.DistancDay = 10
        template.Edit()
        template.FontDay = New Font("Arial", 20)
        template.DistancDay = 30
        template.Cancel()
        Assert.Equal(New Font("Arial", 9), template.FontDay)
        Assert.Equal(10, template.DistancDay)
    End Sub
End Class
