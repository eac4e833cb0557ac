<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSetupCounterKiosk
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.btnHapus = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.nupBelakangKomaPaket = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nupHarga = New System.Windows.Forms.NumericUpDown()
        Me.lblKoma1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nupWaktu = New System.Windows.Forms.NumericUpDown()
        Me.tbNamaPaket = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgvTimeTable = New System.Windows.Forms.DataGridView()
        Me.PanelUtama.SuspendLayout()
        CType(Me.nupBelakangKomaPaket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTimeTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelUtama
        '
        Me.PanelUtama.BackColor = System.Drawing.Color.Black
        Me.PanelUtama.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelUtama.Controls.Add(Me.btnHapus)
        Me.PanelUtama.Controls.Add(Me.btnAdd)
        Me.PanelUtama.Controls.Add(Me.btnClose)
        Me.PanelUtama.Controls.Add(Me.btnUpdate)
        Me.PanelUtama.Controls.Add(Me.nupBelakangKomaPaket)
        Me.PanelUtama.Controls.Add(Me.Label4)
        Me.PanelUtama.Controls.Add(Me.nupHarga)
        Me.PanelUtama.Controls.Add(Me.lblKoma1)
        Me.PanelUtama.Controls.Add(Me.Label1)
        Me.PanelUtama.Controls.Add(Me.nupWaktu)
        Me.PanelUtama.Controls.Add(Me.tbNamaPaket)
        Me.PanelUtama.Controls.Add(Me.Label7)
        Me.PanelUtama.Controls.Add(Me.dgvTimeTable)
        Me.PanelUtama.Location = New System.Drawing.Point(29, 11)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(721, 538)
        Me.PanelUtama.TabIndex = 0
        '
        'btnHapus
        '
        Me.btnHapus.BackColor = System.Drawing.Color.Transparent
        Me.btnHapus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHapus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHapus.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnHapus.FlatAppearance.BorderSize = 0
        Me.btnHapus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnHapus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnHapus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHapus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHapus.ForeColor = System.Drawing.Color.White
        Me.btnHapus.Location = New System.Drawing.Point(385, 469)
        Me.btnHapus.Name = "btnHapus"
        Me.btnHapus.Size = New System.Drawing.Size(134, 41)
        Me.btnHapus.TabIndex = 63
        Me.btnHapus.Text = "DELETE"
        Me.btnHapus.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(207, 469)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(134, 41)
        Me.btnAdd.TabIndex = 62
        Me.btnAdd.Text = "NEW"
        Me.btnAdd.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(560, 469)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(134, 41)
        Me.btnClose.TabIndex = 61
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.White
        Me.btnUpdate.Location = New System.Drawing.Point(22, 469)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(134, 41)
        Me.btnUpdate.TabIndex = 60
        Me.btnUpdate.Text = "UPDATE"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'nupBelakangKomaPaket
        '
        Me.nupBelakangKomaPaket.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaPaket.Location = New System.Drawing.Point(641, 419)
        Me.nupBelakangKomaPaket.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaPaket.Name = "nupBelakangKomaPaket"
        Me.nupBelakangKomaPaket.Size = New System.Drawing.Size(52, 29)
        Me.nupBelakangKomaPaket.TabIndex = 59
        Me.nupBelakangKomaPaket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(581, 387)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 24)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Harga Paket"
        '
        'nupHarga
        '
        Me.nupHarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHarga.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nupHarga.Location = New System.Drawing.Point(501, 419)
        Me.nupHarga.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHarga.Name = "nupHarga"
        Me.nupHarga.Size = New System.Drawing.Size(123, 29)
        Me.nupHarga.TabIndex = 57
        Me.nupHarga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHarga.ThousandsSeparator = True
        Me.nupHarga.Value = New Decimal(New Integer() {9999999, 0, 0, 0})
        '
        'lblKoma1
        '
        Me.lblKoma1.BackColor = System.Drawing.Color.White
        Me.lblKoma1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma1.ForeColor = System.Drawing.Color.Black
        Me.lblKoma1.Location = New System.Drawing.Point(619, 419)
        Me.lblKoma1.Name = "lblKoma1"
        Me.lblKoma1.Size = New System.Drawing.Size(28, 29)
        Me.lblKoma1.TabIndex = 58
        Me.lblKoma1.Text = ","
        Me.lblKoma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(345, 388)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 24)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Jumlah Lagu"
        '
        'nupWaktu
        '
        Me.nupWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupWaktu.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nupWaktu.Location = New System.Drawing.Point(363, 419)
        Me.nupWaktu.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nupWaktu.Name = "nupWaktu"
        Me.nupWaktu.Size = New System.Drawing.Size(84, 29)
        Me.nupWaktu.TabIndex = 54
        Me.nupWaktu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupWaktu.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'tbNamaPaket
        '
        Me.tbNamaPaket.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNamaPaket.Location = New System.Drawing.Point(21, 418)
        Me.tbNamaPaket.Name = "tbNamaPaket"
        Me.tbNamaPaket.Size = New System.Drawing.Size(284, 29)
        Me.tbNamaPaket.TabIndex = 53
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(17, 387)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 24)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Nama Paket"
        '
        'dgvTimeTable
        '
        Me.dgvTimeTable.AllowUserToAddRows = False
        Me.dgvTimeTable.AllowUserToDeleteRows = False
        Me.dgvTimeTable.AllowUserToResizeColumns = False
        Me.dgvTimeTable.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTimeTable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTimeTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTimeTable.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvTimeTable.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTimeTable.Location = New System.Drawing.Point(22, 43)
        Me.dgvTimeTable.MultiSelect = False
        Me.dgvTimeTable.Name = "dgvTimeTable"
        Me.dgvTimeTable.RowHeadersVisible = False
        Me.dgvTimeTable.RowTemplate.Height = 38
        Me.dgvTimeTable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTimeTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTimeTable.Size = New System.Drawing.Size(672, 325)
        Me.dgvTimeTable.TabIndex = 51
        '
        'FmSetupCounterKiosk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 561)
        Me.Controls.Add(Me.PanelUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmSetupCounterKiosk"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmSetupCounterKiosk"
        Me.PanelUtama.ResumeLayout(False)
        Me.PanelUtama.PerformLayout()
        CType(Me.nupBelakangKomaPaket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTimeTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelUtama As System.Windows.Forms.Panel
    Friend WithEvents btnHapus As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents nupBelakangKomaPaket As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nupHarga As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblKoma1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nupWaktu As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbNamaPaket As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dgvTimeTable As System.Windows.Forms.DataGridView
End Class
