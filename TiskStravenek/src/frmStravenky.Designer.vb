<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStravenky
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStravenky))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblVerticalDistanc = New System.Windows.Forms.Label
        Me.HScrollBarVerticalDistanc = New System.Windows.Forms.HScrollBar
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblHorizontDistanc = New System.Windows.Forms.Label
        Me.HScrollBarHorizontDistanc = New System.Windows.Forms.HScrollBar
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.lblLeftCorner = New System.Windows.Forms.Label
        Me.lblTopCorner = New System.Windows.Forms.Label
        Me.HScrollLeftCorner = New System.Windows.Forms.HScrollBar
        Me.HScrollBarTopCorner = New System.Windows.Forms.HScrollBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblHeightPage = New System.Windows.Forms.Label
        Me.HScrollBarHeightPage = New System.Windows.Forms.HScrollBar
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblWidthPage = New System.Windows.Forms.Label
        Me.HScrollBarWidthPage = New System.Windows.Forms.HScrollBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnRemoveTemplate = New System.Windows.Forms.Button
        Me.cbTemplates = New System.Windows.Forms.ComboBox
        Me.CSeznamPagesLabelsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnNewUsersPage = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnReceiverDelete = New System.Windows.Forms.Button
        Me.btnReceiverAdd = New System.Windows.Forms.Button
        Me.txtReciever = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSaveSettings = New System.Windows.Forms.Button
        Me.btnPrintReport = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.btnAbout = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpSelection = New System.Windows.Forms.TabPage
        Me.UcDaysInMonthSelector1 = New TiskStravenek.UCDaysInMonthSelector
        Me.UcMonthYearSelector1 = New TiskStravenek.UCMonthYearSelector
        Me.tpSelectStudent = New System.Windows.Forms.TabPage
        Me.ListBox_Clients = New System.Windows.Forms.ListBox
        Me.tpSetting = New System.Windows.Forms.TabPage
        Me.chkWithowtShowing = New System.Windows.Forms.CheckBox
        Me.ChkBLandscape = New System.Windows.Forms.CheckBox
        Me.VScrollBarCount = New System.Windows.Forms.VScrollBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblEnvelopesCount = New System.Windows.Forms.Label
        Me.tpTicket = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.tbFontMonth = New System.Windows.Forms.TextBox
        Me.btnSelectFontMonth = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.tbFontDay = New System.Windows.Forms.TextBox
        Me.btnSelectFontDay = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tbFontSchool = New System.Windows.Forms.TextBox
        Me.btnSelectFontSchool = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.tbFontReceiver = New System.Windows.Forms.TextBox
        Me.btnSelectFontReceiver = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblDistD = New System.Windows.Forms.Label
        Me.HScrollBarD = New System.Windows.Forms.HScrollBar
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblDistC = New System.Windows.Forms.Label
        Me.HScrollBarC = New System.Windows.Forms.HScrollBar
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblDistB = New System.Windows.Forms.Label
        Me.HScrollBarB = New System.Windows.Forms.HScrollBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDistA = New System.Windows.Forms.Label
        Me.HScrollBarA = New System.Windows.Forms.HScrollBar
        Me.PictureBoxTicketDist = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSeznamPagesLabelsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpSelection.SuspendLayout()
        Me.tpSelectStudent.SuspendLayout()
        Me.tpSetting.SuspendLayout()
        Me.tpTicket.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBoxTicketDist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.lblHeightPage)
        Me.GroupBox1.Controls.Add(Me.HScrollBarHeightPage)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblWidthPage)
        Me.GroupBox1.Controls.Add(Me.HScrollBarWidthPage)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.btnRemoveTemplate)
        Me.GroupBox1.Controls.Add(Me.cbTemplates)
        Me.GroupBox1.Controls.Add(Me.btnNewUsersPage)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox6
        '
        Me.GroupBox6.AccessibleDescription = Nothing
        Me.GroupBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.BackgroundImage = Nothing
        Me.GroupBox6.Controls.Add(Me.PictureBox12)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.lblVerticalDistanc)
        Me.GroupBox6.Controls.Add(Me.HScrollBarVerticalDistanc)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.lblHorizontDistanc)
        Me.GroupBox6.Controls.Add(Me.HScrollBarHorizontDistanc)
        Me.GroupBox6.Font = Nothing
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.AccessibleDescription = Nothing
        Me.PictureBox12.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.BackgroundImage = Nothing
        Me.PictureBox12.Font = Nothing
        Me.PictureBox12.ImageLocation = Nothing
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'lblVerticalDistanc
        '
        Me.lblVerticalDistanc.AccessibleDescription = Nothing
        Me.lblVerticalDistanc.AccessibleName = Nothing
        resources.ApplyResources(Me.lblVerticalDistanc, "lblVerticalDistanc")
        Me.lblVerticalDistanc.Name = "lblVerticalDistanc"
        '
        'HScrollBarVerticalDistanc
        '
        Me.HScrollBarVerticalDistanc.AccessibleDescription = Nothing
        Me.HScrollBarVerticalDistanc.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarVerticalDistanc, "HScrollBarVerticalDistanc")
        Me.HScrollBarVerticalDistanc.BackgroundImage = Nothing
        Me.HScrollBarVerticalDistanc.Font = Nothing
        Me.HScrollBarVerticalDistanc.Maximum = 2000
        Me.HScrollBarVerticalDistanc.Name = "HScrollBarVerticalDistanc"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'lblHorizontDistanc
        '
        Me.lblHorizontDistanc.AccessibleDescription = Nothing
        Me.lblHorizontDistanc.AccessibleName = Nothing
        resources.ApplyResources(Me.lblHorizontDistanc, "lblHorizontDistanc")
        Me.lblHorizontDistanc.Name = "lblHorizontDistanc"
        '
        'HScrollBarHorizontDistanc
        '
        Me.HScrollBarHorizontDistanc.AccessibleDescription = Nothing
        Me.HScrollBarHorizontDistanc.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarHorizontDistanc, "HScrollBarHorizontDistanc")
        Me.HScrollBarHorizontDistanc.BackgroundImage = Nothing
        Me.HScrollBarHorizontDistanc.Font = Nothing
        Me.HScrollBarHorizontDistanc.Maximum = 2000
        Me.HScrollBarHorizontDistanc.Name = "HScrollBarHorizontDistanc"
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.PictureBox10)
        Me.GroupBox4.Controls.Add(Me.lblLeftCorner)
        Me.GroupBox4.Controls.Add(Me.lblTopCorner)
        Me.GroupBox4.Controls.Add(Me.HScrollLeftCorner)
        Me.GroupBox4.Controls.Add(Me.HScrollBarTopCorner)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Font = Nothing
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.AccessibleDescription = Nothing
        Me.PictureBox10.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.BackgroundImage = Nothing
        Me.PictureBox10.Font = Nothing
        Me.PictureBox10.ImageLocation = Nothing
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'lblLeftCorner
        '
        Me.lblLeftCorner.AccessibleDescription = Nothing
        Me.lblLeftCorner.AccessibleName = Nothing
        resources.ApplyResources(Me.lblLeftCorner, "lblLeftCorner")
        Me.lblLeftCorner.Name = "lblLeftCorner"
        '
        'lblTopCorner
        '
        Me.lblTopCorner.AccessibleDescription = Nothing
        Me.lblTopCorner.AccessibleName = Nothing
        resources.ApplyResources(Me.lblTopCorner, "lblTopCorner")
        Me.lblTopCorner.Name = "lblTopCorner"
        '
        'HScrollLeftCorner
        '
        Me.HScrollLeftCorner.AccessibleDescription = Nothing
        Me.HScrollLeftCorner.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollLeftCorner, "HScrollLeftCorner")
        Me.HScrollLeftCorner.BackgroundImage = Nothing
        Me.HScrollLeftCorner.Font = Nothing
        Me.HScrollLeftCorner.Maximum = 200
        Me.HScrollLeftCorner.Name = "HScrollLeftCorner"
        '
        'HScrollBarTopCorner
        '
        Me.HScrollBarTopCorner.AccessibleDescription = Nothing
        Me.HScrollBarTopCorner.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarTopCorner, "HScrollBarTopCorner")
        Me.HScrollBarTopCorner.BackgroundImage = Nothing
        Me.HScrollBarTopCorner.Font = Nothing
        Me.HScrollBarTopCorner.Maximum = 200
        Me.HScrollBarTopCorner.Name = "HScrollBarTopCorner"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'lblHeightPage
        '
        Me.lblHeightPage.AccessibleDescription = Nothing
        Me.lblHeightPage.AccessibleName = Nothing
        resources.ApplyResources(Me.lblHeightPage, "lblHeightPage")
        Me.lblHeightPage.Name = "lblHeightPage"
        '
        'HScrollBarHeightPage
        '
        Me.HScrollBarHeightPage.AccessibleDescription = Nothing
        Me.HScrollBarHeightPage.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarHeightPage, "HScrollBarHeightPage")
        Me.HScrollBarHeightPage.BackgroundImage = Nothing
        Me.HScrollBarHeightPage.Font = Nothing
        Me.HScrollBarHeightPage.Maximum = 350
        Me.HScrollBarHeightPage.Name = "HScrollBarHeightPage"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'lblWidthPage
        '
        Me.lblWidthPage.AccessibleDescription = Nothing
        Me.lblWidthPage.AccessibleName = Nothing
        resources.ApplyResources(Me.lblWidthPage, "lblWidthPage")
        Me.lblWidthPage.Name = "lblWidthPage"
        '
        'HScrollBarWidthPage
        '
        Me.HScrollBarWidthPage.AccessibleDescription = Nothing
        Me.HScrollBarWidthPage.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarWidthPage, "HScrollBarWidthPage")
        Me.HScrollBarWidthPage.BackgroundImage = Nothing
        Me.HScrollBarWidthPage.Font = Nothing
        Me.HScrollBarWidthPage.Maximum = 350
        Me.HScrollBarWidthPage.Name = "HScrollBarWidthPage"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'btnRemoveTemplate
        '
        Me.btnRemoveTemplate.AccessibleDescription = Nothing
        Me.btnRemoveTemplate.AccessibleName = Nothing
        resources.ApplyResources(Me.btnRemoveTemplate, "btnRemoveTemplate")
        Me.btnRemoveTemplate.BackgroundImage = Nothing
        Me.btnRemoveTemplate.Font = Nothing
        Me.btnRemoveTemplate.Name = "btnRemoveTemplate"
        Me.btnRemoveTemplate.UseVisualStyleBackColor = True
        '
        'cbTemplates
        '
        Me.cbTemplates.AccessibleDescription = Nothing
        Me.cbTemplates.AccessibleName = Nothing
        Me.cbTemplates.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        resources.ApplyResources(Me.cbTemplates, "cbTemplates")
        Me.cbTemplates.BackgroundImage = Nothing
        Me.cbTemplates.DataSource = Me.CSeznamPagesLabelsBindingSource
        Me.cbTemplates.DisplayMember = "Page_ID"
        Me.cbTemplates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTemplates.Font = Nothing
        Me.cbTemplates.FormattingEnabled = True
        Me.cbTemplates.Name = "cbTemplates"
        '
        'CSeznamPagesLabelsBindingSource
        '
        Me.CSeznamPagesLabelsBindingSource.DataSource = GetType(TiskStravenek.C_SeznamPagesLabels)
        '
        'btnNewUsersPage
        '
        Me.btnNewUsersPage.AccessibleDescription = Nothing
        Me.btnNewUsersPage.AccessibleName = Nothing
        resources.ApplyResources(Me.btnNewUsersPage, "btnNewUsersPage")
        Me.btnNewUsersPage.BackgroundImage = Nothing
        Me.btnNewUsersPage.Font = Nothing
        Me.btnNewUsersPage.Name = "btnNewUsersPage"
        Me.btnNewUsersPage.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.btnReceiverDelete)
        Me.GroupBox3.Controls.Add(Me.btnReceiverAdd)
        Me.GroupBox3.Controls.Add(Me.txtReciever)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btnReceiverDelete
        '
        Me.btnReceiverDelete.AccessibleDescription = Nothing
        Me.btnReceiverDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.btnReceiverDelete, "btnReceiverDelete")
        Me.btnReceiverDelete.BackgroundImage = Nothing
        Me.btnReceiverDelete.Font = Nothing
        Me.btnReceiverDelete.Name = "btnReceiverDelete"
        Me.btnReceiverDelete.UseVisualStyleBackColor = True
        '
        'btnReceiverAdd
        '
        Me.btnReceiverAdd.AccessibleDescription = Nothing
        Me.btnReceiverAdd.AccessibleName = Nothing
        resources.ApplyResources(Me.btnReceiverAdd, "btnReceiverAdd")
        Me.btnReceiverAdd.BackgroundImage = Nothing
        Me.btnReceiverAdd.Font = Nothing
        Me.btnReceiverAdd.Name = "btnReceiverAdd"
        Me.btnReceiverAdd.UseVisualStyleBackColor = True
        '
        'txtReciever
        '
        Me.txtReciever.AccessibleDescription = Nothing
        Me.txtReciever.AccessibleName = Nothing
        resources.ApplyResources(Me.txtReciever, "txtReciever")
        Me.txtReciever.BackgroundImage = Nothing
        Me.txtReciever.Font = Nothing
        Me.txtReciever.Name = "txtReciever"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackgroundImage = Nothing
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = Nothing
        Me.btnCancel.Name = "btnCancel"
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.AccessibleDescription = Nothing
        Me.btnSaveSettings.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSaveSettings, "btnSaveSettings")
        Me.btnSaveSettings.BackgroundImage = Nothing
        Me.btnSaveSettings.Font = Nothing
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.UseVisualStyleBackColor = True
        '
        'btnPrintReport
        '
        Me.btnPrintReport.AccessibleDescription = Nothing
        Me.btnPrintReport.AccessibleName = Nothing
        resources.ApplyResources(Me.btnPrintReport, "btnPrintReport")
        Me.btnPrintReport.BackgroundImage = Nothing
        Me.btnPrintReport.Font = Nothing
        Me.btnPrintReport.Name = "btnPrintReport"
        '
        'btnAbout
        '
        Me.btnAbout.AccessibleDescription = Nothing
        Me.btnAbout.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAbout, "btnAbout")
        Me.btnAbout.BackgroundImage = Nothing
        Me.btnAbout.Font = Nothing
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.tpSelection)
        Me.TabControl1.Controls.Add(Me.tpSelectStudent)
        Me.TabControl1.Controls.Add(Me.tpSetting)
        Me.TabControl1.Controls.Add(Me.tpTicket)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'tpSelection
        '
        Me.tpSelection.AccessibleDescription = Nothing
        Me.tpSelection.AccessibleName = Nothing
        resources.ApplyResources(Me.tpSelection, "tpSelection")
        Me.tpSelection.BackgroundImage = Nothing
        Me.tpSelection.Controls.Add(Me.UcDaysInMonthSelector1)
        Me.tpSelection.Controls.Add(Me.UcMonthYearSelector1)
        Me.tpSelection.Font = Nothing
        Me.tpSelection.Name = "tpSelection"
        Me.tpSelection.UseVisualStyleBackColor = True
        '
        'UcDaysInMonthSelector1
        '
        Me.UcDaysInMonthSelector1.AccessibleDescription = Nothing
        Me.UcDaysInMonthSelector1.AccessibleName = Nothing
        resources.ApplyResources(Me.UcDaysInMonthSelector1, "UcDaysInMonthSelector1")
        Me.UcDaysInMonthSelector1.BackgroundImage = Nothing
        Me.UcDaysInMonthSelector1.Font = Nothing
        Me.UcDaysInMonthSelector1.MonthYear = 24085
        Me.UcDaysInMonthSelector1.Name = "UcDaysInMonthSelector1"
        '
        'UcMonthYearSelector1
        '
        Me.UcMonthYearSelector1.AccessibleDescription = Nothing
        Me.UcMonthYearSelector1.AccessibleName = Nothing
        resources.ApplyResources(Me.UcMonthYearSelector1, "UcMonthYearSelector1")
        Me.UcMonthYearSelector1.BackgroundImage = Nothing
        Me.UcMonthYearSelector1.Font = Nothing
        Me.UcMonthYearSelector1.Name = "UcMonthYearSelector1"
        Me.UcMonthYearSelector1.SelectedMonth = CType(2, Short)
        Me.UcMonthYearSelector1.SelectedYear = 2007
        '
        'tpSelectStudent
        '
        Me.tpSelectStudent.AccessibleDescription = Nothing
        Me.tpSelectStudent.AccessibleName = Nothing
        resources.ApplyResources(Me.tpSelectStudent, "tpSelectStudent")
        Me.tpSelectStudent.BackgroundImage = Nothing
        Me.tpSelectStudent.Controls.Add(Me.ListBox_Clients)
        Me.tpSelectStudent.Controls.Add(Me.GroupBox3)
        Me.tpSelectStudent.Font = Nothing
        Me.tpSelectStudent.Name = "tpSelectStudent"
        Me.tpSelectStudent.UseVisualStyleBackColor = True
        '
        'ListBox_Clients
        '
        Me.ListBox_Clients.AccessibleDescription = Nothing
        Me.ListBox_Clients.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox_Clients, "ListBox_Clients")
        Me.ListBox_Clients.BackgroundImage = Nothing
        Me.ListBox_Clients.Font = Nothing
        Me.ListBox_Clients.FormattingEnabled = True
        Me.ListBox_Clients.Name = "ListBox_Clients"
        Me.ListBox_Clients.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBox_Clients.Sorted = True
        '
        'tpSetting
        '
        Me.tpSetting.AccessibleDescription = Nothing
        Me.tpSetting.AccessibleName = Nothing
        resources.ApplyResources(Me.tpSetting, "tpSetting")
        Me.tpSetting.BackgroundImage = Nothing
        Me.tpSetting.Controls.Add(Me.chkWithowtShowing)
        Me.tpSetting.Controls.Add(Me.ChkBLandscape)
        Me.tpSetting.Controls.Add(Me.VScrollBarCount)
        Me.tpSetting.Controls.Add(Me.Label3)
        Me.tpSetting.Controls.Add(Me.lblEnvelopesCount)
        Me.tpSetting.Controls.Add(Me.GroupBox1)
        Me.tpSetting.Font = Nothing
        Me.tpSetting.Name = "tpSetting"
        Me.tpSetting.UseVisualStyleBackColor = True
        '
        'chkWithowtShowing
        '
        Me.chkWithowtShowing.AccessibleDescription = Nothing
        Me.chkWithowtShowing.AccessibleName = Nothing
        resources.ApplyResources(Me.chkWithowtShowing, "chkWithowtShowing")
        Me.chkWithowtShowing.BackgroundImage = Nothing
        Me.chkWithowtShowing.Font = Nothing
        Me.chkWithowtShowing.Name = "chkWithowtShowing"
        Me.chkWithowtShowing.UseVisualStyleBackColor = True
        '
        'ChkBLandscape
        '
        Me.ChkBLandscape.AccessibleDescription = Nothing
        Me.ChkBLandscape.AccessibleName = Nothing
        resources.ApplyResources(Me.ChkBLandscape, "ChkBLandscape")
        Me.ChkBLandscape.BackgroundImage = Nothing
        Me.ChkBLandscape.Checked = True
        Me.ChkBLandscape.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBLandscape.Font = Nothing
        Me.ChkBLandscape.Name = "ChkBLandscape"
        Me.ChkBLandscape.UseVisualStyleBackColor = True
        '
        'VScrollBarCount
        '
        Me.VScrollBarCount.AccessibleDescription = Nothing
        Me.VScrollBarCount.AccessibleName = Nothing
        resources.ApplyResources(Me.VScrollBarCount, "VScrollBarCount")
        Me.VScrollBarCount.BackgroundImage = Nothing
        Me.VScrollBarCount.Font = Nothing
        Me.VScrollBarCount.Minimum = 1
        Me.VScrollBarCount.Name = "VScrollBarCount"
        Me.VScrollBarCount.Value = 1
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'lblEnvelopesCount
        '
        Me.lblEnvelopesCount.AccessibleDescription = Nothing
        Me.lblEnvelopesCount.AccessibleName = Nothing
        resources.ApplyResources(Me.lblEnvelopesCount, "lblEnvelopesCount")
        Me.lblEnvelopesCount.Name = "lblEnvelopesCount"
        '
        'tpTicket
        '
        Me.tpTicket.AccessibleDescription = Nothing
        Me.tpTicket.AccessibleName = Nothing
        resources.ApplyResources(Me.tpTicket, "tpTicket")
        Me.tpTicket.BackgroundImage = Nothing
        Me.tpTicket.Controls.Add(Me.GroupBox8)
        Me.tpTicket.Controls.Add(Me.GroupBox7)
        Me.tpTicket.Controls.Add(Me.GroupBox2)
        Me.tpTicket.Controls.Add(Me.GroupBox5)
        Me.tpTicket.Controls.Add(Me.Label16)
        Me.tpTicket.Controls.Add(Me.lblDistD)
        Me.tpTicket.Controls.Add(Me.HScrollBarD)
        Me.tpTicket.Controls.Add(Me.Label13)
        Me.tpTicket.Controls.Add(Me.lblDistC)
        Me.tpTicket.Controls.Add(Me.HScrollBarC)
        Me.tpTicket.Controls.Add(Me.Label9)
        Me.tpTicket.Controls.Add(Me.lblDistB)
        Me.tpTicket.Controls.Add(Me.HScrollBarB)
        Me.tpTicket.Controls.Add(Me.Label4)
        Me.tpTicket.Controls.Add(Me.lblDistA)
        Me.tpTicket.Controls.Add(Me.HScrollBarA)
        Me.tpTicket.Controls.Add(Me.PictureBoxTicketDist)
        Me.tpTicket.Font = Nothing
        Me.tpTicket.Name = "tpTicket"
        Me.tpTicket.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.AccessibleDescription = Nothing
        Me.GroupBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.BackgroundImage = Nothing
        Me.GroupBox8.Controls.Add(Me.tbFontMonth)
        Me.GroupBox8.Controls.Add(Me.btnSelectFontMonth)
        Me.GroupBox8.Font = Nothing
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'tbFontMonth
        '
        Me.tbFontMonth.AccessibleDescription = Nothing
        Me.tbFontMonth.AccessibleName = Nothing
        resources.ApplyResources(Me.tbFontMonth, "tbFontMonth")
        Me.tbFontMonth.BackgroundImage = Nothing
        Me.tbFontMonth.Font = Nothing
        Me.tbFontMonth.Name = "tbFontMonth"
        Me.tbFontMonth.ReadOnly = True
        '
        'btnSelectFontMonth
        '
        Me.btnSelectFontMonth.AccessibleDescription = Nothing
        Me.btnSelectFontMonth.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSelectFontMonth, "btnSelectFontMonth")
        Me.btnSelectFontMonth.BackgroundImage = Nothing
        Me.btnSelectFontMonth.Font = Nothing
        Me.btnSelectFontMonth.Name = "btnSelectFontMonth"
        Me.btnSelectFontMonth.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.AccessibleDescription = Nothing
        Me.GroupBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.BackgroundImage = Nothing
        Me.GroupBox7.Controls.Add(Me.tbFontDay)
        Me.GroupBox7.Controls.Add(Me.btnSelectFontDay)
        Me.GroupBox7.Font = Nothing
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'tbFontDay
        '
        Me.tbFontDay.AccessibleDescription = Nothing
        Me.tbFontDay.AccessibleName = Nothing
        resources.ApplyResources(Me.tbFontDay, "tbFontDay")
        Me.tbFontDay.BackgroundImage = Nothing
        Me.tbFontDay.Font = Nothing
        Me.tbFontDay.Name = "tbFontDay"
        Me.tbFontDay.ReadOnly = True
        '
        'btnSelectFontDay
        '
        Me.btnSelectFontDay.AccessibleDescription = Nothing
        Me.btnSelectFontDay.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSelectFontDay, "btnSelectFontDay")
        Me.btnSelectFontDay.BackgroundImage = Nothing
        Me.btnSelectFontDay.Font = Nothing
        Me.btnSelectFontDay.Name = "btnSelectFontDay"
        Me.btnSelectFontDay.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.tbFontSchool)
        Me.GroupBox2.Controls.Add(Me.btnSelectFontSchool)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'tbFontSchool
        '
        Me.tbFontSchool.AccessibleDescription = Nothing
        Me.tbFontSchool.AccessibleName = Nothing
        resources.ApplyResources(Me.tbFontSchool, "tbFontSchool")
        Me.tbFontSchool.BackgroundImage = Nothing
        Me.tbFontSchool.Font = Nothing
        Me.tbFontSchool.Name = "tbFontSchool"
        Me.tbFontSchool.ReadOnly = True
        '
        'btnSelectFontSchool
        '
        Me.btnSelectFontSchool.AccessibleDescription = Nothing
        Me.btnSelectFontSchool.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSelectFontSchool, "btnSelectFontSchool")
        Me.btnSelectFontSchool.BackgroundImage = Nothing
        Me.btnSelectFontSchool.Font = Nothing
        Me.btnSelectFontSchool.Name = "btnSelectFontSchool"
        Me.btnSelectFontSchool.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.tbFontReceiver)
        Me.GroupBox5.Controls.Add(Me.btnSelectFontReceiver)
        Me.GroupBox5.Font = Nothing
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'tbFontReceiver
        '
        Me.tbFontReceiver.AccessibleDescription = Nothing
        Me.tbFontReceiver.AccessibleName = Nothing
        resources.ApplyResources(Me.tbFontReceiver, "tbFontReceiver")
        Me.tbFontReceiver.BackgroundImage = Nothing
        Me.tbFontReceiver.Font = Nothing
        Me.tbFontReceiver.Name = "tbFontReceiver"
        Me.tbFontReceiver.ReadOnly = True
        '
        'btnSelectFontReceiver
        '
        Me.btnSelectFontReceiver.AccessibleDescription = Nothing
        Me.btnSelectFontReceiver.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSelectFontReceiver, "btnSelectFontReceiver")
        Me.btnSelectFontReceiver.BackgroundImage = Nothing
        Me.btnSelectFontReceiver.Font = Nothing
        Me.btnSelectFontReceiver.Name = "btnSelectFontReceiver"
        Me.btnSelectFontReceiver.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Font = Nothing
        Me.Label16.Name = "Label16"
        '
        'lblDistD
        '
        Me.lblDistD.AccessibleDescription = Nothing
        Me.lblDistD.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDistD, "lblDistD")
        Me.lblDistD.Font = Nothing
        Me.lblDistD.Name = "lblDistD"
        '
        'HScrollBarD
        '
        Me.HScrollBarD.AccessibleDescription = Nothing
        Me.HScrollBarD.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarD, "HScrollBarD")
        Me.HScrollBarD.BackgroundImage = Nothing
        Me.HScrollBarD.Font = Nothing
        Me.HScrollBarD.Maximum = 60
        Me.HScrollBarD.Name = "HScrollBarD"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'lblDistC
        '
        Me.lblDistC.AccessibleDescription = Nothing
        Me.lblDistC.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDistC, "lblDistC")
        Me.lblDistC.Font = Nothing
        Me.lblDistC.Name = "lblDistC"
        '
        'HScrollBarC
        '
        Me.HScrollBarC.AccessibleDescription = Nothing
        Me.HScrollBarC.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarC, "HScrollBarC")
        Me.HScrollBarC.BackgroundImage = Nothing
        Me.HScrollBarC.Font = Nothing
        Me.HScrollBarC.Maximum = 50
        Me.HScrollBarC.Name = "HScrollBarC"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'lblDistB
        '
        Me.lblDistB.AccessibleDescription = Nothing
        Me.lblDistB.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDistB, "lblDistB")
        Me.lblDistB.Font = Nothing
        Me.lblDistB.Name = "lblDistB"
        '
        'HScrollBarB
        '
        Me.HScrollBarB.AccessibleDescription = Nothing
        Me.HScrollBarB.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarB, "HScrollBarB")
        Me.HScrollBarB.BackgroundImage = Nothing
        Me.HScrollBarB.Font = Nothing
        Me.HScrollBarB.Maximum = 40
        Me.HScrollBarB.Name = "HScrollBarB"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'lblDistA
        '
        Me.lblDistA.AccessibleDescription = Nothing
        Me.lblDistA.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDistA, "lblDistA")
        Me.lblDistA.Font = Nothing
        Me.lblDistA.Name = "lblDistA"
        '
        'HScrollBarA
        '
        Me.HScrollBarA.AccessibleDescription = Nothing
        Me.HScrollBarA.AccessibleName = Nothing
        resources.ApplyResources(Me.HScrollBarA, "HScrollBarA")
        Me.HScrollBarA.BackgroundImage = Nothing
        Me.HScrollBarA.Font = Nothing
        Me.HScrollBarA.Maximum = 40
        Me.HScrollBarA.Name = "HScrollBarA"
        '
        'PictureBoxTicketDist
        '
        Me.PictureBoxTicketDist.AccessibleDescription = Nothing
        Me.PictureBoxTicketDist.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxTicketDist, "PictureBoxTicketDist")
        Me.PictureBoxTicketDist.BackgroundImage = Nothing
        Me.PictureBoxTicketDist.Font = Nothing
        Me.PictureBoxTicketDist.ImageLocation = Nothing
        Me.PictureBoxTicketDist.Name = "PictureBoxTicketDist"
        Me.PictureBoxTicketDist.TabStop = False
        '
        'frmStravenky
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnPrintReport)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSaveSettings)
        Me.Font = Nothing
        Me.Name = "frmStravenky"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSeznamPagesLabelsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpSelection.ResumeLayout(False)
        Me.tpSelectStudent.ResumeLayout(False)
        Me.tpSetting.ResumeLayout(False)
        Me.tpSetting.PerformLayout()
        Me.tpTicket.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBoxTicketDist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnNewUsersPage As System.Windows.Forms.Button
    Friend WithEvents cbTemplates As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReceiverDelete As System.Windows.Forms.Button
    Friend WithEvents btnReceiverAdd As System.Windows.Forms.Button
    Friend WithEvents txtReciever As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents btnPrintReport As System.Windows.Forms.Button
    Friend WithEvents btnRemoveTemplate As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblHeightPage As System.Windows.Forms.Label
    Friend WithEvents HScrollBarHeightPage As System.Windows.Forms.HScrollBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblWidthPage As System.Windows.Forms.Label
    Friend WithEvents HScrollBarWidthPage As System.Windows.Forms.HScrollBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLeftCorner As System.Windows.Forms.Label
    Friend WithEvents lblTopCorner As System.Windows.Forms.Label
    Friend WithEvents HScrollLeftCorner As System.Windows.Forms.HScrollBar
    Friend WithEvents HScrollBarTopCorner As System.Windows.Forms.HScrollBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblVerticalDistanc As System.Windows.Forms.Label
    Friend WithEvents HScrollBarVerticalDistanc As System.Windows.Forms.HScrollBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblHorizontDistanc As System.Windows.Forms.Label
    Friend WithEvents HScrollBarHorizontDistanc As System.Windows.Forms.HScrollBar
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents CSeznamPagesLabelsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSelection As System.Windows.Forms.TabPage
    Friend WithEvents tpSelectStudent As System.Windows.Forms.TabPage
    Friend WithEvents tpSetting As System.Windows.Forms.TabPage
    Friend WithEvents UcMonthYearSelector1 As TiskStravenek.UCMonthYearSelector
    Friend WithEvents UcDaysInMonthSelector1 As TiskStravenek.UCDaysInMonthSelector
    Friend WithEvents VScrollBarCount As System.Windows.Forms.VScrollBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblEnvelopesCount As System.Windows.Forms.Label
    Friend WithEvents ChkBLandscape As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents tpTicket As System.Windows.Forms.TabPage
    Friend WithEvents PictureBoxTicketDist As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDistA As System.Windows.Forms.Label
    Friend WithEvents HScrollBarA As System.Windows.Forms.HScrollBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblDistB As System.Windows.Forms.Label
    Friend WithEvents HScrollBarB As System.Windows.Forms.HScrollBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblDistD As System.Windows.Forms.Label
    Friend WithEvents HScrollBarD As System.Windows.Forms.HScrollBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblDistC As System.Windows.Forms.Label
    Friend WithEvents HScrollBarC As System.Windows.Forms.HScrollBar
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents tbFontMonth As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectFontMonth As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents tbFontDay As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectFontDay As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbFontSchool As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectFontSchool As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents tbFontReceiver As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectFontReceiver As System.Windows.Forms.Button
    Friend WithEvents chkWithowtShowing As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox_Clients As System.Windows.Forms.ListBox

End Class
