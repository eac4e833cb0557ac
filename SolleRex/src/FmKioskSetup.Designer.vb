<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmKioskSetup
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
        Me.btnReceiptSetup = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbHeadline3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbHeadline2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbHeadline1 = New System.Windows.Forms.TextBox()
        Me.btnOperator = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nupWaktu = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnVoucherSetup = New System.Windows.Forms.Button()
        Me.nupBelakangKomaPerLagu = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nupHargaPerLagu = New System.Windows.Forms.NumericUpDown()
        Me.lblKoma2 = New System.Windows.Forms.Label()
        Me.nupBelakangKomaPerMenit = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nupHargaPerMenit = New System.Windows.Forms.NumericUpDown()
        Me.lblKoma1 = New System.Windows.Forms.Label()
        Me.btnSetupCounter = New System.Windows.Forms.Button()
        Me.btnSetupPackageTime = New System.Windows.Forms.Button()
        Me.cbKioskMode = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupBelakangKomaPerLagu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHargaPerLagu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupBelakangKomaPerMenit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHargaPerMenit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUtama.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnReceiptSetup
        '
        Me.btnReceiptSetup.BackColor = System.Drawing.Color.Transparent
        Me.btnReceiptSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReceiptSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReceiptSetup.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnReceiptSetup.FlatAppearance.BorderSize = 0
        Me.btnReceiptSetup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnReceiptSetup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnReceiptSetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnReceiptSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReceiptSetup.ForeColor = System.Drawing.Color.White
        Me.btnReceiptSetup.Location = New System.Drawing.Point(436, 381)
        Me.btnReceiptSetup.Name = "btnReceiptSetup"
        Me.btnReceiptSetup.Size = New System.Drawing.Size(279, 37)
        Me.btnReceiptSetup.TabIndex = 107
        Me.btnReceiptSetup.Text = "RECEIPTN PRINTER SETUP"
        Me.btnReceiptSetup.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(32, 346)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(162, 24)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "Report Headline 3"
        '
        'tbHeadline3
        '
        Me.tbHeadline3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHeadline3.Location = New System.Drawing.Point(200, 346)
        Me.tbHeadline3.Name = "tbHeadline3"
        Me.tbHeadline3.Size = New System.Drawing.Size(515, 29)
        Me.tbHeadline3.TabIndex = 105
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(32, 311)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(162, 24)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "Report Headline 2"
        '
        'tbHeadline2
        '
        Me.tbHeadline2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHeadline2.Location = New System.Drawing.Point(200, 311)
        Me.tbHeadline2.Name = "tbHeadline2"
        Me.tbHeadline2.Size = New System.Drawing.Size(515, 29)
        Me.tbHeadline2.TabIndex = 103
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(32, 276)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 24)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "Report Headline 1"
        '
        'tbHeadline1
        '
        Me.tbHeadline1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHeadline1.Location = New System.Drawing.Point(200, 276)
        Me.tbHeadline1.Name = "tbHeadline1"
        Me.tbHeadline1.Size = New System.Drawing.Size(515, 29)
        Me.tbHeadline1.TabIndex = 101
        '
        'btnOperator
        '
        Me.btnOperator.BackColor = System.Drawing.Color.Transparent
        Me.btnOperator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOperator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOperator.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnOperator.FlatAppearance.BorderSize = 0
        Me.btnOperator.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnOperator.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnOperator.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOperator.ForeColor = System.Drawing.Color.White
        Me.btnOperator.Location = New System.Drawing.Point(492, 182)
        Me.btnOperator.Name = "btnOperator"
        Me.btnOperator.Size = New System.Drawing.Size(223, 38)
        Me.btnOperator.TabIndex = 100
        Me.btnOperator.Text = "Operator Password Setup"
        Me.btnOperator.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(364, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "minute"
        '
        'nupWaktu
        '
        Me.nupWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupWaktu.Location = New System.Drawing.Point(280, 191)
        Me.nupWaktu.Maximum = New Decimal(New Integer() {2400, 0, 0, 0})
        Me.nupWaktu.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nupWaktu.Name = "nupWaktu"
        Me.nupWaktu.Size = New System.Drawing.Size(74, 29)
        Me.nupWaktu.TabIndex = 98
        Me.nupWaktu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupWaktu.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(43, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 20)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Maximum time per song"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(18, 424)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(192, 48)
        Me.btnClose.TabIndex = 96
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Indigo
        Me.btnApply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnApply.FlatAppearance.BorderSize = 0
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.White
        Me.btnApply.Location = New System.Drawing.Point(229, 424)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(192, 48)
        Me.btnApply.TabIndex = 95
        Me.btnApply.Text = "OK"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'btnVoucherSetup
        '
        Me.btnVoucherSetup.BackColor = System.Drawing.Color.Transparent
        Me.btnVoucherSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVoucherSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVoucherSetup.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnVoucherSetup.FlatAppearance.BorderSize = 0
        Me.btnVoucherSetup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnVoucherSetup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnVoucherSetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnVoucherSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVoucherSetup.ForeColor = System.Drawing.Color.White
        Me.btnVoucherSetup.Location = New System.Drawing.Point(492, 226)
        Me.btnVoucherSetup.Name = "btnVoucherSetup"
        Me.btnVoucherSetup.Size = New System.Drawing.Size(223, 35)
        Me.btnVoucherSetup.TabIndex = 94
        Me.btnVoucherSetup.Text = "Voucher Setup"
        Me.btnVoucherSetup.UseVisualStyleBackColor = False
        '
        'nupBelakangKomaPerLagu
        '
        Me.nupBelakangKomaPerLagu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaPerLagu.Location = New System.Drawing.Point(425, 154)
        Me.nupBelakangKomaPerLagu.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaPerLagu.Name = "nupBelakangKomaPerLagu"
        Me.nupBelakangKomaPerLagu.Size = New System.Drawing.Size(52, 29)
        Me.nupBelakangKomaPerLagu.TabIndex = 93
        Me.nupBelakangKomaPerLagu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(32, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 24)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "Default Cost per Song"
        '
        'nupHargaPerLagu
        '
        Me.nupHargaPerLagu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHargaPerLagu.Location = New System.Drawing.Point(280, 154)
        Me.nupHargaPerLagu.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHargaPerLagu.Name = "nupHargaPerLagu"
        Me.nupHargaPerLagu.Size = New System.Drawing.Size(123, 29)
        Me.nupHargaPerLagu.TabIndex = 91
        Me.nupHargaPerLagu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHargaPerLagu.ThousandsSeparator = True
        Me.nupHargaPerLagu.Value = New Decimal(New Integer() {9999999, 0, 0, 0})
        '
        'lblKoma2
        '
        Me.lblKoma2.BackColor = System.Drawing.Color.White
        Me.lblKoma2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma2.ForeColor = System.Drawing.Color.Black
        Me.lblKoma2.Location = New System.Drawing.Point(404, 154)
        Me.lblKoma2.Name = "lblKoma2"
        Me.lblKoma2.Size = New System.Drawing.Size(20, 29)
        Me.lblKoma2.TabIndex = 92
        Me.lblKoma2.Text = ","
        Me.lblKoma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nupBelakangKomaPerMenit
        '
        Me.nupBelakangKomaPerMenit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaPerMenit.Location = New System.Drawing.Point(425, 78)
        Me.nupBelakangKomaPerMenit.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaPerMenit.Name = "nupBelakangKomaPerMenit"
        Me.nupBelakangKomaPerMenit.Size = New System.Drawing.Size(52, 29)
        Me.nupBelakangKomaPerMenit.TabIndex = 89
        Me.nupBelakangKomaPerMenit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(32, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 24)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "Default Cost per Minute"
        '
        'nupHargaPerMenit
        '
        Me.nupHargaPerMenit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHargaPerMenit.Location = New System.Drawing.Point(280, 78)
        Me.nupHargaPerMenit.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHargaPerMenit.Name = "nupHargaPerMenit"
        Me.nupHargaPerMenit.Size = New System.Drawing.Size(123, 29)
        Me.nupHargaPerMenit.TabIndex = 87
        Me.nupHargaPerMenit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHargaPerMenit.ThousandsSeparator = True
        Me.nupHargaPerMenit.Value = New Decimal(New Integer() {9999999, 0, 0, 0})
        '
        'lblKoma1
        '
        Me.lblKoma1.BackColor = System.Drawing.Color.White
        Me.lblKoma1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma1.ForeColor = System.Drawing.Color.Black
        Me.lblKoma1.Location = New System.Drawing.Point(404, 78)
        Me.lblKoma1.Name = "lblKoma1"
        Me.lblKoma1.Size = New System.Drawing.Size(20, 29)
        Me.lblKoma1.TabIndex = 88
        Me.lblKoma1.Text = ","
        Me.lblKoma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSetupCounter
        '
        Me.btnSetupCounter.BackColor = System.Drawing.Color.Transparent
        Me.btnSetupCounter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSetupCounter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetupCounter.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSetupCounter.FlatAppearance.BorderSize = 0
        Me.btnSetupCounter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnSetupCounter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnSetupCounter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSetupCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetupCounter.ForeColor = System.Drawing.Color.White
        Me.btnSetupCounter.Location = New System.Drawing.Point(492, 123)
        Me.btnSetupCounter.Name = "btnSetupCounter"
        Me.btnSetupCounter.Size = New System.Drawing.Size(223, 48)
        Me.btnSetupCounter.TabIndex = 85
        Me.btnSetupCounter.Text = "Setup Song Counter Package"
        Me.btnSetupCounter.UseVisualStyleBackColor = False
        '
        'btnSetupPackageTime
        '
        Me.btnSetupPackageTime.BackColor = System.Drawing.Color.Transparent
        Me.btnSetupPackageTime.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSetupPackageTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetupPackageTime.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSetupPackageTime.FlatAppearance.BorderSize = 0
        Me.btnSetupPackageTime.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnSetupPackageTime.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnSetupPackageTime.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSetupPackageTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetupPackageTime.ForeColor = System.Drawing.Color.White
        Me.btnSetupPackageTime.Location = New System.Drawing.Point(492, 69)
        Me.btnSetupPackageTime.Name = "btnSetupPackageTime"
        Me.btnSetupPackageTime.Size = New System.Drawing.Size(223, 48)
        Me.btnSetupPackageTime.TabIndex = 84
        Me.btnSetupPackageTime.Text = "Setup Time Based Package"
        Me.btnSetupPackageTime.UseVisualStyleBackColor = False
        '
        'cbKioskMode
        '
        Me.cbKioskMode.AutoSize = True
        Me.cbKioskMode.BackColor = System.Drawing.Color.Transparent
        Me.cbKioskMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKioskMode.ForeColor = System.Drawing.Color.White
        Me.cbKioskMode.Location = New System.Drawing.Point(36, 48)
        Me.cbKioskMode.Name = "cbKioskMode"
        Me.cbKioskMode.Size = New System.Drawing.Size(120, 24)
        Me.cbKioskMode.TabIndex = 83
        Me.cbKioskMode.Text = "KIOSK Mode"
        Me.cbKioskMode.UseVisualStyleBackColor = False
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
        Me.btnCancel.Location = New System.Drawing.Point(704, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(40, 40)
        Me.btnCancel.TabIndex = 82
        Me.btnCancel.Text = "X"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'PanelUtama
        '
        Me.PanelUtama.BackColor = System.Drawing.Color.Black
        Me.PanelUtama.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelUtama.Controls.Add(Me.cbKioskMode)
        Me.PanelUtama.Controls.Add(Me.btnReceiptSetup)
        Me.PanelUtama.Controls.Add(Me.btnCancel)
        Me.PanelUtama.Controls.Add(Me.Label7)
        Me.PanelUtama.Controls.Add(Me.btnSetupPackageTime)
        Me.PanelUtama.Controls.Add(Me.tbHeadline3)
        Me.PanelUtama.Controls.Add(Me.btnSetupCounter)
        Me.PanelUtama.Controls.Add(Me.Label6)
        Me.PanelUtama.Controls.Add(Me.lblKoma1)
        Me.PanelUtama.Controls.Add(Me.tbHeadline2)
        Me.PanelUtama.Controls.Add(Me.nupHargaPerMenit)
        Me.PanelUtama.Controls.Add(Me.Label5)
        Me.PanelUtama.Controls.Add(Me.Label4)
        Me.PanelUtama.Controls.Add(Me.tbHeadline1)
        Me.PanelUtama.Controls.Add(Me.nupBelakangKomaPerMenit)
        Me.PanelUtama.Controls.Add(Me.btnOperator)
        Me.PanelUtama.Controls.Add(Me.lblKoma2)
        Me.PanelUtama.Controls.Add(Me.Label3)
        Me.PanelUtama.Controls.Add(Me.nupHargaPerLagu)
        Me.PanelUtama.Controls.Add(Me.nupWaktu)
        Me.PanelUtama.Controls.Add(Me.Label1)
        Me.PanelUtama.Controls.Add(Me.Label2)
        Me.PanelUtama.Controls.Add(Me.nupBelakangKomaPerLagu)
        Me.PanelUtama.Controls.Add(Me.btnClose)
        Me.PanelUtama.Controls.Add(Me.btnVoucherSetup)
        Me.PanelUtama.Controls.Add(Me.btnApply)
        Me.PanelUtama.Location = New System.Drawing.Point(26, 2)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(747, 486)
        Me.PanelUtama.TabIndex = 108
        '
        'TimerNongol
        '
        '
        'FmKioskSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PanelUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmKioskSetup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmKioskSetup"
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupBelakangKomaPerLagu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHargaPerLagu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupBelakangKomaPerMenit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHargaPerMenit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUtama.ResumeLayout(False)
        Me.PanelUtama.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnReceiptSetup As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbHeadline3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbHeadline2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbHeadline1 As System.Windows.Forms.TextBox
    Friend WithEvents btnOperator As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nupWaktu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnVoucherSetup As System.Windows.Forms.Button
    Friend WithEvents nupBelakangKomaPerLagu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nupHargaPerLagu As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblKoma2 As System.Windows.Forms.Label
    Friend WithEvents nupBelakangKomaPerMenit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nupHargaPerMenit As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblKoma1 As System.Windows.Forms.Label
    Friend WithEvents btnSetupCounter As System.Windows.Forms.Button
    Friend WithEvents btnSetupPackageTime As System.Windows.Forms.Button
    Friend WithEvents cbKioskMode As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PanelUtama As System.Windows.Forms.Panel
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
End Class
