<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmVoucherKioskSetup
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.nupKoma = New System.Windows.Forms.NumericUpDown()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nupHarga = New System.Windows.Forms.NumericUpDown()
        Me.cmbHarga = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nupQty = New System.Windows.Forms.NumericUpDown()
        Me.cmbQty = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dgvVoucher = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDeleteAll = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDeleteSelected = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nupBelakangKomaVoucher = New System.Windows.Forms.NumericUpDown()
        Me.nupHargaVoucher = New System.Windows.Forms.NumericUpDown()
        Me.lblKoma2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.nupJumlah = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbTime = New System.Windows.Forms.RadioButton()
        Me.nupValue = New System.Windows.Forms.NumericUpDown()
        Me.rbCounter = New System.Windows.Forms.RadioButton()
        Me.tbStation = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.PanelUtama.SuspendLayout()
        CType(Me.nupKoma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nupBelakangKomaVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHargaVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupJumlah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelUtama
        '
        Me.PanelUtama.BackColor = System.Drawing.Color.Black
        Me.PanelUtama.Controls.Add(Me.nupKoma)
        Me.PanelUtama.Controls.Add(Me.btnPrint)
        Me.PanelUtama.Controls.Add(Me.btnExport)
        Me.PanelUtama.Controls.Add(Me.Label10)
        Me.PanelUtama.Controls.Add(Me.nupHarga)
        Me.PanelUtama.Controls.Add(Me.cmbHarga)
        Me.PanelUtama.Controls.Add(Me.Label8)
        Me.PanelUtama.Controls.Add(Me.nupQty)
        Me.PanelUtama.Controls.Add(Me.cmbQty)
        Me.PanelUtama.Controls.Add(Me.Label6)
        Me.PanelUtama.Controls.Add(Me.cmbStatus)
        Me.PanelUtama.Controls.Add(Me.Label5)
        Me.PanelUtama.Controls.Add(Me.cmbUnit)
        Me.PanelUtama.Controls.Add(Me.Label11)
        Me.PanelUtama.Controls.Add(Me.dgvVoucher)
        Me.PanelUtama.Controls.Add(Me.Label1)
        Me.PanelUtama.Controls.Add(Me.btnDeleteAll)
        Me.PanelUtama.Controls.Add(Me.Label2)
        Me.PanelUtama.Controls.Add(Me.btnDeleteSelected)
        Me.PanelUtama.Controls.Add(Me.Panel1)
        Me.PanelUtama.Controls.Add(Me.btnCancel)
        Me.PanelUtama.Location = New System.Drawing.Point(12, 8)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(1024, 580)
        Me.PanelUtama.TabIndex = 0
        '
        'nupKoma
        '
        Me.nupKoma.Location = New System.Drawing.Point(537, 88)
        Me.nupKoma.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupKoma.Name = "nupKoma"
        Me.nupKoma.Size = New System.Drawing.Size(47, 20)
        Me.nupKoma.TabIndex = 119
        Me.nupKoma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(721, 111)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(286, 40)
        Me.btnPrint.TabIndex = 118
        Me.btnPrint.Text = "Print All Visible Voucher"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.Transparent
        Me.btnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Location = New System.Drawing.Point(721, 157)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(286, 40)
        Me.btnExport.TabIndex = 117
        Me.btnExport.Text = "Export All Visible Voucher to Excel"
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(405, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 20)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "Harga"
        '
        'nupHarga
        '
        Me.nupHarga.Location = New System.Drawing.Point(428, 88)
        Me.nupHarga.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHarga.Name = "nupHarga"
        Me.nupHarga.Size = New System.Drawing.Size(103, 20)
        Me.nupHarga.TabIndex = 115
        Me.nupHarga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbHarga
        '
        Me.cmbHarga.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHarga.FormattingEnabled = True
        Me.cmbHarga.Items.AddRange(New Object() {"All", "<", "=", ">"})
        Me.cmbHarga.Location = New System.Drawing.Point(374, 87)
        Me.cmbHarga.Name = "cmbHarga"
        Me.cmbHarga.Size = New System.Drawing.Size(48, 21)
        Me.cmbHarga.TabIndex = 114
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(87, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 20)
        Me.Label8.TabIndex = 113
        Me.Label8.Text = "Value"
        '
        'nupQty
        '
        Me.nupQty.Location = New System.Drawing.Point(120, 88)
        Me.nupQty.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nupQty.Name = "nupQty"
        Me.nupQty.Size = New System.Drawing.Size(47, 20)
        Me.nupQty.TabIndex = 112
        Me.nupQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbQty
        '
        Me.cmbQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQty.FormattingEnabled = True
        Me.cmbQty.Items.AddRange(New Object() {"All", "<", "=", ">"})
        Me.cmbQty.Location = New System.Drawing.Point(72, 87)
        Me.cmbQty.Name = "cmbQty"
        Me.cmbQty.Size = New System.Drawing.Size(48, 21)
        Me.cmbQty.TabIndex = 111
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(623, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 20)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Location = New System.Drawing.Point(593, 87)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(122, 21)
        Me.cmbStatus.TabIndex = 109
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(268, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 20)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "Unit"
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(199, 87)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(154, 21)
        Me.cmbUnit.TabIndex = 107
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(528, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 20)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "."
        '
        'dgvVoucher
        '
        Me.dgvVoucher.AllowUserToAddRows = False
        Me.dgvVoucher.AllowUserToDeleteRows = False
        Me.dgvVoucher.AllowUserToResizeColumns = False
        Me.dgvVoucher.AllowUserToResizeRows = False
        Me.dgvVoucher.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVoucher.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvVoucher.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVoucher.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvVoucher.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvVoucher.Location = New System.Drawing.Point(10, 111)
        Me.dgvVoucher.MultiSelect = False
        Me.dgvVoucher.Name = "dgvVoucher"
        Me.dgvVoucher.RowHeadersVisible = False
        Me.dgvVoucher.RowTemplate.Height = 24
        Me.dgvVoucher.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvVoucher.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVoucher.Size = New System.Drawing.Size(705, 454)
        Me.dgvVoucher.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(276, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(237, 31)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "VOUCHER LIST"
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteAll.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDeleteAll.FlatAppearance.BorderSize = 0
        Me.btnDeleteAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnDeleteAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnDeleteAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAll.ForeColor = System.Drawing.Color.White
        Me.btnDeleteAll.Location = New System.Drawing.Point(721, 246)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.Size = New System.Drawing.Size(286, 40)
        Me.btnDeleteAll.TabIndex = 104
        Me.btnDeleteAll.Text = "Delete All Visible Voucher"
        Me.btnDeleteAll.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "Filter"
        '
        'btnDeleteSelected
        '
        Me.btnDeleteSelected.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteSelected.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteSelected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteSelected.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDeleteSelected.FlatAppearance.BorderSize = 0
        Me.btnDeleteSelected.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnDeleteSelected.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnDeleteSelected.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleteSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelected.ForeColor = System.Drawing.Color.White
        Me.btnDeleteSelected.Location = New System.Drawing.Point(721, 201)
        Me.btnDeleteSelected.Name = "btnDeleteSelected"
        Me.btnDeleteSelected.Size = New System.Drawing.Size(286, 40)
        Me.btnDeleteSelected.TabIndex = 102
        Me.btnDeleteSelected.Text = "Delete Selected Voucher"
        Me.btnDeleteSelected.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(8, Byte), Integer), CType(CType(9, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.nupBelakangKomaVoucher)
        Me.Panel1.Controls.Add(Me.nupHargaVoucher)
        Me.Panel1.Controls.Add(Me.lblKoma2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnGenerate)
        Me.Panel1.Controls.Add(Me.nupJumlah)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.rbTime)
        Me.Panel1.Controls.Add(Me.nupValue)
        Me.Panel1.Controls.Add(Me.rbCounter)
        Me.Panel1.Controls.Add(Me.tbStation)
        Me.Panel1.Location = New System.Drawing.Point(721, 330)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 225)
        Me.Panel1.TabIndex = 106
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 20)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "Harga"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(182, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "VOUCHER"
        '
        'nupBelakangKomaVoucher
        '
        Me.nupBelakangKomaVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaVoucher.Location = New System.Drawing.Point(224, 136)
        Me.nupBelakangKomaVoucher.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaVoucher.Name = "nupBelakangKomaVoucher"
        Me.nupBelakangKomaVoucher.Size = New System.Drawing.Size(52, 29)
        Me.nupBelakangKomaVoucher.TabIndex = 84
        Me.nupBelakangKomaVoucher.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nupHargaVoucher
        '
        Me.nupHargaVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHargaVoucher.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nupHargaVoucher.Location = New System.Drawing.Point(84, 136)
        Me.nupHargaVoucher.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHargaVoucher.Name = "nupHargaVoucher"
        Me.nupHargaVoucher.Size = New System.Drawing.Size(123, 29)
        Me.nupHargaVoucher.TabIndex = 82
        Me.nupHargaVoucher.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHargaVoucher.ThousandsSeparator = True
        Me.nupHargaVoucher.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'lblKoma2
        '
        Me.lblKoma2.BackColor = System.Drawing.Color.White
        Me.lblKoma2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma2.ForeColor = System.Drawing.Color.Black
        Me.lblKoma2.Location = New System.Drawing.Point(202, 136)
        Me.lblKoma2.Name = "lblKoma2"
        Me.lblKoma2.Size = New System.Drawing.Size(28, 29)
        Me.lblKoma2.TabIndex = 83
        Me.lblKoma2.Text = ","
        Me.lblKoma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 20)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Station"
        '
        'btnGenerate
        '
        Me.btnGenerate.BackColor = System.Drawing.Color.Transparent
        Me.btnGenerate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGenerate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGenerate.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGenerate.FlatAppearance.BorderSize = 0
        Me.btnGenerate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnGenerate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnGenerate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerate.ForeColor = System.Drawing.Color.White
        Me.btnGenerate.Location = New System.Drawing.Point(7, 185)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(110, 35)
        Me.btnGenerate.TabIndex = 74
        Me.btnGenerate.Text = "Generate"
        Me.btnGenerate.UseVisualStyleBackColor = False
        '
        'nupJumlah
        '
        Me.nupJumlah.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupJumlah.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nupJumlah.Location = New System.Drawing.Point(123, 187)
        Me.nupJumlah.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupJumlah.Name = "nupJumlah"
        Me.nupJumlah.Size = New System.Drawing.Size(53, 29)
        Me.nupJumlah.TabIndex = 75
        Me.nupJumlah.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupJumlah.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(240, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 16)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "value"
        '
        'rbTime
        '
        Me.rbTime.AutoSize = True
        Me.rbTime.BackColor = System.Drawing.Color.Transparent
        Me.rbTime.Checked = True
        Me.rbTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTime.ForeColor = System.Drawing.Color.White
        Me.rbTime.Location = New System.Drawing.Point(8, 63)
        Me.rbTime.Name = "rbTime"
        Me.rbTime.Size = New System.Drawing.Size(181, 24)
        Me.rbTime.TabIndex = 76
        Me.rbTime.TabStop = True
        Me.rbTime.Text = "Time Based (minutes)"
        Me.rbTime.UseVisualStyleBackColor = False
        '
        'nupValue
        '
        Me.nupValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupValue.Location = New System.Drawing.Point(207, 85)
        Me.nupValue.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nupValue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupValue.Name = "nupValue"
        Me.nupValue.Size = New System.Drawing.Size(74, 35)
        Me.nupValue.TabIndex = 80
        Me.nupValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupValue.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'rbCounter
        '
        Me.rbCounter.AutoSize = True
        Me.rbCounter.BackColor = System.Drawing.Color.Transparent
        Me.rbCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCounter.ForeColor = System.Drawing.Color.White
        Me.rbCounter.Location = New System.Drawing.Point(8, 96)
        Me.rbCounter.Name = "rbCounter"
        Me.rbCounter.Size = New System.Drawing.Size(126, 24)
        Me.rbCounter.TabIndex = 77
        Me.rbCounter.Text = "Song Counter"
        Me.rbCounter.UseVisualStyleBackColor = False
        '
        'tbStation
        '
        Me.tbStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStation.Location = New System.Drawing.Point(7, 28)
        Me.tbStation.Name = "tbStation"
        Me.tbStation.Size = New System.Drawing.Size(274, 29)
        Me.tbStation.TabIndex = 79
        Me.tbStation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.btnCancel.Location = New System.Drawing.Point(975, 15)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(40, 40)
        Me.btnCancel.TabIndex = 105
        Me.btnCancel.Text = "X"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'FmVoucherKioskSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1200, 600)
        Me.Controls.Add(Me.PanelUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmVoucherKioskSetup"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmVoucherKioskSetup"
        Me.PanelUtama.ResumeLayout(False)
        Me.PanelUtama.PerformLayout()
        CType(Me.nupKoma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nupBelakangKomaVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHargaVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupJumlah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelUtama As System.Windows.Forms.Panel
    Friend WithEvents nupKoma As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nupHarga As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbHarga As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nupQty As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbQty As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgvVoucher As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDeleteAll As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDeleteSelected As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nupBelakangKomaVoucher As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupHargaVoucher As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblKoma2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents nupJumlah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbTime As System.Windows.Forms.RadioButton
    Friend WithEvents nupValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbCounter As System.Windows.Forms.RadioButton
    Friend WithEvents tbStation As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tmrNongol As System.Windows.Forms.Timer
End Class
