' Lets the user choose a printer and then sets the print document's paper size to the one on that
' printer nearest to the size the document already had. On load, the document's current paper size
' becomes the target and the printer combo is filled. Filling the combo sets its selection, which
' raises SelectedIndexChanged. That handler switches the printer, lists its paper sizes and writes
' the closest one back into DefaultPageSettings.
Imports System.Drawing.Printing

Public Class frmMyPrinterDialog

    Private mvarPrintDoc As PrintDocument
    Private mvarDostupneFormaty As New ArrayList
    ''' <summary>
    ''' Target size for the closest-match search; replaced on Load by the document's own default
    ''' paper size.
    ''' </summary>
    Private mvarRequiredPaperSize As New PaperSize

    ''' <summary>
    ''' Must be assigned before the form loads, because Load and both combo routines dereference it.
    ''' </summary>
    Public Property printDoc() As PrintDocument
        Get
            Return mvarPrintDoc
        End Get
        Set(ByVal value As PrintDocument)
            mvarPrintDoc = value
        End Set
    End Property

    Private Sub PopulateInstalledPrintersCombo()

        '--------------------------------------
        ' Add list of installed printers found
        ' to the combo box.
        '--------------------------------------

        Dim intIndexTiskarny As Integer
        Dim strTiskarny As String
        Dim i As Integer

        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("You have not connected printer !!!")
        Else
            For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
                strTiskarny = PrinterSettings.InstalledPrinters.Item(i)
                ' If no installed printer matches the document's printer, the index stays 0 and
                ' the first printer is selected.
                If (printDoc.PrinterSettings.PrinterName = strTiskarny) Then intIndexTiskarny = i
                cbPrinters.Items.Add(strTiskarny)
            Next
            ' Changing SelectedIndex from -1 raises the selection handler, which loads that
            ' printer's paper sizes.
            cbPrinters.SelectedIndex = intIndexTiskarny
        End If

    End Sub

    Private Sub comboInstalledPrinters_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPrinters.SelectedIndexChanged

        '--------------------------------------
        ' This sub is the event for when the user
        ' selects a printer from the drop down list
        ' when the value is chnaged.
        '--------------------------------------

        Dim intIndexPrinterSize As Integer = -1
        Dim intDifference As Integer
        Dim intPrevioussDifference As Integer = 0
        Dim currPaperSize As PaperSize

        If (cbPrinters.SelectedIndex <> -1) Then
            Dim i As Integer

            pbSearchFormat.Visible = True

            ' The printer name is set first so that PaperSizes below lists the chosen printer's
            ' formats.
            printDoc.PrinterSettings.PrinterName = cbPrinters.Text
            cbPageSizes.Items.Clear()
            cbPageSizes.DisplayMember = "PaperName"

            ' If reading the paper sizes fails, the code waits ten seconds and tries once more
            ' before giving up.
            Try
                pbSearchFormat.Maximum = printDoc.PrinterSettings.PaperSizes.Count - 1
            Catch ex As Exception
                Try
                    Threading.Thread.Sleep(10000)
                    pbSearchFormat.Maximum = printDoc.PrinterSettings.PaperSizes.Count - 1
                Catch err As Exception
                    MsgBox("Not Paper Formats !!!")
                    Return
                End Try
            End Try

            For i = 0 To printDoc.PrinterSettings.PaperSizes.Count - 1

                currPaperSize = printDoc.PrinterSettings.PaperSizes.Item(i)
                cbPageSizes.Items.Add(currPaperSize)
                pbSearchFormat.Value = i

                ' The distance is the sum of the height and width gaps, in hundredths of an inch.
                ' For a target of 827x1169 and a candidate of 850x1100, it is 23+69=92.
                intDifference = Math.Abs(mvarRequiredPaperSize.Height - currPaperSize.Height) + Math.Abs(mvarRequiredPaperSize.Width - currPaperSize.Width)

                ' The first size seeds the best match. Later sizes replace it only when strictly
                ' closer, so on a tie the earliest one stays.
                If i > 0 Then
                    If intDifference < intPrevioussDifference Then
                        intIndexPrinterSize = i
                        intPrevioussDifference = intDifference
                    End If
                Else
                    intIndexPrinterSize = i
                    intPrevioussDifference = intDifference
                End If
            Next

            cbPageSizes.SelectedIndex = intIndexPrinterSize
            currPaperSize = printDoc.PrinterSettings.PaperSizes.Item(intIndexPrinterSize)
            txtSelectedFormat.Text = currPaperSize.ToString
            printDoc.DefaultPageSettings.PaperSize = currPaperSize
            pbSearchFormat.Visible = False
        End If
    End Sub

    Private Sub frmMyPrinterDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The target must be captured before the combo is populated, because populating triggers
        ' the search that reads it.
        mvarRequiredPaperSize = mvarPrintDoc.DefaultPageSettings.PaperSize
        txtRequiredFormat.Text = mvarPrintDoc.DefaultPageSettings.PaperSize.ToString
        PopulateInstalledPrintersCombo()
    End Sub
End Class
