''' <summary>
''' Round-trips a clsCfgLabels through ticketsCFG.xml in the temporary working folder from
''' InTempFolder. Each scalar set on one instance, from the last used template ID through the page
''' size and corner, column and row distances, must come back equal on a fresh instance after Save
''' then Load. Each of the four fonts must also compare equal, so family, size and style all survive
''' the file.
''' </summary>
Public Class SettingsTests
    Inherits InTempFolder

    <Fact>
    Public Sub SettingsComeBackFromTicketsCfg()
        Dim saved As New clsCfgLabels With {.Last_Used_ID = "Skola", .Address = "Novák Jan", .PageSizeWidth = 148, _
            .PageSizeHeight = 210, .UpCornerDistanc = 3, .LeftCornerDistanc = 4, .ColumnsDistanc = 455, .RowsDistanc = 266, _
            .FontPrijmeni = New Font("Arial", 11, FontStyle.Bold), .FontSchool = New Font("Arial", 7), _
            .FontDay = New Font("Arial", 15, FontStyle.Italic), .FontMonth = New Font("Arial", 9)}
        saved.Save("ticketsCFG.xml")

        Dim loaded As New clsCfgLabels
        loaded.Load("ticketsCFG.xml")
        Assert.Equal(New Object() {"Skola", "Novák Jan", 148, 210, 3, 4, 455, 266}, _
            {loaded.Last_Used_ID, loaded.Address, loaded.PageSizeWidth, loaded.PageSizeHeight, loaded.UpCornerDistanc, _
             loaded.LeftCornerDistanc, loaded.ColumnsDistanc, loaded.RowsDistanc})
        Assert.Equal(saved.FontPrijmeni, loaded.FontPrijmeni)
        Assert.Equal(saved.FontSchool, loaded.FontSchool)
        Assert.Equal(saved.FontDay, loaded.FontDay)
        Assert.Equal(saved.FontMonth, loaded.FontMonth)
    End Sub
End Class
