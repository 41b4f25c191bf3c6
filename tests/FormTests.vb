Imports System.Drawing.Printing

Public Class FormTests
    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Using about As New frmOProgramu
            about.Show()
            ' Find also searches nested containers; if either text box is renamed, the returned
            ' array is empty and indexing it throws.
            Assert.Equal("TiskStravenek", about.Controls.Find("txtProgramName", True)(0).Text)
            Assert.Equal(GetType(frmOProgramu).Assembly.GetName.Version.ToString, about.Controls.Find("txtVersion", True)(0).Text)
        End Using
    End Sub

    ' Needs the README's PDF printer: with none the dialog stops on its own message box.
    <Fact>
    Public Sub PrinterDialogSetsTheNearestPaperOnTheDocument()
        Assert.NotEmpty(PrinterSettings.InstalledPrinters)
        Dim doc As New PrintDocument
        ' PaperSize is in hundredths of an inch, so this asks for 8.3 x 11.6 in. That is near A4's
        ' 827 x 1169 but not equal to it, so showing the dialog must replace it on printDoc with
        ' A4.
        doc.DefaultPageSettings.PaperSize = New PaperSize("Požadovaný", 830, 1160)
        Using dialog As New SoltaTix.frmMyPrinterDialog
            dialog.printDoc = doc
            dialog.Show()
            Assert.Equal("A4", doc.DefaultPageSettings.PaperSize.PaperName)
        End Using
    End Sub
End Class
