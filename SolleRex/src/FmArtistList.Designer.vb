<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmArtistList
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
        Me.BtnSync = New System.Windows.Forms.Button()
        Me.TimerBuatDataBaru = New System.Windows.Forms.Timer(Me.components)
        Me.LblSync = New System.Windows.Forms.Label()
        Me.BGWSynnc = New System.ComponentModel.BackgroundWorker()
        Me.DGVArtist = New System.Windows.Forms.DataGridView()
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.GrupAdd = New System.Windows.Forms.GroupBox()
        Me.BtntambahBaru = New System.Windows.Forms.Button()
        Me.CMBBahasa = New System.Windows.Forms.ComboBox()
        Me.CMBJK = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBNamaBaru = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBInisialBaru = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PnlPilihan = New System.Windows.Forms.Panel()
        Me.GBPeriode = New System.Windows.Forms.GroupBox()
        Me.DtpSd = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DtpDari = New System.Windows.Forms.DateTimePicker()
        Me.CBSemua = New System.Windows.Forms.CheckBox()
        Me.BtnHapusTerpilih = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBSet = New System.Windows.Forms.TextBox()
        Me.BtnSetSelection = New System.Windows.Forms.Button()
        Me.LblLastSave = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnDBBaru = New System.Windows.Forms.Button()
        Me.LblTambahDariDB = New System.Windows.Forms.Label()
        Me.BtnTambahDariDB = New System.Windows.Forms.Button()
        Me.BGWTambahDariDB = New System.ComponentModel.BackgroundWorker()
        Me.CBHapusDtSebelumnya = New System.Windows.Forms.CheckBox()
        CType(Me.DGVArtist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        Me.GrupAdd.SuspendLayout()
        Me.PnlPilihan.SuspendLayout()
        Me.GBPeriode.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSync
        '
        Me.BtnSync.Location = New System.Drawing.Point(3, 3)
        Me.BtnSync.Name = "BtnSync"
        Me.BtnSync.Size = New System.Drawing.Size(309, 29)
        Me.BtnSync.TabIndex = 0
        Me.BtnSync.Text = "SINKRONKAN NAMA ARTIS"
        Me.BtnSync.UseVisualStyleBackColor = True
        '
        'TimerBuatDataBaru
        '
        '
        'LblSync
        '
        Me.LblSync.AutoSize = True
        Me.LblSync.Location = New System.Drawing.Point(0, 35)
        Me.LblSync.Name = "LblSync"
        Me.LblSync.Size = New System.Drawing.Size(264, 13)
        Me.LblSync.TabIndex = 1
        Me.LblSync.Text = "Menyesuaikan nama artis dengan bahasa di data saya"
        '
        'BGWSynnc
        '
        Me.BGWSynnc.WorkerReportsProgress = True
        '
        'DGVArtist
        '
        Me.DGVArtist.AllowUserToAddRows = False
        Me.DGVArtist.AllowUserToDeleteRows = False
        Me.DGVArtist.AllowUserToResizeRows = False
        Me.DGVArtist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVArtist.Location = New System.Drawing.Point(-5, 41)
        Me.DGVArtist.Name = "DGVArtist"
        Me.DGVArtist.RowHeadersVisible = False
        Me.DGVArtist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGVArtist.Size = New System.Drawing.Size(324, 239)
        Me.DGVArtist.TabIndex = 2
        '
        'PanelControl
        '
        Me.PanelControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelControl.Controls.Add(Me.CBHapusDtSebelumnya)
        Me.PanelControl.Controls.Add(Me.GrupAdd)
        Me.PanelControl.Controls.Add(Me.PnlPilihan)
        Me.PanelControl.Controls.Add(Me.BtnHapusTerpilih)
        Me.PanelControl.Controls.Add(Me.Label1)
        Me.PanelControl.Controls.Add(Me.TBSet)
        Me.PanelControl.Controls.Add(Me.BtnSetSelection)
        Me.PanelControl.Controls.Add(Me.LblLastSave)
        Me.PanelControl.Controls.Add(Me.BtnSave)
        Me.PanelControl.Controls.Add(Me.BtnSync)
        Me.PanelControl.Controls.Add(Me.LblSync)
        Me.PanelControl.Location = New System.Drawing.Point(325, 68)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(327, 420)
        Me.PanelControl.TabIndex = 3
        '
        'GrupAdd
        '
        Me.GrupAdd.Controls.Add(Me.BtntambahBaru)
        Me.GrupAdd.Controls.Add(Me.CMBBahasa)
        Me.GrupAdd.Controls.Add(Me.CMBJK)
        Me.GrupAdd.Controls.Add(Me.Label5)
        Me.GrupAdd.Controls.Add(Me.Label4)
        Me.GrupAdd.Controls.Add(Me.TBNamaBaru)
        Me.GrupAdd.Controls.Add(Me.Label3)
        Me.GrupAdd.Controls.Add(Me.TBInisialBaru)
        Me.GrupAdd.Controls.Add(Me.Label2)
        Me.GrupAdd.Location = New System.Drawing.Point(8, 343)
        Me.GrupAdd.Name = "GrupAdd"
        Me.GrupAdd.Size = New System.Drawing.Size(257, 157)
        Me.GrupAdd.TabIndex = 13
        Me.GrupAdd.TabStop = False
        Me.GrupAdd.Text = "Data Baru"
        '
        'BtntambahBaru
        '
        Me.BtntambahBaru.Location = New System.Drawing.Point(97, 128)
        Me.BtntambahBaru.Name = "BtntambahBaru"
        Me.BtntambahBaru.Size = New System.Drawing.Size(112, 23)
        Me.BtntambahBaru.TabIndex = 21
        Me.BtntambahBaru.Text = "TAMBAH BARU"
        Me.BtntambahBaru.UseVisualStyleBackColor = True
        '
        'CMBBahasa
        '
        Me.CMBBahasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBBahasa.FormattingEnabled = True
        Me.CMBBahasa.Items.AddRange(New Object() {"ALL", "INDONESIA", "INGGRIS", "MANDARIN", "OTHER"})
        Me.CMBBahasa.Location = New System.Drawing.Point(97, 68)
        Me.CMBBahasa.Name = "CMBBahasa"
        Me.CMBBahasa.Size = New System.Drawing.Size(148, 21)
        Me.CMBBahasa.TabIndex = 20
        '
        'CMBJK
        '
        Me.CMBJK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBJK.FormattingEnabled = True
        Me.CMBJK.Items.AddRange(New Object() {"M", "F"})
        Me.CMBJK.Location = New System.Drawing.Point(97, 96)
        Me.CMBJK.Name = "CMBJK"
        Me.CMBJK.Size = New System.Drawing.Size(48, 21)
        Me.CMBJK.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Gender/M/F"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Bahasa/Negara"
        '
        'TBNamaBaru
        '
        Me.TBNamaBaru.Location = New System.Drawing.Point(97, 43)
        Me.TBNamaBaru.Name = "TBNamaBaru"
        Me.TBNamaBaru.Size = New System.Drawing.Size(148, 20)
        Me.TBNamaBaru.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Nama/Alias"
        '
        'TBInisialBaru
        '
        Me.TBInisialBaru.Location = New System.Drawing.Point(97, 13)
        Me.TBInisialBaru.Name = "TBInisialBaru"
        Me.TBInisialBaru.Size = New System.Drawing.Size(148, 20)
        Me.TBInisialBaru.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Inisial/ID"
        '
        'PnlPilihan
        '
        Me.PnlPilihan.BackColor = System.Drawing.Color.PowderBlue
        Me.PnlPilihan.Controls.Add(Me.GBPeriode)
        Me.PnlPilihan.Controls.Add(Me.CBSemua)
        Me.PnlPilihan.Location = New System.Drawing.Point(6, 84)
        Me.PnlPilihan.Name = "PnlPilihan"
        Me.PnlPilihan.Size = New System.Drawing.Size(306, 98)
        Me.PnlPilihan.TabIndex = 15
        '
        'GBPeriode
        '
        Me.GBPeriode.BackColor = System.Drawing.Color.Transparent
        Me.GBPeriode.Controls.Add(Me.DtpSd)
        Me.GBPeriode.Controls.Add(Me.Label6)
        Me.GBPeriode.Controls.Add(Me.DtpDari)
        Me.GBPeriode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBPeriode.ForeColor = System.Drawing.Color.Black
        Me.GBPeriode.Location = New System.Drawing.Point(11, 33)
        Me.GBPeriode.Name = "GBPeriode"
        Me.GBPeriode.Size = New System.Drawing.Size(261, 58)
        Me.GBPeriode.TabIndex = 3
        Me.GBPeriode.TabStop = False
        Me.GBPeriode.Text = "Periode"
        '
        'DtpSd
        '
        Me.DtpSd.CustomFormat = "dd-MMM-yyyy"
        Me.DtpSd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpSd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpSd.Location = New System.Drawing.Point(155, 26)
        Me.DtpSd.Name = "DtpSd"
        Me.DtpSd.Size = New System.Drawing.Size(96, 22)
        Me.DtpSd.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(126, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "s/d"
        '
        'DtpDari
        '
        Me.DtpDari.CustomFormat = "dd-MMM-yyyy"
        Me.DtpDari.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDari.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDari.Location = New System.Drawing.Point(6, 26)
        Me.DtpDari.Name = "DtpDari"
        Me.DtpDari.Size = New System.Drawing.Size(114, 22)
        Me.DtpDari.TabIndex = 0
        '
        'CBSemua
        '
        Me.CBSemua.AutoSize = True
        Me.CBSemua.Checked = True
        Me.CBSemua.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSemua.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSemua.Location = New System.Drawing.Point(13, 8)
        Me.CBSemua.Name = "CBSemua"
        Me.CBSemua.Size = New System.Drawing.Size(147, 19)
        Me.CBSemua.TabIndex = 2
        Me.CBSemua.Text = "Semua dari tabel lagu"
        Me.CBSemua.UseVisualStyleBackColor = True
        '
        'BtnHapusTerpilih
        '
        Me.BtnHapusTerpilih.Location = New System.Drawing.Point(13, 301)
        Me.BtnHapusTerpilih.Name = "BtnHapusTerpilih"
        Me.BtnHapusTerpilih.Size = New System.Drawing.Size(232, 23)
        Me.BtnHapusTerpilih.TabIndex = 10
        Me.BtnHapusTerpilih.Text = "HAPUS BARIS TERPILIH"
        Me.BtnHapusTerpilih.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 251)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Mengisi cell terpilih dengan pengganti di teks box"
        '
        'TBSet
        '
        Me.TBSet.Location = New System.Drawing.Point(121, 227)
        Me.TBSet.Name = "TBSet"
        Me.TBSet.Size = New System.Drawing.Size(100, 20)
        Me.TBSet.TabIndex = 6
        '
        'BtnSetSelection
        '
        Me.BtnSetSelection.Location = New System.Drawing.Point(3, 225)
        Me.BtnSetSelection.Name = "BtnSetSelection"
        Me.BtnSetSelection.Size = New System.Drawing.Size(112, 23)
        Me.BtnSetSelection.TabIndex = 5
        Me.BtnSetSelection.Text = "SET SELECTION"
        Me.BtnSetSelection.UseVisualStyleBackColor = True
        '
        'LblLastSave
        '
        Me.LblLastSave.AutoSize = True
        Me.LblLastSave.Location = New System.Drawing.Point(102, 193)
        Me.LblLastSave.Name = "LblLastSave"
        Me.LblLastSave.Size = New System.Drawing.Size(16, 13)
        Me.LblLastSave.TabIndex = 4
        Me.LblLastSave.Text = "..."
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(8, 188)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(75, 23)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(325, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(327, 51)
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnDBBaru
        '
        Me.BtnDBBaru.Location = New System.Drawing.Point(38, 313)
        Me.BtnDBBaru.Name = "BtnDBBaru"
        Me.BtnDBBaru.Size = New System.Drawing.Size(112, 23)
        Me.BtnDBBaru.TabIndex = 14
        Me.BtnDBBaru.Text = "Buat DB Baru"
        Me.BtnDBBaru.UseVisualStyleBackColor = True
        Me.BtnDBBaru.Visible = False
        '
        'LblTambahDariDB
        '
        Me.LblTambahDariDB.AutoSize = True
        Me.LblTambahDariDB.Location = New System.Drawing.Point(35, 339)
        Me.LblTambahDariDB.Name = "LblTambahDariDB"
        Me.LblTambahDariDB.Size = New System.Drawing.Size(198, 13)
        Me.LblTambahDariDB.TabIndex = 9
        Me.LblTambahDariDB.Text = "Menambahkan nama artis dari data saya"
        Me.LblTambahDariDB.Visible = False
        '
        'BtnTambahDariDB
        '
        Me.BtnTambahDariDB.Location = New System.Drawing.Point(172, 313)
        Me.BtnTambahDariDB.Name = "BtnTambahDariDB"
        Me.BtnTambahDariDB.Size = New System.Drawing.Size(112, 23)
        Me.BtnTambahDariDB.TabIndex = 8
        Me.BtnTambahDariDB.Text = "Tambah Dari DB"
        Me.BtnTambahDariDB.UseVisualStyleBackColor = True
        Me.BtnTambahDariDB.Visible = False
        '
        'BGWTambahDariDB
        '
        Me.BGWTambahDariDB.WorkerReportsProgress = True
        '
        'CBHapusDtSebelumnya
        '
        Me.CBHapusDtSebelumnya.AutoSize = True
        Me.CBHapusDtSebelumnya.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHapusDtSebelumnya.Location = New System.Drawing.Point(3, 51)
        Me.CBHapusDtSebelumnya.Name = "CBHapusDtSebelumnya"
        Me.CBHapusDtSebelumnya.Size = New System.Drawing.Size(223, 19)
        Me.CBHapusDtSebelumnya.TabIndex = 4
        Me.CBHapusDtSebelumnya.Text = "Hapus tabel nama artis sebelumnya"
        Me.CBHapusDtSebelumnya.UseVisualStyleBackColor = True
        '
        'FmArtistList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 484)
        Me.Controls.Add(Me.BtnDBBaru)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.DGVArtist)
        Me.Controls.Add(Me.LblTambahDariDB)
        Me.Controls.Add(Me.BtnTambahDariDB)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmArtistList"
        Me.Text = "FmArtistList"
        CType(Me.DGVArtist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        Me.GrupAdd.ResumeLayout(False)
        Me.GrupAdd.PerformLayout()
        Me.PnlPilihan.ResumeLayout(False)
        Me.PnlPilihan.PerformLayout()
        Me.GBPeriode.ResumeLayout(False)
        Me.GBPeriode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSync As System.Windows.Forms.Button
    Friend WithEvents TimerBuatDataBaru As System.Windows.Forms.Timer
    Friend WithEvents LblSync As System.Windows.Forms.Label
    Friend WithEvents BGWSynnc As System.ComponentModel.BackgroundWorker
    Friend WithEvents DGVArtist As System.Windows.Forms.DataGridView
    Friend WithEvents PanelControl As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents LblLastSave As System.Windows.Forms.Label
    Friend WithEvents TBSet As System.Windows.Forms.TextBox
    Friend WithEvents BtnSetSelection As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblTambahDariDB As System.Windows.Forms.Label
    Friend WithEvents BtnTambahDariDB As System.Windows.Forms.Button
    Friend WithEvents BGWTambahDariDB As System.ComponentModel.BackgroundWorker
    Friend WithEvents GrupAdd As System.Windows.Forms.GroupBox
    Friend WithEvents BtntambahBaru As System.Windows.Forms.Button
    Friend WithEvents CMBBahasa As System.Windows.Forms.ComboBox
    Friend WithEvents CMBJK As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBNamaBaru As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBInisialBaru As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnHapusTerpilih As System.Windows.Forms.Button
    Friend WithEvents BtnDBBaru As System.Windows.Forms.Button
    Friend WithEvents PnlPilihan As System.Windows.Forms.Panel
    Friend WithEvents GBPeriode As System.Windows.Forms.GroupBox
    Friend WithEvents DtpSd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DtpDari As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBSemua As System.Windows.Forms.CheckBox
    Friend WithEvents CBHapusDtSebelumnya As System.Windows.Forms.CheckBox
End Class
