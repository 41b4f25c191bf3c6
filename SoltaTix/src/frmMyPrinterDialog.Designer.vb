<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyPrinterDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyPrinterDialog))
        Me.cbPrinters = New System.Windows.Forms.ComboBox()
        Me.lblTiskarny = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblRequiredFormat = New System.Windows.Forms.Label()
        Me.txtRequiredFormat = New System.Windows.Forms.TextBox()
        Me.lblSelectFormat = New System.Windows.Forms.Label()
        Me.cbPageSizes = New System.Windows.Forms.ComboBox()
        Me.lblSelectedFormat = New System.Windows.Forms.Label()
        Me.txtSelectedFormat = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pbSearchFormat = New System.Windows.Forms.ProgressBar()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbPrinters
        '
        Me.cbPrinters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrinters.FormattingEnabled = True
        resources.ApplyResources(Me.cbPrinters, "cbPrinters")
        Me.cbPrinters.Name = "cbPrinters"
        '
        'lblTiskarny
        '
        resources.ApplyResources(Me.lblTiskarny, "lblTiskarny")
        Me.lblTiskarny.Name = "lblTiskarny"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblRequiredFormat
        '
        resources.ApplyResources(Me.lblRequiredFormat, "lblRequiredFormat")
        Me.lblRequiredFormat.Name = "lblRequiredFormat"
        '
        'txtRequiredFormat
        '
        resources.ApplyResources(Me.txtRequiredFormat, "txtRequiredFormat")
        Me.txtRequiredFormat.Name = "txtRequiredFormat"
        Me.txtRequiredFormat.ReadOnly = True
        '
        'lblSelectFormat
        '
        resources.ApplyResources(Me.lblSelectFormat, "lblSelectFormat")
        Me.lblSelectFormat.Name = "lblSelectFormat"
        '
        'cbPageSizes
        '
        Me.cbPageSizes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbPageSizes, "cbPageSizes")
        Me.cbPageSizes.FormattingEnabled = True
        Me.cbPageSizes.Name = "cbPageSizes"
        '
        'lblSelectedFormat
        '
        resources.ApplyResources(Me.lblSelectedFormat, "lblSelectedFormat")
        Me.lblSelectedFormat.Name = "lblSelectedFormat"
        '
        'txtSelectedFormat
        '
        resources.ApplyResources(Me.txtSelectedFormat, "txtSelectedFormat")
        Me.txtSelectedFormat.Name = "txtSelectedFormat"
        Me.txtSelectedFormat.ReadOnly = True
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'pbSearchFormat
        '
        resources.ApplyResources(Me.pbSearchFormat, "pbSearchFormat")
        Me.pbSearchFormat.Name = "pbSearchFormat"
        Me.pbSearchFormat.Step = 5
        '
        'frmMyPrinterDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ControlBox = False
        Me.Controls.Add(Me.pbSearchFormat)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtSelectedFormat)
        Me.Controls.Add(Me.lblSelectedFormat)
        Me.Controls.Add(Me.cbPageSizes)
        Me.Controls.Add(Me.lblSelectFormat)
        Me.Controls.Add(Me.txtRequiredFormat)
        Me.Controls.Add(Me.lblRequiredFormat)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblTiskarny)
        Me.Controls.Add(Me.cbPrinters)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmMyPrinterDialog"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbPrinters As System.Windows.Forms.ComboBox
    Friend WithEvents lblTiskarny As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblRequiredFormat As System.Windows.Forms.Label
    Friend WithEvents txtRequiredFormat As System.Windows.Forms.TextBox
    Friend WithEvents lblSelectFormat As System.Windows.Forms.Label
    Friend WithEvents cbPageSizes As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectedFormat As System.Windows.Forms.Label
    Friend WithEvents txtSelectedFormat As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbSearchFormat As System.Windows.Forms.ProgressBar
End Class
