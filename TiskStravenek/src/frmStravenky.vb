''' <summary>
''' The main form for printing meal tickets. Its load event checks a license key kept under the
''' current user's registry, then reads the page templates into cbTemplates and restores settings
''' from ticketsCFG.xml and receivers from recievers.xml. Scroll bars hold the layout values in mm
''' (spacings in tenths of a mm), and labels mirror them; FormToTemlate and TemlateToForm copy these
''' values between the form and a C_PageLabels template. For each print or preview run, BeginPrint
''' builds a C_ReportLabels from the form, and every PrintPage event passes its drawing to that
''' object. SaveSettings writes everything back on closing, on Cancel and from its button.
''' </summary>
Public Class frmStravenky
    ''' <summary>
    ''' License state decoded from the registry key in the load event; the About button also reads
    ''' it.
    ''' </summary>
    Public Registered As Boolean
    Public RegisteredCompany As String
    Public RegisterExpiration As DateTime
    Public PokusHack As Boolean
    ''' <summary>
    ''' A plain field without WithEvents, so its print handlers are attached with AddHandler in the
    ''' load event.
    ''' </summary>
    Private report As New ReportDocument
    Private oSeznamSablon As C_SeznamPagesLabels
    Private FontReciever As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
    Private FontSchool As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
    Private FontDay As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
    Private FontMonth As New System.Drawing.Font("Arial", 12, FontStyle.Bold)

    ''' <summary>
    ''' The template the form showed before the current combo change, so its edits can be saved
    ''' before another template is shown.
    ''' </summary>
    Private LastTemplate As C_PageLabels
    Private o_setting As New clsCfgLabels
    ''' <summary>
    ''' Replaced at every BeginPrint, so each run starts again from the first ticked day.
    ''' </summary>
    Private cReportLabels As C_ReportLabels

    Private Sub frmLabels_FormClosing(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                     Handles Me.FormClosing
        ' Saves templates, settings and receivers whenever the form closes.
        SaveSettings()
    End Sub

    Private Sub frmLabels_Load(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles MyBase.Load
        AddHandler report.PrintPage, AddressOf report_PrintPage
        AddHandler report.BeginPrint, AddressOf report_BeginPrint
        Dim PageLabelsEng As New C_PageLabelsEng
        ' The default is next month: both month and year come from the same date shifted by one
        ' month, so in December the year also moves on. Setting them raises ChangedValue, which
        ' redraws the calendar.
        UcMonthYearSelector1.SelectedMonth = Month(DateAdd("m", 1, Now))
        UcMonthYearSelector1.SelectedYear = Year(DateAdd("m", 1, Now))

        Dim Zamek As String
        ' The major assembly version is part of the subkey name, so each major version keeps its
        ' own key.
        Zamek = "PrintTickets" & _
                   System.Reflection.Assembly.GetExecutingAssembly().GetName.Version.Major.ToString

        Dim Klic As String
        Dim RegKey As Microsoft.Win32.RegistryKey
        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\" & Zamek, True)
        ' First start: creates the subkey and stores a trial key that expires one month from now.
        If RegKey Is Nothing Then
            RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
            RegKey.CreateSubKey(Zamek)
            ' Plain key: expiry as yyMMdd (6 characters), registered flag "0", then "Unregistered"
            ' padded by LSet to 20 characters, 27 in all.
            Klic = Format(DateAdd("m", 1, Now), "yyMMdd") & "0" & LSet("Unregistered", 20)
            ' Appends copies of the characters at positions 3, 12 and 7 as check characters,
            ' giving 30.
            Klic = Klic & Klic.Substring(3, 1) & Klic.Substring(12, 1) & Klic.Substring(7, 1)
            ' Stores the key encoded: each of the 30 character codes is raised by one, then the
            ' string is reversed.
            For I As Integer = 0 To 29
                Klic = Klic.Substring(0, I) & Chr(Asc(Klic.Substring(I, 1)) + 1) & Klic.Substring(I + 1)
            Next
            Klic = StrReverse(Klic)
            RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\" & Zamek, True)
            RegKey.SetValue("AplikaceCode", Klic)
        End If
        ' Reopened on every start, so a new key and an existing key are read by the same path.
        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\" & Zamek, True)
        Klic = RegKey.GetValue("AplikaceCode")
        ' Undoes the encoding in reverse order: reverse the string, then lower each character code
        ' by one.
        Klic = StrReverse(Klic)
        For I As Integer = 0 To 29
            Klic = Klic.Substring(0, I) & Chr(Asc(Klic.Substring(I, 1)) - 1) & Klic.Substring(I + 1)
        Next
        ' Rebuilds the yyMMdd digits as day.month.year text, which is converted implicitly to a
        ' DateTime under the current culture.
        RegisterExpiration = Klic.Substring(4, 2) & "." & Klic.Substring(2, 2) & "." & Klic.Substring(0, 2)
        ' Character 6 is the flag; only "1" counts as registered.
        Registered = Klic.Substring(6, 1) = "1"
        ' Characters 7 to 26 hold the 20-character company name, padding included.
        RegisteredCompany = Klic.Substring(7, 20)
        ' The three trailing characters must equal the characters at 3, 12 and 7 again; any
        ' difference shows a message and End stops the application at once.
        PokusHack = Klic.Substring(3, 1) & Klic.Substring(12, 1) & Klic.Substring(7, 1) <> Klic.Substring(27, 3)
        If PokusHack Then
            MsgBox("Pokus o neautorizovanou změnu licenčního klíče !!!")
            End
        End If
        ' An unregistered copy stops once its expiry has passed; otherwise it shows a trial notice
        ' and goes on.
        If (Not Registered) Then
            If Now > RegisterExpiration Then
                MsgBox("Vypršela Vám 30-ti denní zkušební doba. Musíte se zaregistrovat !!!")
                End
            End If
            MsgBox("Máte 30-ti denní verzi programu !!!") 'informace o zkušební verzi!
        End If

        'Vyčte seznam šablon z databáze()
        oSeznamSablon = PageLabelsEng.GetPagesLabelsAll

        'Nahraje hodnoty do ComboBoxu s šablonami
        cbTemplates.DataSource = oSeznamSablon

        'Načte konfigurační soubor 
        o_setting.Load("ticketsCFG.xml")

        'Zobrazí hodnoty z konfiguračního souboru do formuláře
        cbTemplates.SelectedItem = oSeznamSablon.ItemName(o_setting.Last_Used_ID)
        ' Runs after the template selection above, so these values from the settings file override
        ' page values that selecting the template put on the form. Spacing labels show tenths of a
        ' mm as mm: 350 shows as 35.
        lblWidthPage.Text = o_setting.PageSizeWidth
        HScrollBarWidthPage.Value = o_setting.PageSizeWidth
        lblHeightPage.Text = o_setting.PageSizeHeight
        HScrollBarHeightPage.Value = o_setting.PageSizeHeight
        lblTopCorner.Text = o_setting.UpCornerDistanc
        HScrollBarTopCorner.Value = o_setting.UpCornerDistanc
        lblLeftCorner.Text = o_setting.LeftCornerDistanc
        HScrollLeftCorner.Value = o_setting.LeftCornerDistanc
        HScrollBarVerticalDistanc.Value = o_setting.RowsDistanc
        lblVerticalDistanc.Text = o_setting.RowsDistanc / 10
        HScrollBarHorizontDistanc.Value = o_setting.ColumnsDistanc
        lblHorizontDistanc.Text = o_setting.ColumnsDistanc / 10
        txtReciever.Text = o_setting.Address

        Try
            ' Shows the current font fields, which selecting a template above may already have
            ' replaced.
            tbFontReceiver.Text = FontReciever.ToString()
        Catch ex As Exception
        End Try
        Try
            tbFontSchool.Text = FontSchool.ToString()
        Catch ex As Exception
        End Try
        Try
            tbFontDay.Text = FontDay.ToString()
        Catch ex As Exception
        End Try
        Try
            tbFontMonth.Text = FontMonth.ToString()
        Catch ex As Exception
        End Try

        'Načtení hodnot příjemců
        Dim DsReceivers As New DataSet
        ' With no receiver file, Load ends here; this is its last step, so nothing else is
        ' skipped.
        Dim FiReceivers As New IO.FileInfo("recievers.xml")
        If Not FiReceivers.Exists Then
            Exit Sub
        End If
        DsReceivers.ReadXml("recievers.xml")
        Dim DtReceivers As DataTable
        DtReceivers = DsReceivers.Tables("Receivers")
        Dim DrReceivers As DataRow
        Try
            ' Each row's Receiver column becomes one list entry. Errors such as a missing table
            ' are swallowed, and the list keeps whatever was added before the error.
            For Each DrReceivers In DtReceivers.Rows
                ListBox_Clients.Items.Add(DrReceivers("Receiver"))
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSelectFontReceiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFontReceiver.Click
        FontDialog1.Font = FontReciever
        ' The dialog opens on the current font. On any result other than None its Font is taken,
        ' and after Cancel that is still the font set before it opened.
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.None Then
            FontReciever = FontDialog1.Font
        End If
        tbFontReceiver.Text = FontReciever.ToString()
    End Sub

    Private Sub btnSelectFontSchool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFontSchool.Click
        FontDialog1.Font = FontSchool
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.None Then
            FontSchool = FontDialog1.Font
        End If
        tbFontSchool.Text = FontSchool.ToString()
    End Sub

    Private Sub btnSelectFontDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFontDay.Click
        FontDialog1.Font = FontDay
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.None Then
            FontDay = FontDialog1.Font
        End If
        tbFontDay.Text = FontDay.ToString()
    End Sub

    Private Sub btnSelectFontMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFontMonth.Click
        FontDialog1.Font = FontMonth
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.None Then
            FontMonth = FontDialog1.Font
        End If
        tbFontMonth.Text = FontMonth.ToString()
    End Sub

    Private Sub cbTemplates_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTemplates.MouseCaptureChanged
        ' Records the template shown before the user's click can change the selection, so
        ' SelectedIndexChanged knows which template to save.
        LastTemplate = cbTemplates.SelectedItem

    End Sub
    Private Sub cbTemplates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTemplates.SelectedIndexChanged
        ' Copies the form into the template being left and saves it if changed. If its Update
        ' fails, the selection returns to that template and the form keeps its values.
        If Not LastTemplate Is Nothing Then
            FormToTemlate(LastTemplate)
            If LastTemplate.Dirty Then
                If Not LastTemplate.Update Then
                    cbTemplates.SelectedItem = LastTemplate
                    Exit Sub
                End If
            End If
        End If
        If Not cbTemplates.SelectedItem Is Nothing Then
            ' Loads the newly chosen template into the form and makes it the one to save on the
            ' next switch.
            TemlateToForm(CType(cbTemplates.SelectedItem, C_PageLabels))
            LastTemplate = cbTemplates.SelectedItem

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Settings are saved here because End stops the application at once, so a closing event is
        ' not relied on to save them.
        SaveSettings()
        End
    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        Dim FrmAbout As New frmOProgramu
        ' Fills the About form with the company and registration state decoded at load.
        FrmAbout.txtLicencion.Text = RegisteredCompany
        If Registered Then
            FrmAbout.txtOLicenci.Text = "Máte licenci registrovanou na firmu : " & RegisteredCompany
        Else
            FrmAbout.txtOLicenci.Text = "Máte neregistrovanou zkušební verzi programu."
        End If
        FrmAbout.ShowDialog()
    End Sub

    Private Sub HScrollBarWidthPage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBarWidthPage.ValueChanged
        ' The scroll bar holds the page width in mm; the label only mirrors it.
        lblWidthPage.Text = HScrollBarWidthPage.Value
    End Sub

    Private Sub HScrollBarHeightPage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBarHeightPage.ValueChanged
        lblHeightPage.Text = HScrollBarHeightPage.Value

    End Sub

    Private Sub HScrollBarTopCorner_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBarTopCorner.ValueChanged
        lblTopCorner.Text = HScrollBarTopCorner.Value

    End Sub
    Private Sub HScrollLeftCorner_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollLeftCorner.ValueChanged
        lblLeftCorner.Text = HScrollLeftCorner.Value

    End Sub
    Private Sub HScrollBarVerticalDistanc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBarVerticalDistanc.ValueChanged
        ' Shows the spacing, held in tenths of a mm, as mm: 250 shows as 25.
        lblVerticalDistanc.Text = (HScrollBarVerticalDistanc.Value / 10)

    End Sub

    Private Sub HScrollBarHorizontDistanc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBarHorizontDistanc.ValueChanged
        lblHorizontDistanc.Text = (HScrollBarHorizontDistanc.Value / 10)

    End Sub
    Private Sub VScrollBarCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollBarCount.ValueChanged
        ' The count shown here becomes the number of copies in btnPrintReport_Click.
        lblEnvelopesCount.Text = VScrollBarCount.Value
    End Sub
    Private Sub cbReceivers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ListBox_Clients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_Clients.SelectedIndexChanged
        ' Selecting a receiver puts its name into txtReciever, which BeginPrint reads as the
        ' receiver to print.
        If ListBox_Clients.SelectedItem Is Nothing Then
            txtReciever.Text = ""
        Else
            txtReciever.Text = ListBox_Clients.SelectedItem.ToString
        End If
    End Sub

    Private Sub btnReceiverAdd_Click(sender As Object, e As EventArgs) Handles btnReceiverAdd.Click
        ' Adds the typed name as it stands, so the same name can be added more than once.
        ListBox_Clients.Items.Add(txtReciever.Text)
    End Sub


    Private Sub btnReceiverDelete_Click(sender As Object, e As EventArgs) Handles btnReceiverDelete.Click
        ' Removes the first entry equal to the typed text; if none matches, the list stays as it
        ' is.
        ListBox_Clients.Items.Remove(txtReciever.Text)
    End Sub

    Private Sub btnNewUsersPage_Click(sender As Object, e As EventArgs) Handles btnNewUsersPage.Click
        Dim oSablona As New C_PageLabels
        With oSablona
            .IsNew = True
            ' A new template needs a name that is not empty and not used by another template;
            ' otherwise nothing is added.
            .Page_ID = InputBox("Get Unique Template Name (zadej unikátní název):")
            If String.IsNullOrEmpty(.Page_ID) Then
                MsgBox("Use String Not Empty !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not oSeznamSablon.IsUnique(oSablona) Then
                MsgBox("String Is Not Unique !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The form's values go into the template before Add, and Add sets its Parent through
            ' InsertItem. Update then saves it, and selecting it first saves the template that was
            ' shown before.
            FormToTemlate(oSablona)
            oSeznamSablon.Add(oSablona)
            oSablona.Update()
            cbTemplates.SelectedItem = oSablona
        End With
    End Sub

    Private Sub btnSaveSettings_Click(sender As Object, e As EventArgs) Handles btnSaveSettings.Click
        SaveSettings()
    End Sub

    Private Sub btnRemoveTemplate_Click(sender As Object, e As EventArgs) Handles btnRemoveTemplate.Click
        ' At least one template must stay. Remove only flags the template as deleted; it leaves
        ' the list when the list's Update runs in SaveSettings.
        If oSeznamSablon.Count < 2 Then
            MsgBox("It is Last template !!!", MsgBoxStyle.Information)
            Exit Sub
        End If
        oSeznamSablon.Remove(cbTemplates.SelectedItem)
    End Sub

    Private Sub btnPrintReport_Click(sender As Object, e As EventArgs) Handles btnPrintReport.Click
        With report
            .DocumentName = "Tisk štítků"
        End With

        Dim DlgPreview As New PrintPreviewDialog
        DlgPreview.Document = report
        DlgPreview.WindowState = FormWindowState.Maximized
        If ChkBLandscape.Checked Then
            ' The scroll bars hold mm, and PaperSize wants hundredths of an inch: 210 mm gives
            ' 826.77, converted to 827. Both branches set the same size and differ only in
            ' Landscape.
            DlgPreview.Document.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Stránka A4", HScrollBarWidthPage.Value * 100 / 25.4, HScrollBarHeightPage.Value * 100 / 25.4)
            DlgPreview.Document.DefaultPageSettings.Landscape = True
        Else
            DlgPreview.Document.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Stránka A4", HScrollBarWidthPage.Value * 100 / 25.4, HScrollBarHeightPage.Value * 100 / 25.4)
            DlgPreview.Document.DefaultPageSettings.Landscape = False
        End If
        DlgPreview.Document.DocumentName = "Tisk Stravenek"
        DlgPreview.Name = "Tisk stravenek"
        ' The number of copies is set on the printer settings before either printing or preview.
        DlgPreview.Document.DefaultPageSettings.PrinterSettings.Copies = CShort(VScrollBarCount.Value)
        ' More than one selected receiver can only be printed without preview, so the user is
        ' offered to switch the preview off.
        If ListBox_Clients.SelectedItems.Count > 1 Then
            If MsgBox("Máte vybráno více strávníku, ale pro hromadný tisk musíte mít vypnutý náhled. Chcete ho teď vypnout ?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                chkWithowtShowing.Checked = True
            End If
        End If
        If chkWithowtShowing.Checked Then
            ' With no receiver selected, one run prints the current txtReciever. Otherwise each
            ' selected name is written to txtReciever before its own run, because BeginPrint takes
            ' the receiver from that box.
            If ListBox_Clients.SelectedItems.Count = 0 Then report.Print()
            For Each oRecv As Object In ListBox_Clients.SelectedItems
                txtReciever.Text = oRecv.ToString
                report.Print()
            Next
        Else
            ' The document's print controller is kept and put back after the preview, so later
            ' Print calls use the controller the report had before.
            Dim oPrintController As System.Drawing.Printing.PrintController = report.PrintController
            DlgPreview.ShowDialog()
            report.PrintController = oPrintController
        End If
        DlgPreview.Dispose()

    End Sub
    Private Sub report_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Drawing and paging are left to the object that BeginPrint built for this run.
        cReportLabels.PrintPage(e)

    End Sub
    Private Sub report_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        'Prideleni paramtru do tridy pro tisk
        cReportLabels = New C_ReportLabels
        cReportLabels.Receiver = txtReciever.Text
        ' The canteen name printed on each ticket is the combo text of the selected template.
        cReportLabels.NazevJidelny = cbTemplates.Text
        cReportLabels.LeftMargin = HScrollLeftCorner.Value
        cReportLabels.TopMargin = HScrollBarTopCorner.Value
        cReportLabels.HorizontDistanc = HScrollBarHorizontDistanc.Value
        cReportLabels.VerticalDistanc = HScrollBarVerticalDistanc.Value

        ' The calendar control itself is passed, so the ticked days are read when the pages are
        ' drawn.
        cReportLabels.SeznamDni = UcDaysInMonthSelector1

        cReportLabels.FontReciever = FontReciever
        cReportLabels.FontSchool = FontSchool
        cReportLabels.FontDay = FontDay
        cReportLabels.FontMonth = FontMonth

        ' Scroll bars A to D give each text line's offset in mm from the top of a ticket.
        cReportLabels.DistancSchool = HScrollBarA.Value
        cReportLabels.DistancPrijmeni = HScrollBarB.Value
        cReportLabels.DistancDay = HScrollBarC.Value
        cReportLabels.DistancMonth = HScrollBarD.Value

        cReportLabels.ReportDokument = report
    End Sub

    Private Function FormToTemlate(ByRef tmpSablona As C_PageLabels) As Boolean
        ' Edit is called only when the template is not already dirty, so an edit in progress is
        ' not started again.
        If Not tmpSablona.Dirty Then
            tmpSablona.Edit()
        End If
        tmpSablona.Address = txtReciever.Text
        ' Label texts mirror the scroll bars and are converted to numbers implicitly.
        tmpSablona.PageSizeHeight = lblHeightPage.Text
        tmpSablona.PageSizeWidth = lblWidthPage.Text
        tmpSablona.LeftCornerDistanc = lblLeftCorner.Text
        tmpSablona.UpCornerDistanc = lblTopCorner.Text
        tmpSablona.ColumnsDistanc = HScrollBarHorizontDistanc.Value
        tmpSablona.RowsDistanc = HScrollBarVerticalDistanc.Value


        tmpSablona.DistancPrijmeni = HScrollBarB.Value
        tmpSablona.DistancSchool = HScrollBarA.Value
        tmpSablona.DistancDay = HScrollBarC.Value
        tmpSablona.DistancMonth = HScrollBarD.Value

        tmpSablona.FontPrijmeni = FontReciever
        tmpSablona.FontSchool = FontSchool
        tmpSablona.FontDay = FontDay
        tmpSablona.FontMonth = FontMonth

        tmpSablona.Landscape = ChkBLandscape.Checked
        tmpSablona.WithowtShowing = chkWithowtShowing.Checked
    End Function
    ''' <summary>
    ''' Sets both each label and its scroll bar. A template value outside a bar's Minimum to Maximum
    ''' range makes the Value assignment throw.
    ''' </summary>
    Private Function TemlateToForm(ByRef tmpSablona As C_PageLabels) As Boolean
        lblHeightPage.Text = tmpSablona.PageSizeHeight
        HScrollBarHeightPage.Value = tmpSablona.PageSizeHeight

        lblWidthPage.Text = tmpSablona.PageSizeWidth
        HScrollBarWidthPage.Value = tmpSablona.PageSizeWidth
        lblLeftCorner.Text = tmpSablona.LeftCornerDistanc
        HScrollLeftCorner.Value = tmpSablona.LeftCornerDistanc
        lblTopCorner.Text = tmpSablona.UpCornerDistanc
        HScrollBarTopCorner.Value = tmpSablona.UpCornerDistanc
        lblHorizontDistanc.Text = (tmpSablona.ColumnsDistanc / 10)
        HScrollBarHorizontDistanc.Value = tmpSablona.ColumnsDistanc
        lblVerticalDistanc.Text = (tmpSablona.RowsDistanc / 10)
        HScrollBarVerticalDistanc.Value = tmpSablona.RowsDistanc
        lblDistA.Text = tmpSablona.DistancSchool
        HScrollBarA.Value = tmpSablona.DistancSchool
        lblDistB.Text = tmpSablona.DistancPrijmeni
        HScrollBarB.Value = tmpSablona.DistancPrijmeni
        lblDistC.Text = tmpSablona.DistancDay
        HScrollBarC.Value = tmpSablona.DistancDay
        lblDistD.Text = tmpSablona.DistancMonth
        HScrollBarD.Value = tmpSablona.DistancMonth
        ' The form's font fields take the template's fonts, so later printing and saving use them.
        FontReciever = tmpSablona.FontPrijmeni
        FontSchool = tmpSablona.FontSchool
        FontDay = tmpSablona.FontDay
        FontMonth = tmpSablona.FontMonth
        ChkBLandscape.Checked = tmpSablona.Landscape
        chkWithowtShowing.Checked = tmpSablona.WithowtShowing
        tbFontReceiver.Text = FontReciever.ToString
        txtReciever.Text = tmpSablona.Address
        Try
            tbFontSchool.Text = FontSchool.ToString()
            tbFontDay.Text = FontDay.ToString()
            tbFontMonth.Text = FontMonth.ToString()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Order matters. The form goes into the selected template first, so the list's Update saves
    ''' it; that Update also drops templates flagged deleted.
    ''' </summary>
    Private Sub SaveSettings()
        'Ulozit radek - Take actual data from Form (nahodit aktualni data ze formuláře)
        Dim tmpSablona As C_PageLabels = cbTemplates.SelectedItem
        FormToTemlate(tmpSablona)

        'Ulozi vsechny zmenene radky. (For exite add and delete Rows)
        oSeznamSablon.Update()

        o_setting.Address = Trim(txtReciever.Text)
        o_setting.PageSizeHeight = HScrollBarHeightPage.Value
        o_setting.PageSizeWidth = HScrollBarWidthPage.Value
        o_setting.ColumnsDistanc = HScrollBarHorizontDistanc.Value
        o_setting.RowsDistanc = HScrollBarVerticalDistanc.Value
        ' The combo text is stored, and Load looks it up again as a Page_ID through ItemName.
        o_setting.Last_Used_ID = cbTemplates.Text
        o_setting.UpCornerDistanc = HScrollBarTopCorner.Value
        o_setting.LeftCornerDistanc = HScrollLeftCorner.Value
        o_setting.FontPrijmeni = FontReciever
        o_setting.FontSchool = FontSchool
        o_setting.FontDay = FontDay
        o_setting.FontMonth = FontMonth
        o_setting.Save("ticketsCFG.xml")

        'Uložení hodnot příjemců
        Dim DsReceivers As New DataSet
        ' The receivers are written as a table Receivers with one column Receiver, the shape that
        ' the load event reads back.
        DsReceivers.Tables.Add("Receivers").AcceptChanges()
        Dim DtReceivers As DataTable
        DtReceivers = DsReceivers.Tables("Receivers")
        DtReceivers.Columns.Add("Receiver")
        Dim DrReceivers As DataRow
        For Each oPrijemce As Object In ListBox_Clients.Items
            DrReceivers = DtReceivers.NewRow
            DtReceivers.Rows.Add(DrReceivers)
            DrReceivers("Receiver") = oPrijemce
        Next
        DsReceivers.WriteXml("recievers.xml")
    End Sub

    Private Sub UcMonthYearSelector1_ChangedValue() Handles UcMonthYearSelector1.ChangedValue
        ' Encodes the month as year * 12 + month, e.g. year 2000, month 3 gives 24003.
        ' DrawMonthCalendar decodes it as (24003 - 1) \ 12 = 2000 and 24002 Mod 12 + 1 = 3.
        ' Redrawing clears every tick.
        UcDaysInMonthSelector1.DrawMonthCalendar(UcMonthYearSelector1.SelectedYear * 12 + UcMonthYearSelector1.SelectedMonth)
    End Sub

    Private Sub HScrollBarA_ValueChanged(sender As Object, e As EventArgs) Handles HScrollBarA.ValueChanged
        ' Mirrors the mm offset of line A; the labels B to D below work the same way.
        lblDistA.Text = HScrollBarA.Value
    End Sub

    Private Sub HScrollBarB_ValueChanged(sender As Object, e As EventArgs) Handles HScrollBarB.ValueChanged
        lblDistB.Text = HScrollBarB.Value
    End Sub

    Private Sub HScrollBarC_ValueChanged(sender As Object, e As EventArgs) Handles HScrollBarC.ValueChanged
        lblDistC.Text = HScrollBarC.Value
    End Sub

    Private Sub HScrollBarD_ValueChanged(sender As Object, e As EventArgs) Handles HScrollBarD.ValueChanged
        lblDistD.Text = HScrollBarD.Value

    End Sub

    Private Sub UcMonthYearSelector1_Load(sender As Object, e As EventArgs)

    End Sub
End Class
