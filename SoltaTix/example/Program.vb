Imports System.Drawing.Printing
Imports System.Windows.Forms

''' <summary>
''' The short example of SoltaTix's printer dialog: a document that requires A4 gets the printer
''' and the nearest paper size that the user picks.
''' </summary>
Module Program
    Sub Main()
        Dim doc As New PrintDocument
        ' A4 in hundredths of an inch.
        doc.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
        Dim dialog As New SoltaTix.frmMyPrinterDialog
        dialog.printDoc = doc
        If dialog.ShowDialog() = DialogResult.OK Then
            Console.WriteLine("Printer: " & doc.PrinterSettings.PrinterName)
            Console.WriteLine("Paper: " & doc.DefaultPageSettings.PaperSize.ToString)
        End If
    End Sub
End Module
