<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmHistory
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tmrNongol2 = New System.Windows.Forms.Timer(Me.components)
        Me.dgvTotal = New System.Windows.Forms.DataGridView()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.cmbFont = New System.Windows.Forms.ComboBox()
        Me.nupHalaman = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblJmlhHalaman = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnPageSetup = New System.Windows.Forms.Button()
        Me.btnZommOut = New System.Windows.Forms.Button()
        Me.btnZoomIn = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlHalaman = New System.Windows.Forms.Panel()
        Me.pnlPrintControl = New System.Windows.Forms.Panel()
        Me.pnlPrint = New System.Windows.Forms.Panel()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.tmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnReprintReceipt = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbPayment = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.dgvHistory = New System.Windows.Forms.DataGridView()
        Me.dtpAwal = New System.Windows.Forms.DateTimePicker()
        Me.dtpAkhir = New System.Windows.Forms.DateTimePicker()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.lblPeriode = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.PrintReceipt = New System.Drawing.Printing.PrintDocument()
        CType(Me.dgvTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHalaman, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHalaman.SuspendLayout()
        Me.pnlPrintControl.SuspendLayout()
        Me.pnlPrint.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrNongol2
        '
        '
        'dgvTotal
        '
        Me.dgvTotal.AllowUserToAddRows = False
        Me.dgvTotal.AllowUserToDeleteRows = False
        Me.dgvTotal.AllowUserToResizeColumns = False
        Me.dgvTotal.AllowUserToResizeRows = False
        Me.dgvTotal.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTotal.ColumnHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTotal.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvTotal.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTotal.Location = New System.Drawing.Point(22, 312)
        Me.dgvTotal.MultiSelect = False
        Me.dgvTotal.Name = "dgvTotal"
        Me.dgvTotal.RowHeadersVisible = False
        Me.dgvTotal.RowTemplate.Height = 24
        Me.dgvTotal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTotal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTotal.Size = New System.Drawing.Size(178, 32)
        Me.dgvTotal.TabIndex = 103
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        Me.PageSetupDialog1.EnableMetric = True
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowCurrentPage = True
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'cmbFont
        '
        Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFont.DropDownWidth = 300
        Me.cmbFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Location = New System.Drawing.Point(6, 5)
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(137, 21)
        Me.cmbFont.TabIndex = 9
        '
        'nupHalaman
        '
        Me.nupHalaman.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHalaman.ForeColor = System.Drawing.Color.Black
        Me.nupHalaman.Location = New System.Drawing.Point(43, 1)
        Me.nupHalaman.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nupHalaman.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupHalaman.Name = "nupHalaman"
        Me.nupHalaman.Size = New System.Drawing.Size(38, 26)
        Me.nupHalaman.TabIndex = 50
        Me.nupHalaman.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHalaman.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(87, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 20)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "/"
        '
        'lblJmlhHalaman
        '
        Me.lblJmlhHalaman.AutoSize = True
        Me.lblJmlhHalaman.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJmlhHalaman.ForeColor = System.Drawing.Color.Black
        Me.lblJmlhHalaman.Location = New System.Drawing.Point(104, 4)
        Me.lblJmlhHalaman.Name = "lblJmlhHalaman"
        Me.lblJmlhHalaman.Size = New System.Drawing.Size(18, 20)
        Me.lblJmlhHalaman.TabIndex = 51
        Me.lblJmlhHalaman.Text = "1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(5, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 20)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "Hal"
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(342, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(55, 30)
        Me.btnPrint.TabIndex = 59
        Me.btnPrint.Text = "PRINT"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnPageSetup
        '
        Me.btnPageSetup.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnPageSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPageSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPageSetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPageSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPageSetup.ForeColor = System.Drawing.Color.White
        Me.btnPageSetup.Location = New System.Drawing.Point(260, 0)
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Size = New System.Drawing.Size(81, 30)
        Me.btnPageSetup.TabIndex = 58
        Me.btnPageSetup.Text = "Page Setup"
        Me.btnPageSetup.UseVisualStyleBackColor = False
        '
        'btnZommOut
        '
        Me.btnZommOut.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnZommOut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnZommOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZommOut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnZommOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZommOut.ForeColor = System.Drawing.Color.White
        Me.btnZommOut.Location = New System.Drawing.Point(224, 0)
        Me.btnZommOut.Name = "btnZommOut"
        Me.btnZommOut.Size = New System.Drawing.Size(30, 30)
        Me.btnZommOut.TabIndex = 57
        Me.btnZommOut.Text = "+"
        Me.btnZommOut.UseVisualStyleBackColor = False
        '
        'btnZoomIn
        '
        Me.btnZoomIn.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnZoomIn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnZoomIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZoomIn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnZoomIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomIn.ForeColor = System.Drawing.Color.White
        Me.btnZoomIn.Location = New System.Drawing.Point(148, 0)
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.Size = New System.Drawing.Size(30, 30)
        Me.btnZoomIn.TabIndex = 56
        Me.btnZoomIn.Text = "-"
        Me.btnZoomIn.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(180, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 15)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "zoom"
        '
        'pnlHalaman
        '
        Me.pnlHalaman.Controls.Add(Me.nupHalaman)
        Me.pnlHalaman.Controls.Add(Me.Label11)
        Me.pnlHalaman.Controls.Add(Me.lblJmlhHalaman)
        Me.pnlHalaman.Controls.Add(Me.Label12)
        Me.pnlHalaman.Location = New System.Drawing.Point(510, 2)
        Me.pnlHalaman.Name = "pnlHalaman"
        Me.pnlHalaman.Size = New System.Drawing.Size(125, 26)
        Me.pnlHalaman.TabIndex = 54
        '
        'pnlPrintControl
        '
        Me.pnlPrintControl.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlPrintControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPrintControl.Controls.Add(Me.btnPrint)
        Me.pnlPrintControl.Controls.Add(Me.btnPageSetup)
        Me.pnlPrintControl.Controls.Add(Me.btnZommOut)
        Me.pnlPrintControl.Controls.Add(Me.btnZoomIn)
        Me.pnlPrintControl.Controls.Add(Me.Label13)
        Me.pnlPrintControl.Controls.Add(Me.pnlHalaman)
        Me.pnlPrintControl.Controls.Add(Me.cmbFont)
        Me.pnlPrintControl.Location = New System.Drawing.Point(3, 3)
        Me.pnlPrintControl.Name = "pnlPrintControl"
        Me.pnlPrintControl.Size = New System.Drawing.Size(643, 32)
        Me.pnlPrintControl.TabIndex = 97
        '
        'pnlPrint
        '
        Me.pnlPrint.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.pnlPrint.Controls.Add(Me.pnlPrintControl)
        Me.pnlPrint.Controls.Add(Me.PrintPreviewControl1)
        Me.pnlPrint.Location = New System.Drawing.Point(227, 201)
        Me.pnlPrint.Name = "pnlPrint"
        Me.pnlPrint.Size = New System.Drawing.Size(824, 163)
        Me.pnlPrint.TabIndex = 102
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(42, 66)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(216, 77)
        Me.PrintPreviewControl1.TabIndex = 96
        Me.PrintPreviewControl1.Zoom = 0.5R
        '
        'tmrNongol
        '
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(1039, 56)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(40, 40)
        Me.btnCancel.TabIndex = 99
        Me.btnCancel.Text = "X"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnReprintReceipt
        '
        Me.btnReprintReceipt.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.btnReprintReceipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReprintReceipt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReprintReceipt.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnReprintReceipt.FlatAppearance.BorderSize = 0
        Me.btnReprintReceipt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnReprintReceipt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnReprintReceipt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnReprintReceipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReprintReceipt.ForeColor = System.Drawing.Color.White
        Me.btnReprintReceipt.Location = New System.Drawing.Point(718, 2)
        Me.btnReprintReceipt.Name = "btnReprintReceipt"
        Me.btnReprintReceipt.Size = New System.Drawing.Size(77, 41)
        Me.btnReprintReceipt.TabIndex = 102
        Me.btnReprintReceipt.Text = "Reprint Receipt"
        Me.btnReprintReceipt.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(408, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 18)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Payment"
        '
        'cmbPayment
        '
        Me.cmbPayment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPayment.FormattingEnabled = True
        Me.cmbPayment.Items.AddRange(New Object() {"ALL", "CASH", "CARD", "VOUCHER"})
        Me.cmbPayment.Location = New System.Drawing.Point(411, 21)
        Me.cmbPayment.Name = "cmbPayment"
        Me.cmbPayment.Size = New System.Drawing.Size(110, 23)
        Me.cmbPayment.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(160, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 20)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "End"
        '
        'btnFilter
        '
        Me.btnFilter.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.btnFilter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFilter.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnFilter.FlatAppearance.BorderSize = 0
        Me.btnFilter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnFilter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.ForeColor = System.Drawing.Color.White
        Me.btnFilter.Location = New System.Drawing.Point(526, 3)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(63, 41)
        Me.btnFilter.TabIndex = 98
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToResizeColumns = False
        Me.dgvHistory.AllowUserToResizeRows = False
        Me.dgvHistory.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvHistory.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvHistory.Location = New System.Drawing.Point(22, 176)
        Me.dgvHistory.MultiSelect = False
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.RowTemplate.Height = 24
        Me.dgvHistory.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(178, 130)
        Me.dgvHistory.TabIndex = 100
        '
        'dtpAwal
        '
        Me.dtpAwal.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAwal.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        Me.dtpAwal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAwal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAwal.Location = New System.Drawing.Point(0, 22)
        Me.dtpAwal.Name = "dtpAwal"
        Me.dtpAwal.Size = New System.Drawing.Size(154, 21)
        Me.dtpAwal.TabIndex = 94
        '
        'dtpAkhir
        '
        Me.dtpAkhir.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAkhir.CustomFormat = "dd-MM-yyyy HH:mm:ss"
        Me.dtpAkhir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAkhir.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAkhir.Location = New System.Drawing.Point(154, 22)
        Me.dtpAkhir.Name = "dtpAkhir"
        Me.dtpAkhir.Size = New System.Drawing.Size(154, 21)
        Me.dtpAkhir.TabIndex = 93
        '
        'cmbMode
        '
        Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Items.AddRange(New Object() {"ALL", "TIME PACKAGE", "TIME COUNT", "SONG PACKAGE", "SONG COUNT"})
        Me.cmbMode.Location = New System.Drawing.Point(308, 20)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(100, 23)
        Me.cmbMode.TabIndex = 89
        '
        'lblPeriode
        '
        Me.lblPeriode.AutoSize = True
        Me.lblPeriode.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriode.ForeColor = System.Drawing.Color.White
        Me.lblPeriode.Location = New System.Drawing.Point(0, 0)
        Me.lblPeriode.Name = "lblPeriode"
        Me.lblPeriode.Size = New System.Drawing.Size(44, 20)
        Me.lblPeriode.TabIndex = 91
        Me.lblPeriode.Text = "Start"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(305, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 18)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Mode"
        '
        'pnlFilter
        '
        Me.pnlFilter.BackColor = System.Drawing.Color.Transparent
        Me.pnlFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFilter.Controls.Add(Me.btnReprintReceipt)
        Me.pnlFilter.Controls.Add(Me.Label2)
        Me.pnlFilter.Controls.Add(Me.cmbPayment)
        Me.pnlFilter.Controls.Add(Me.Label1)
        Me.pnlFilter.Controls.Add(Me.btnFilter)
        Me.pnlFilter.Controls.Add(Me.dtpAwal)
        Me.pnlFilter.Controls.Add(Me.dtpAkhir)
        Me.pnlFilter.Controls.Add(Me.cmbMode)
        Me.pnlFilter.Controls.Add(Me.lblPeriode)
        Me.pnlFilter.Controls.Add(Me.Label6)
        Me.pnlFilter.Location = New System.Drawing.Point(22, 106)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(800, 47)
        Me.pnlFilter.TabIndex = 101
        '
        'PrintReceipt
        '
        '
        'FmHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1100, 421)
        Me.Controls.Add(Me.dgvTotal)
        Me.Controls.Add(Me.pnlPrint)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgvHistory)
        Me.Controls.Add(Me.pnlFilter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmHistory"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmHistory"
        CType(Me.dgvTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHalaman, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHalaman.ResumeLayout(False)
        Me.pnlHalaman.PerformLayout()
        Me.pnlPrintControl.ResumeLayout(False)
        Me.pnlPrintControl.PerformLayout()
        Me.pnlPrint.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrNongol2 As Timer
    Friend WithEvents dgvTotal As DataGridView
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents cmbFont As ComboBox
    Friend WithEvents nupHalaman As NumericUpDown
    Friend WithEvents Label11 As Label
    Friend WithEvents lblJmlhHalaman As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents btnPrint As Button
    Friend WithEvents btnPageSetup As Button
    Friend WithEvents btnZommOut As Button
    Friend WithEvents btnZoomIn As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents pnlHalaman As Panel
    Friend WithEvents pnlPrintControl As Panel
    Friend WithEvents pnlPrint As Panel
    Friend WithEvents PrintPreviewControl1 As PrintPreviewControl
    Friend WithEvents tmrNongol As Timer
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnReprintReceipt As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbPayment As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnFilter As Button
    Friend WithEvents dgvHistory As DataGridView
    Friend WithEvents dtpAwal As DateTimePicker
    Friend WithEvents dtpAkhir As DateTimePicker
    Friend WithEvents cmbMode As ComboBox
    Friend WithEvents lblPeriode As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents pnlFilter As Panel
    Friend WithEvents PrintReceipt As Printing.PrintDocument
End Class
