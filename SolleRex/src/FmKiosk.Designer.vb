Partial Class FmKiosk
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.pnlKibod = New System.Windows.Forms.Panel()
        Me.bt9 = New System.Windows.Forms.Button()
        Me.bt8 = New System.Windows.Forms.Button()
        Me.btV = New System.Windows.Forms.Button()
        Me.bt7 = New System.Windows.Forms.Button()
        Me.btA = New System.Windows.Forms.Button()
        Me.bt6 = New System.Windows.Forms.Button()
        Me.btB = New System.Windows.Forms.Button()
        Me.bt5 = New System.Windows.Forms.Button()
        Me.btC = New System.Windows.Forms.Button()
        Me.bt4 = New System.Windows.Forms.Button()
        Me.btD = New System.Windows.Forms.Button()
        Me.bt3 = New System.Windows.Forms.Button()
        Me.btE = New System.Windows.Forms.Button()
        Me.bt2 = New System.Windows.Forms.Button()
        Me.btF = New System.Windows.Forms.Button()
        Me.bt1 = New System.Windows.Forms.Button()
        Me.btG = New System.Windows.Forms.Button()
        Me.bt0 = New System.Windows.Forms.Button()
        Me.btH = New System.Windows.Forms.Button()
        Me.btZ = New System.Windows.Forms.Button()
        Me.btI = New System.Windows.Forms.Button()
        Me.btY = New System.Windows.Forms.Button()
        Me.btJ = New System.Windows.Forms.Button()
        Me.btX = New System.Windows.Forms.Button()
        Me.btK = New System.Windows.Forms.Button()
        Me.btW = New System.Windows.Forms.Button()
        Me.btL = New System.Windows.Forms.Button()
        Me.btM = New System.Windows.Forms.Button()
        Me.btU = New System.Windows.Forms.Button()
        Me.btGaris = New System.Windows.Forms.Button()
        Me.btT = New System.Windows.Forms.Button()
        Me.btKutip = New System.Windows.Forms.Button()
        Me.btS = New System.Windows.Forms.Button()
        Me.btSpasi = New System.Windows.Forms.Button()
        Me.btR = New System.Windows.Forms.Button()
        Me.btBackspace = New System.Windows.Forms.Button()
        Me.btQ = New System.Windows.Forms.Button()
        Me.btN = New System.Windows.Forms.Button()
        Me.btP = New System.Windows.Forms.Button()
        Me.btO = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCaps = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblDefault = New System.Windows.Forms.Label()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nupHargaPermenit = New System.Windows.Forms.NumericUpDown()
        Me.nupBelakangKomaPermenit = New System.Windows.Forms.NumericUpDown()
        Me.btnUnlimited = New System.Windows.Forms.Button()
        Me.lblKoma2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnHistory = New System.Windows.Forms.Button()
        Me.btnShutDown = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnAdmin = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.nupBelakangKomaPaket = New System.Windows.Forms.NumericUpDown()
        Me.btnPaket = New System.Windows.Forms.Button()
        Me.nupWaktu = New System.Windows.Forms.NumericUpDown()
        Me.nupHarga = New System.Windows.Forms.NumericUpDown()
        Me.lblKoma1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvTimeTable = New System.Windows.Forms.DataGridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnReedem = New System.Windows.Forms.Button()
        Me.tbVoucher = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nupHargaPerLagu = New System.Windows.Forms.NumericUpDown()
        Me.nupKomaPerLagu = New System.Windows.Forms.NumericUpDown()
        Me.btnUnlimitedCounter = New System.Windows.Forms.Button()
        Me.lblKomaUnlimitedCounter = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.nupKomaPaketCounter = New System.Windows.Forms.NumericUpDown()
        Me.btnCounter = New System.Windows.Forms.Button()
        Me.nupPaketCounter = New System.Windows.Forms.NumericUpDown()
        Me.nupHargaPaketCounter = New System.Windows.Forms.NumericUpDown()
        Me.lblKomaPaketCounter = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvCounter = New System.Windows.Forms.DataGridView()
        Me.tmrNongol2 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintReceipt = New System.Drawing.Printing.PrintDocument()
        Me.tmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.tmrTaskManager = New System.Windows.Forms.Timer(Me.components)
        Me.PanelUtama.SuspendLayout()
        Me.pnlKibod.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.nupHargaPermenit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupBelakangKomaPermenit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nupBelakangKomaPaket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTimeTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.nupHargaPerLagu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupKomaPerLagu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.nupKomaPaketCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupPaketCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHargaPaketCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelUtama
        '
        Me.PanelUtama.BackColor = System.Drawing.Color.Black
        Me.PanelUtama.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelUtama.Controls.Add(Me.pnlKibod)
        Me.PanelUtama.Controls.Add(Me.btnClear)
        Me.PanelUtama.Controls.Add(Me.btnCaps)
        Me.PanelUtama.Controls.Add(Me.Panel3)
        Me.PanelUtama.Controls.Add(Me.Panel2)
        Me.PanelUtama.Controls.Add(Me.Panel4)
        Me.PanelUtama.Controls.Add(Me.Panel1)
        Me.PanelUtama.Controls.Add(Me.Label1)
        Me.PanelUtama.Controls.Add(Me.dgvTimeTable)
        Me.PanelUtama.Controls.Add(Me.Panel7)
        Me.PanelUtama.Controls.Add(Me.Panel6)
        Me.PanelUtama.Controls.Add(Me.Panel5)
        Me.PanelUtama.Controls.Add(Me.Label2)
        Me.PanelUtama.Controls.Add(Me.dgvCounter)
        Me.PanelUtama.Location = New System.Drawing.Point(12, 12)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(1024, 600)
        Me.PanelUtama.TabIndex = 0
        '
        'pnlKibod
        '
        Me.pnlKibod.BackColor = System.Drawing.Color.Transparent
        Me.pnlKibod.Controls.Add(Me.bt9)
        Me.pnlKibod.Controls.Add(Me.bt8)
        Me.pnlKibod.Controls.Add(Me.btV)
        Me.pnlKibod.Controls.Add(Me.bt7)
        Me.pnlKibod.Controls.Add(Me.btA)
        Me.pnlKibod.Controls.Add(Me.bt6)
        Me.pnlKibod.Controls.Add(Me.btB)
        Me.pnlKibod.Controls.Add(Me.bt5)
        Me.pnlKibod.Controls.Add(Me.btC)
        Me.pnlKibod.Controls.Add(Me.bt4)
        Me.pnlKibod.Controls.Add(Me.btD)
        Me.pnlKibod.Controls.Add(Me.bt3)
        Me.pnlKibod.Controls.Add(Me.btE)
        Me.pnlKibod.Controls.Add(Me.bt2)
        Me.pnlKibod.Controls.Add(Me.btF)
        Me.pnlKibod.Controls.Add(Me.bt1)
        Me.pnlKibod.Controls.Add(Me.btG)
        Me.pnlKibod.Controls.Add(Me.bt0)
        Me.pnlKibod.Controls.Add(Me.btH)
        Me.pnlKibod.Controls.Add(Me.btZ)
        Me.pnlKibod.Controls.Add(Me.btI)
        Me.pnlKibod.Controls.Add(Me.btY)
        Me.pnlKibod.Controls.Add(Me.btJ)
        Me.pnlKibod.Controls.Add(Me.btX)
        Me.pnlKibod.Controls.Add(Me.btK)
        Me.pnlKibod.Controls.Add(Me.btW)
        Me.pnlKibod.Controls.Add(Me.btL)
        Me.pnlKibod.Controls.Add(Me.btM)
        Me.pnlKibod.Controls.Add(Me.btU)
        Me.pnlKibod.Controls.Add(Me.btGaris)
        Me.pnlKibod.Controls.Add(Me.btT)
        Me.pnlKibod.Controls.Add(Me.btKutip)
        Me.pnlKibod.Controls.Add(Me.btS)
        Me.pnlKibod.Controls.Add(Me.btSpasi)
        Me.pnlKibod.Controls.Add(Me.btR)
        Me.pnlKibod.Controls.Add(Me.btBackspace)
        Me.pnlKibod.Controls.Add(Me.btQ)
        Me.pnlKibod.Controls.Add(Me.btN)
        Me.pnlKibod.Controls.Add(Me.btP)
        Me.pnlKibod.Controls.Add(Me.btO)
        Me.pnlKibod.Location = New System.Drawing.Point(9, 469)
        Me.pnlKibod.Name = "pnlKibod"
        Me.pnlKibod.Size = New System.Drawing.Size(1007, 120)
        Me.pnlKibod.TabIndex = 49
        '
        'bt9
        '
        Me.bt9.BackColor = System.Drawing.Color.Goldenrod
        Me.bt9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt9.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt9.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt9.Location = New System.Drawing.Point(465, 46)
        Me.bt9.Name = "bt9"
        Me.bt9.Size = New System.Drawing.Size(40, 40)
        Me.bt9.TabIndex = 1
        Me.bt9.Text = "9"
        Me.bt9.UseVisualStyleBackColor = False
        '
        'bt8
        '
        Me.bt8.BackColor = System.Drawing.Color.Goldenrod
        Me.bt8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt8.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt8.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt8.Location = New System.Drawing.Point(434, 46)
        Me.bt8.Name = "bt8"
        Me.bt8.Size = New System.Drawing.Size(40, 40)
        Me.bt8.TabIndex = 22
        Me.bt8.Text = "8"
        Me.bt8.UseVisualStyleBackColor = False
        '
        'btV
        '
        Me.btV.BackColor = System.Drawing.Color.Transparent
        Me.btV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btV.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btV.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btV.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btV.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btV.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btV.Location = New System.Drawing.Point(37, 46)
        Me.btV.Name = "btV"
        Me.btV.Size = New System.Drawing.Size(40, 40)
        Me.btV.TabIndex = 23
        Me.btV.Text = "V"
        Me.btV.UseVisualStyleBackColor = False
        '
        'bt7
        '
        Me.bt7.BackColor = System.Drawing.Color.Goldenrod
        Me.bt7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt7.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt7.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt7.Location = New System.Drawing.Point(402, 46)
        Me.bt7.Name = "bt7"
        Me.bt7.Size = New System.Drawing.Size(40, 40)
        Me.bt7.TabIndex = 24
        Me.bt7.Text = "7"
        Me.bt7.UseVisualStyleBackColor = False
        '
        'btA
        '
        Me.btA.BackColor = System.Drawing.Color.Transparent
        Me.btA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btA.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btA.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btA.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btA.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btA.Location = New System.Drawing.Point(3, 9)
        Me.btA.Name = "btA"
        Me.btA.Size = New System.Drawing.Size(40, 40)
        Me.btA.TabIndex = 25
        Me.btA.Text = "A"
        Me.btA.UseVisualStyleBackColor = False
        '
        'bt6
        '
        Me.bt6.BackColor = System.Drawing.Color.Goldenrod
        Me.bt6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt6.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt6.Location = New System.Drawing.Point(365, 46)
        Me.bt6.Name = "bt6"
        Me.bt6.Size = New System.Drawing.Size(40, 40)
        Me.bt6.TabIndex = 26
        Me.bt6.Text = "6"
        Me.bt6.UseVisualStyleBackColor = False
        '
        'btB
        '
        Me.btB.BackColor = System.Drawing.Color.Transparent
        Me.btB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btB.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btB.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btB.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btB.Location = New System.Drawing.Point(37, 9)
        Me.btB.Name = "btB"
        Me.btB.Size = New System.Drawing.Size(40, 40)
        Me.btB.TabIndex = 27
        Me.btB.Text = "B"
        Me.btB.UseVisualStyleBackColor = False
        '
        'bt5
        '
        Me.bt5.BackColor = System.Drawing.Color.Goldenrod
        Me.bt5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt5.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt5.Location = New System.Drawing.Point(334, 46)
        Me.bt5.Name = "bt5"
        Me.bt5.Size = New System.Drawing.Size(40, 40)
        Me.bt5.TabIndex = 28
        Me.bt5.Text = "5"
        Me.bt5.UseVisualStyleBackColor = False
        '
        'btC
        '
        Me.btC.BackColor = System.Drawing.Color.Transparent
        Me.btC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btC.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btC.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btC.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btC.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btC.Location = New System.Drawing.Point(71, 9)
        Me.btC.Name = "btC"
        Me.btC.Size = New System.Drawing.Size(40, 40)
        Me.btC.TabIndex = 29
        Me.btC.Text = "C"
        Me.btC.UseVisualStyleBackColor = False
        '
        'bt4
        '
        Me.bt4.BackColor = System.Drawing.Color.Goldenrod
        Me.bt4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt4.Location = New System.Drawing.Point(302, 46)
        Me.bt4.Name = "bt4"
        Me.bt4.Size = New System.Drawing.Size(40, 40)
        Me.bt4.TabIndex = 30
        Me.bt4.Text = "4"
        Me.bt4.UseVisualStyleBackColor = False
        '
        'btD
        '
        Me.btD.BackColor = System.Drawing.Color.Transparent
        Me.btD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btD.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btD.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btD.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btD.Location = New System.Drawing.Point(106, 9)
        Me.btD.Name = "btD"
        Me.btD.Size = New System.Drawing.Size(40, 40)
        Me.btD.TabIndex = 31
        Me.btD.Text = "D"
        Me.btD.UseVisualStyleBackColor = False
        '
        'bt3
        '
        Me.bt3.BackColor = System.Drawing.Color.Goldenrod
        Me.bt3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt3.Location = New System.Drawing.Point(267, 46)
        Me.bt3.Name = "bt3"
        Me.bt3.Size = New System.Drawing.Size(40, 40)
        Me.bt3.TabIndex = 32
        Me.bt3.Text = "3"
        Me.bt3.UseVisualStyleBackColor = False
        '
        'btE
        '
        Me.btE.BackColor = System.Drawing.Color.Transparent
        Me.btE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btE.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btE.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btE.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btE.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btE.Location = New System.Drawing.Point(134, 9)
        Me.btE.Name = "btE"
        Me.btE.Size = New System.Drawing.Size(40, 40)
        Me.btE.TabIndex = 33
        Me.btE.Text = "E"
        Me.btE.UseVisualStyleBackColor = False
        '
        'bt2
        '
        Me.bt2.BackColor = System.Drawing.Color.Goldenrod
        Me.bt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt2.Location = New System.Drawing.Point(231, 46)
        Me.bt2.Name = "bt2"
        Me.bt2.Size = New System.Drawing.Size(40, 40)
        Me.bt2.TabIndex = 34
        Me.bt2.Text = "2"
        Me.bt2.UseVisualStyleBackColor = False
        '
        'btF
        '
        Me.btF.BackColor = System.Drawing.Color.Transparent
        Me.btF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btF.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btF.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btF.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btF.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btF.Location = New System.Drawing.Point(167, 11)
        Me.btF.Name = "btF"
        Me.btF.Size = New System.Drawing.Size(40, 40)
        Me.btF.TabIndex = 35
        Me.btF.Text = "F"
        Me.btF.UseVisualStyleBackColor = False
        '
        'bt1
        '
        Me.bt1.BackColor = System.Drawing.Color.Goldenrod
        Me.bt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt1.Location = New System.Drawing.Point(203, 46)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(40, 40)
        Me.bt1.TabIndex = 36
        Me.bt1.Text = "1"
        Me.bt1.UseVisualStyleBackColor = False
        '
        'btG
        '
        Me.btG.BackColor = System.Drawing.Color.Transparent
        Me.btG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btG.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btG.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btG.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btG.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btG.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btG.Location = New System.Drawing.Point(203, 9)
        Me.btG.Name = "btG"
        Me.btG.Size = New System.Drawing.Size(40, 40)
        Me.btG.TabIndex = 37
        Me.btG.Text = "G"
        Me.btG.UseVisualStyleBackColor = False
        '
        'bt0
        '
        Me.bt0.BackColor = System.Drawing.Color.Goldenrod
        Me.bt0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt0.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt0.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.bt0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.bt0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.bt0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt0.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt0.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.bt0.Location = New System.Drawing.Point(502, 46)
        Me.bt0.Name = "bt0"
        Me.bt0.Size = New System.Drawing.Size(40, 40)
        Me.bt0.TabIndex = 38
        Me.bt0.Text = "0"
        Me.bt0.UseVisualStyleBackColor = False
        '
        'btH
        '
        Me.btH.BackColor = System.Drawing.Color.Transparent
        Me.btH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btH.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btH.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btH.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btH.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btH.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btH.Location = New System.Drawing.Point(231, 9)
        Me.btH.Name = "btH"
        Me.btH.Size = New System.Drawing.Size(40, 40)
        Me.btH.TabIndex = 21
        Me.btH.Text = "H"
        Me.btH.UseVisualStyleBackColor = False
        '
        'btZ
        '
        Me.btZ.BackColor = System.Drawing.Color.Transparent
        Me.btZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btZ.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btZ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btZ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btZ.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btZ.Location = New System.Drawing.Point(167, 46)
        Me.btZ.Name = "btZ"
        Me.btZ.Size = New System.Drawing.Size(40, 40)
        Me.btZ.TabIndex = 20
        Me.btZ.Text = "Z"
        Me.btZ.UseVisualStyleBackColor = False
        '
        'btI
        '
        Me.btI.BackColor = System.Drawing.Color.Transparent
        Me.btI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btI.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btI.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btI.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btI.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btI.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btI.Location = New System.Drawing.Point(267, 9)
        Me.btI.Name = "btI"
        Me.btI.Size = New System.Drawing.Size(40, 40)
        Me.btI.TabIndex = 19
        Me.btI.Text = "I"
        Me.btI.UseVisualStyleBackColor = False
        '
        'btY
        '
        Me.btY.BackColor = System.Drawing.Color.Transparent
        Me.btY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btY.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btY.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btY.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btY.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btY.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btY.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btY.Location = New System.Drawing.Point(134, 46)
        Me.btY.Name = "btY"
        Me.btY.Size = New System.Drawing.Size(40, 40)
        Me.btY.TabIndex = 9
        Me.btY.Text = "Y"
        Me.btY.UseVisualStyleBackColor = False
        '
        'btJ
        '
        Me.btJ.BackColor = System.Drawing.Color.Transparent
        Me.btJ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btJ.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btJ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btJ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btJ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btJ.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btJ.Location = New System.Drawing.Point(302, 9)
        Me.btJ.Name = "btJ"
        Me.btJ.Size = New System.Drawing.Size(40, 40)
        Me.btJ.TabIndex = 2
        Me.btJ.Text = "J"
        Me.btJ.UseVisualStyleBackColor = False
        '
        'btX
        '
        Me.btX.BackColor = System.Drawing.Color.Transparent
        Me.btX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btX.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btX.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btX.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btX.Location = New System.Drawing.Point(106, 46)
        Me.btX.Name = "btX"
        Me.btX.Size = New System.Drawing.Size(40, 40)
        Me.btX.TabIndex = 3
        Me.btX.Text = "X"
        Me.btX.UseVisualStyleBackColor = False
        '
        'btK
        '
        Me.btK.BackColor = System.Drawing.Color.Transparent
        Me.btK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btK.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btK.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btK.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btK.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btK.Location = New System.Drawing.Point(334, 9)
        Me.btK.Name = "btK"
        Me.btK.Size = New System.Drawing.Size(40, 40)
        Me.btK.TabIndex = 4
        Me.btK.Text = "K"
        Me.btK.UseVisualStyleBackColor = False
        '
        'btW
        '
        Me.btW.BackColor = System.Drawing.Color.Transparent
        Me.btW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btW.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btW.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btW.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btW.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btW.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btW.Location = New System.Drawing.Point(71, 46)
        Me.btW.Name = "btW"
        Me.btW.Size = New System.Drawing.Size(40, 40)
        Me.btW.TabIndex = 5
        Me.btW.Text = "W"
        Me.btW.UseVisualStyleBackColor = False
        '
        'btL
        '
        Me.btL.BackColor = System.Drawing.Color.Transparent
        Me.btL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btL.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btL.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btL.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btL.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btL.Location = New System.Drawing.Point(365, 9)
        Me.btL.Name = "btL"
        Me.btL.Size = New System.Drawing.Size(40, 40)
        Me.btL.TabIndex = 6
        Me.btL.Text = "L"
        Me.btL.UseVisualStyleBackColor = False
        '
        'btM
        '
        Me.btM.BackColor = System.Drawing.Color.Transparent
        Me.btM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btM.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btM.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btM.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btM.Location = New System.Drawing.Point(402, 9)
        Me.btM.Name = "btM"
        Me.btM.Size = New System.Drawing.Size(40, 40)
        Me.btM.TabIndex = 7
        Me.btM.Text = "M"
        Me.btM.UseVisualStyleBackColor = False
        '
        'btU
        '
        Me.btU.BackColor = System.Drawing.Color.Transparent
        Me.btU.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btU.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btU.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btU.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btU.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btU.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btU.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btU.Location = New System.Drawing.Point(0, 46)
        Me.btU.Name = "btU"
        Me.btU.Size = New System.Drawing.Size(40, 40)
        Me.btU.TabIndex = 8
        Me.btU.Text = "U"
        Me.btU.UseVisualStyleBackColor = False
        '
        'btGaris
        '
        Me.btGaris.BackColor = System.Drawing.Color.Goldenrod
        Me.btGaris.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btGaris.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btGaris.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btGaris.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btGaris.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btGaris.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btGaris.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btGaris.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGaris.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btGaris.Location = New System.Drawing.Point(534, 46)
        Me.btGaris.Name = "btGaris"
        Me.btGaris.Size = New System.Drawing.Size(40, 40)
        Me.btGaris.TabIndex = 10
        Me.btGaris.Text = "-"
        Me.btGaris.UseVisualStyleBackColor = False
        '
        'btT
        '
        Me.btT.BackColor = System.Drawing.Color.Transparent
        Me.btT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btT.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btT.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btT.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btT.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btT.Location = New System.Drawing.Point(650, 9)
        Me.btT.Name = "btT"
        Me.btT.Size = New System.Drawing.Size(40, 40)
        Me.btT.TabIndex = 18
        Me.btT.Text = "T"
        Me.btT.UseVisualStyleBackColor = False
        '
        'btKutip
        '
        Me.btKutip.BackColor = System.Drawing.Color.Goldenrod
        Me.btKutip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btKutip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btKutip.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btKutip.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btKutip.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btKutip.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btKutip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btKutip.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btKutip.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btKutip.Location = New System.Drawing.Point(567, 46)
        Me.btKutip.Name = "btKutip"
        Me.btKutip.Size = New System.Drawing.Size(40, 40)
        Me.btKutip.TabIndex = 11
        Me.btKutip.Text = "'"
        Me.btKutip.UseVisualStyleBackColor = False
        '
        'btS
        '
        Me.btS.BackColor = System.Drawing.Color.Transparent
        Me.btS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btS.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btS.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btS.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btS.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btS.Location = New System.Drawing.Point(613, 9)
        Me.btS.Name = "btS"
        Me.btS.Size = New System.Drawing.Size(40, 40)
        Me.btS.TabIndex = 12
        Me.btS.Text = "S"
        Me.btS.UseVisualStyleBackColor = False
        '
        'btSpasi
        '
        Me.btSpasi.BackColor = System.Drawing.Color.Transparent
        Me.btSpasi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btSpasi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btSpasi.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btSpasi.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btSpasi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btSpasi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btSpasi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSpasi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSpasi.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btSpasi.Location = New System.Drawing.Point(613, 46)
        Me.btSpasi.Name = "btSpasi"
        Me.btSpasi.Size = New System.Drawing.Size(40, 40)
        Me.btSpasi.TabIndex = 13
        Me.btSpasi.Text = "SPASI"
        Me.btSpasi.UseVisualStyleBackColor = False
        '
        'btR
        '
        Me.btR.BackColor = System.Drawing.Color.Transparent
        Me.btR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btR.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btR.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btR.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btR.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btR.Location = New System.Drawing.Point(567, 9)
        Me.btR.Name = "btR"
        Me.btR.Size = New System.Drawing.Size(40, 40)
        Me.btR.TabIndex = 14
        Me.btR.Text = "R"
        Me.btR.UseVisualStyleBackColor = False
        '
        'btBackspace
        '
        Me.btBackspace.BackColor = System.Drawing.Color.Transparent
        Me.btBackspace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btBackspace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btBackspace.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btBackspace.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btBackspace.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btBackspace.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btBackspace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBackspace.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBackspace.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btBackspace.Location = New System.Drawing.Point(659, 46)
        Me.btBackspace.Name = "btBackspace"
        Me.btBackspace.Size = New System.Drawing.Size(40, 40)
        Me.btBackspace.TabIndex = 15
        Me.btBackspace.Text = "←BACK"
        Me.btBackspace.UseVisualStyleBackColor = False
        '
        'btQ
        '
        Me.btQ.BackColor = System.Drawing.Color.Transparent
        Me.btQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btQ.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btQ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btQ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btQ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btQ.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btQ.Location = New System.Drawing.Point(538, 9)
        Me.btQ.Name = "btQ"
        Me.btQ.Size = New System.Drawing.Size(40, 40)
        Me.btQ.TabIndex = 16
        Me.btQ.Text = "Q"
        Me.btQ.UseVisualStyleBackColor = False
        '
        'btN
        '
        Me.btN.BackColor = System.Drawing.Color.Transparent
        Me.btN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btN.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btN.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btN.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btN.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btN.Location = New System.Drawing.Point(434, 9)
        Me.btN.Name = "btN"
        Me.btN.Size = New System.Drawing.Size(40, 40)
        Me.btN.TabIndex = 17
        Me.btN.Text = "N"
        Me.btN.UseVisualStyleBackColor = False
        '
        'btP
        '
        Me.btP.BackColor = System.Drawing.Color.Transparent
        Me.btP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btP.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btP.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btP.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btP.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btP.Location = New System.Drawing.Point(502, 9)
        Me.btP.Name = "btP"
        Me.btP.Size = New System.Drawing.Size(40, 40)
        Me.btP.TabIndex = 39
        Me.btP.Text = "P"
        Me.btP.UseVisualStyleBackColor = False
        '
        'btO
        '
        Me.btO.BackColor = System.Drawing.Color.Transparent
        Me.btO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btO.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btO.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btO.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btO.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btO.Location = New System.Drawing.Point(465, 9)
        Me.btO.Name = "btO"
        Me.btO.Size = New System.Drawing.Size(40, 40)
        Me.btO.TabIndex = 40
        Me.btO.Text = "O"
        Me.btO.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnClear.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnClear.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnClear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(874, 434)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(140, 32)
        Me.btnClear.TabIndex = 51
        Me.btnClear.Text = "CLEAR"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnCaps
        '
        Me.btnCaps.BackColor = System.Drawing.Color.DarkOrange
        Me.btnCaps.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCaps.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCaps.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnCaps.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnCaps.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnCaps.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumBlue
        Me.btnCaps.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCaps.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaps.ForeColor = System.Drawing.Color.White
        Me.btnCaps.Location = New System.Drawing.Point(732, 434)
        Me.btnCaps.Name = "btnCaps"
        Me.btnCaps.Size = New System.Drawing.Size(140, 32)
        Me.btnCaps.TabIndex = 50
        Me.btnCaps.Text = "CapsLk"
        Me.btnCaps.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblDefault)
        Me.Panel3.Controls.Add(Me.tbPassword)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Location = New System.Drawing.Point(9, 356)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 62)
        Me.Panel3.TabIndex = 42
        '
        'lblDefault
        '
        Me.lblDefault.AutoSize = True
        Me.lblDefault.ForeColor = System.Drawing.Color.White
        Me.lblDefault.Location = New System.Drawing.Point(101, 8)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.Size = New System.Drawing.Size(139, 13)
        Me.lblDefault.TabIndex = 26
        Me.lblDefault.Text = "(default password: jaldalia)"
        '
        'tbPassword
        '
        Me.tbPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPassword.Location = New System.Drawing.Point(3, 27)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(237, 29)
        Me.tbPassword.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 24)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Password"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.nupHargaPermenit)
        Me.Panel2.Controls.Add(Me.nupBelakangKomaPermenit)
        Me.Panel2.Controls.Add(Me.btnUnlimited)
        Me.Panel2.Controls.Add(Me.lblKoma2)
        Me.Panel2.Location = New System.Drawing.Point(9, 280)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(500, 72)
        Me.Panel2.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(200, -1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 24)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Cost per minute"
        '
        'nupHargaPermenit
        '
        Me.nupHargaPermenit.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHargaPermenit.Location = New System.Drawing.Point(203, 27)
        Me.nupHargaPermenit.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nupHargaPermenit.Name = "nupHargaPermenit"
        Me.nupHargaPermenit.Size = New System.Drawing.Size(196, 44)
        Me.nupHargaPermenit.TabIndex = 19
        Me.nupHargaPermenit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHargaPermenit.ThousandsSeparator = True
        Me.nupHargaPermenit.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nupBelakangKomaPermenit
        '
        Me.nupBelakangKomaPermenit.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaPermenit.Location = New System.Drawing.Point(422, 27)
        Me.nupBelakangKomaPermenit.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaPermenit.Name = "nupBelakangKomaPermenit"
        Me.nupBelakangKomaPermenit.Size = New System.Drawing.Size(64, 44)
        Me.nupBelakangKomaPermenit.TabIndex = 21
        Me.nupBelakangKomaPermenit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnUnlimited
        '
        Me.btnUnlimited.BackColor = System.Drawing.Color.Blue
        Me.btnUnlimited.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUnlimited.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnlimited.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnUnlimited.FlatAppearance.BorderSize = 0
        Me.btnUnlimited.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnUnlimited.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnUnlimited.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUnlimited.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlimited.ForeColor = System.Drawing.Color.White
        Me.btnUnlimited.Location = New System.Drawing.Point(3, 3)
        Me.btnUnlimited.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUnlimited.Name = "btnUnlimited"
        Me.btnUnlimited.Size = New System.Drawing.Size(194, 68)
        Me.btnUnlimited.TabIndex = 23
        Me.btnUnlimited.Text = "START TIME COUNT"
        Me.btnUnlimited.UseVisualStyleBackColor = False
        '
        'lblKoma2
        '
        Me.lblKoma2.BackColor = System.Drawing.Color.White
        Me.lblKoma2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma2.ForeColor = System.Drawing.Color.Black
        Me.lblKoma2.Location = New System.Drawing.Point(399, 27)
        Me.lblKoma2.Name = "lblKoma2"
        Me.lblKoma2.Size = New System.Drawing.Size(28, 44)
        Me.lblKoma2.TabIndex = 20
        Me.lblKoma2.Text = ","
        Me.lblKoma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnHistory)
        Me.Panel4.Controls.Add(Me.btnShutDown)
        Me.Panel4.Controls.Add(Me.btnExit)
        Me.Panel4.Controls.Add(Me.btnAdmin)
        Me.Panel4.Location = New System.Drawing.Point(516, 356)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(500, 62)
        Me.Panel4.TabIndex = 43
        '
        'btnHistory
        '
        Me.btnHistory.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.btnHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHistory.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnHistory.FlatAppearance.BorderSize = 0
        Me.btnHistory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnHistory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnHistory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistory.ForeColor = System.Drawing.Color.White
        Me.btnHistory.Location = New System.Drawing.Point(1, 1)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(100, 58)
        Me.btnHistory.TabIndex = 12
        Me.btnHistory.Text = "REPORT"
        Me.btnHistory.UseVisualStyleBackColor = False
        '
        'btnShutDown
        '
        Me.btnShutDown.BackColor = System.Drawing.Color.Transparent
        Me.btnShutDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnShutDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShutDown.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnShutDown.FlatAppearance.BorderSize = 0
        Me.btnShutDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnShutDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnShutDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShutDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShutDown.ForeColor = System.Drawing.Color.White
        Me.btnShutDown.Location = New System.Drawing.Point(356, 1)
        Me.btnShutDown.Name = "btnShutDown"
        Me.btnShutDown.Size = New System.Drawing.Size(140, 58)
        Me.btnShutDown.TabIndex = 11
        Me.btnShutDown.Text = "SHUT DOWN PC"
        Me.btnShutDown.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(211, 1)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(140, 58)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "EXIT PROGRAM"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnAdmin
        '
        Me.btnAdmin.BackColor = System.Drawing.Color.Transparent
        Me.btnAdmin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdmin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdmin.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAdmin.FlatAppearance.BorderSize = 0
        Me.btnAdmin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnAdmin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnAdmin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdmin.ForeColor = System.Drawing.Color.White
        Me.btnAdmin.Location = New System.Drawing.Point(106, 1)
        Me.btnAdmin.Name = "btnAdmin"
        Me.btnAdmin.Size = New System.Drawing.Size(100, 58)
        Me.btnAdmin.TabIndex = 9
        Me.btnAdmin.Text = "ADMIN"
        Me.btnAdmin.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.nupBelakangKomaPaket)
        Me.Panel1.Controls.Add(Me.btnPaket)
        Me.Panel1.Controls.Add(Me.nupWaktu)
        Me.Panel1.Controls.Add(Me.nupHarga)
        Me.Panel1.Controls.Add(Me.lblKoma1)
        Me.Panel1.Location = New System.Drawing.Point(9, 235)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 42)
        Me.Panel1.TabIndex = 40
        '
        'nupBelakangKomaPaket
        '
        Me.nupBelakangKomaPaket.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaPaket.Location = New System.Drawing.Point(436, 3)
        Me.nupBelakangKomaPaket.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaPaket.Name = "nupBelakangKomaPaket"
        Me.nupBelakangKomaPaket.Size = New System.Drawing.Size(50, 35)
        Me.nupBelakangKomaPaket.TabIndex = 23
        Me.nupBelakangKomaPaket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnPaket
        '
        Me.btnPaket.BackColor = System.Drawing.Color.Blue
        Me.btnPaket.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPaket.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPaket.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnPaket.FlatAppearance.BorderSize = 0
        Me.btnPaket.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnPaket.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnPaket.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPaket.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaket.ForeColor = System.Drawing.Color.White
        Me.btnPaket.Location = New System.Drawing.Point(3, 3)
        Me.btnPaket.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPaket.Name = "btnPaket"
        Me.btnPaket.Size = New System.Drawing.Size(194, 35)
        Me.btnPaket.TabIndex = 8
        Me.btnPaket.Text = "START TIME PACKAGE"
        Me.btnPaket.UseVisualStyleBackColor = False
        '
        'nupWaktu
        '
        Me.nupWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupWaktu.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nupWaktu.Location = New System.Drawing.Point(203, 3)
        Me.nupWaktu.Maximum = New Decimal(New Integer() {2400, 0, 0, 0})
        Me.nupWaktu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupWaktu.Name = "nupWaktu"
        Me.nupWaktu.Size = New System.Drawing.Size(74, 35)
        Me.nupWaktu.TabIndex = 12
        Me.nupWaktu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupWaktu.Value = New Decimal(New Integer() {199, 0, 0, 0})
        '
        'nupHarga
        '
        Me.nupHarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHarga.Location = New System.Drawing.Point(286, 3)
        Me.nupHarga.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHarga.Name = "nupHarga"
        Me.nupHarga.Size = New System.Drawing.Size(133, 35)
        Me.nupHarga.TabIndex = 15
        Me.nupHarga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHarga.ThousandsSeparator = True
        Me.nupHarga.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'lblKoma1
        '
        Me.lblKoma1.BackColor = System.Drawing.Color.White
        Me.lblKoma1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma1.ForeColor = System.Drawing.Color.Black
        Me.lblKoma1.Location = New System.Drawing.Point(418, 3)
        Me.lblKoma1.Name = "lblKoma1"
        Me.lblKoma1.Size = New System.Drawing.Size(20, 35)
        Me.lblKoma1.TabIndex = 22
        Me.lblKoma1.Text = ","
        Me.lblKoma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(473, 20)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "TIME PACKAGE LIST"
        '
        'dgvTimeTable
        '
        Me.dgvTimeTable.AllowUserToAddRows = False
        Me.dgvTimeTable.AllowUserToDeleteRows = False
        Me.dgvTimeTable.AllowUserToResizeColumns = False
        Me.dgvTimeTable.AllowUserToResizeRows = False
        Me.dgvTimeTable.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTimeTable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTimeTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTimeTable.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTimeTable.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTimeTable.Location = New System.Drawing.Point(9, 34)
        Me.dgvTimeTable.MultiSelect = False
        Me.dgvTimeTable.Name = "dgvTimeTable"
        Me.dgvTimeTable.RowHeadersVisible = False
        Me.dgvTimeTable.RowTemplate.Height = 40
        Me.dgvTimeTable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTimeTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTimeTable.Size = New System.Drawing.Size(500, 200)
        Me.dgvTimeTable.TabIndex = 38
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.btnReedem)
        Me.Panel7.Controls.Add(Me.tbVoucher)
        Me.Panel7.Location = New System.Drawing.Point(258, 356)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(250, 62)
        Me.Panel7.TabIndex = 48
        '
        'btnReedem
        '
        Me.btnReedem.BackColor = System.Drawing.Color.Blue
        Me.btnReedem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReedem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReedem.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnReedem.FlatAppearance.BorderSize = 0
        Me.btnReedem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnReedem.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnReedem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnReedem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReedem.ForeColor = System.Drawing.Color.White
        Me.btnReedem.Location = New System.Drawing.Point(7, 1)
        Me.btnReedem.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReedem.Name = "btnReedem"
        Me.btnReedem.Size = New System.Drawing.Size(233, 25)
        Me.btnReedem.TabIndex = 26
        Me.btnReedem.Text = "REDEEM VOUCHER"
        Me.btnReedem.UseVisualStyleBackColor = False
        '
        'tbVoucher
        '
        Me.tbVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVoucher.Location = New System.Drawing.Point(7, 29)
        Me.tbVoucher.Name = "tbVoucher"
        Me.tbVoucher.Size = New System.Drawing.Size(233, 29)
        Me.tbVoucher.TabIndex = 25
        Me.tbVoucher.Text = "--VOUCHER--"
        Me.tbVoucher.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.nupHargaPerLagu)
        Me.Panel6.Controls.Add(Me.nupKomaPerLagu)
        Me.Panel6.Controls.Add(Me.btnUnlimitedCounter)
        Me.Panel6.Controls.Add(Me.lblKomaUnlimitedCounter)
        Me.Panel6.Location = New System.Drawing.Point(516, 280)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(500, 72)
        Me.Panel6.TabIndex = 47
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(239, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 24)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Cost per song"
        '
        'nupHargaPerLagu
        '
        Me.nupHargaPerLagu.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHargaPerLagu.Location = New System.Drawing.Point(243, 27)
        Me.nupHargaPerLagu.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nupHargaPerLagu.Name = "nupHargaPerLagu"
        Me.nupHargaPerLagu.Size = New System.Drawing.Size(156, 44)
        Me.nupHargaPerLagu.TabIndex = 19
        Me.nupHargaPerLagu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHargaPerLagu.ThousandsSeparator = True
        Me.nupHargaPerLagu.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nupKomaPerLagu
        '
        Me.nupKomaPerLagu.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupKomaPerLagu.Location = New System.Drawing.Point(422, 27)
        Me.nupKomaPerLagu.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupKomaPerLagu.Name = "nupKomaPerLagu"
        Me.nupKomaPerLagu.Size = New System.Drawing.Size(64, 44)
        Me.nupKomaPerLagu.TabIndex = 21
        Me.nupKomaPerLagu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnUnlimitedCounter
        '
        Me.btnUnlimitedCounter.BackColor = System.Drawing.Color.Blue
        Me.btnUnlimitedCounter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUnlimitedCounter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnlimitedCounter.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnUnlimitedCounter.FlatAppearance.BorderSize = 0
        Me.btnUnlimitedCounter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnUnlimitedCounter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnUnlimitedCounter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUnlimitedCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlimitedCounter.ForeColor = System.Drawing.Color.White
        Me.btnUnlimitedCounter.Location = New System.Drawing.Point(3, 3)
        Me.btnUnlimitedCounter.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUnlimitedCounter.Name = "btnUnlimitedCounter"
        Me.btnUnlimitedCounter.Size = New System.Drawing.Size(194, 68)
        Me.btnUnlimitedCounter.TabIndex = 23
        Me.btnUnlimitedCounter.Text = "START SONG COUNT"
        Me.btnUnlimitedCounter.UseVisualStyleBackColor = False
        '
        'lblKomaUnlimitedCounter
        '
        Me.lblKomaUnlimitedCounter.BackColor = System.Drawing.Color.White
        Me.lblKomaUnlimitedCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKomaUnlimitedCounter.ForeColor = System.Drawing.Color.Black
        Me.lblKomaUnlimitedCounter.Location = New System.Drawing.Point(399, 27)
        Me.lblKomaUnlimitedCounter.Name = "lblKomaUnlimitedCounter"
        Me.lblKomaUnlimitedCounter.Size = New System.Drawing.Size(28, 44)
        Me.lblKomaUnlimitedCounter.TabIndex = 20
        Me.lblKomaUnlimitedCounter.Text = ","
        Me.lblKomaUnlimitedCounter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.nupKomaPaketCounter)
        Me.Panel5.Controls.Add(Me.btnCounter)
        Me.Panel5.Controls.Add(Me.nupPaketCounter)
        Me.Panel5.Controls.Add(Me.nupHargaPaketCounter)
        Me.Panel5.Controls.Add(Me.lblKomaPaketCounter)
        Me.Panel5.Location = New System.Drawing.Point(516, 235)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(500, 42)
        Me.Panel5.TabIndex = 46
        '
        'nupKomaPaketCounter
        '
        Me.nupKomaPaketCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupKomaPaketCounter.Location = New System.Drawing.Point(436, 3)
        Me.nupKomaPaketCounter.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupKomaPaketCounter.Name = "nupKomaPaketCounter"
        Me.nupKomaPaketCounter.Size = New System.Drawing.Size(50, 35)
        Me.nupKomaPaketCounter.TabIndex = 23
        Me.nupKomaPaketCounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCounter
        '
        Me.btnCounter.BackColor = System.Drawing.Color.Blue
        Me.btnCounter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCounter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCounter.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCounter.FlatAppearance.BorderSize = 0
        Me.btnCounter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnCounter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnCounter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCounter.ForeColor = System.Drawing.Color.White
        Me.btnCounter.Location = New System.Drawing.Point(3, 3)
        Me.btnCounter.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCounter.Name = "btnCounter"
        Me.btnCounter.Size = New System.Drawing.Size(194, 35)
        Me.btnCounter.TabIndex = 8
        Me.btnCounter.Text = "START SONG PACKAGE"
        Me.btnCounter.UseVisualStyleBackColor = False
        '
        'nupPaketCounter
        '
        Me.nupPaketCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupPaketCounter.Location = New System.Drawing.Point(203, 3)
        Me.nupPaketCounter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupPaketCounter.Name = "nupPaketCounter"
        Me.nupPaketCounter.Size = New System.Drawing.Size(74, 35)
        Me.nupPaketCounter.TabIndex = 12
        Me.nupPaketCounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupPaketCounter.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'nupHargaPaketCounter
        '
        Me.nupHargaPaketCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHargaPaketCounter.Location = New System.Drawing.Point(286, 3)
        Me.nupHargaPaketCounter.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHargaPaketCounter.Name = "nupHargaPaketCounter"
        Me.nupHargaPaketCounter.Size = New System.Drawing.Size(133, 35)
        Me.nupHargaPaketCounter.TabIndex = 15
        Me.nupHargaPaketCounter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHargaPaketCounter.ThousandsSeparator = True
        Me.nupHargaPaketCounter.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'lblKomaPaketCounter
        '
        Me.lblKomaPaketCounter.BackColor = System.Drawing.Color.White
        Me.lblKomaPaketCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKomaPaketCounter.ForeColor = System.Drawing.Color.Black
        Me.lblKomaPaketCounter.Location = New System.Drawing.Point(418, 3)
        Me.lblKomaPaketCounter.Name = "lblKomaPaketCounter"
        Me.lblKomaPaketCounter.Size = New System.Drawing.Size(20, 35)
        Me.lblKomaPaketCounter.TabIndex = 22
        Me.lblKomaPaketCounter.Text = ","
        Me.lblKomaPaketCounter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(516, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(500, 20)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "SONG PACKAGE  LIST"
        '
        'dgvCounter
        '
        Me.dgvCounter.AllowUserToAddRows = False
        Me.dgvCounter.AllowUserToDeleteRows = False
        Me.dgvCounter.AllowUserToResizeColumns = False
        Me.dgvCounter.AllowUserToResizeRows = False
        Me.dgvCounter.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCounter.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCounter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCounter.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCounter.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvCounter.Location = New System.Drawing.Point(516, 34)
        Me.dgvCounter.MultiSelect = False
        Me.dgvCounter.Name = "dgvCounter"
        Me.dgvCounter.RowHeadersVisible = False
        Me.dgvCounter.RowTemplate.Height = 40
        Me.dgvCounter.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvCounter.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCounter.Size = New System.Drawing.Size(500, 200)
        Me.dgvCounter.TabIndex = 44
        '
        'tmrTaskManager
        '
        Me.tmrTaskManager.Interval = 1000
        '
        'FmKiosk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1200, 600)
        Me.Controls.Add(Me.PanelUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmKiosk"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmKiosk"
        Me.PanelUtama.ResumeLayout(False)
        Me.pnlKibod.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nupHargaPermenit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupBelakangKomaPermenit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.nupBelakangKomaPaket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTimeTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.nupHargaPerLagu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupKomaPerLagu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.nupKomaPaketCounter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupPaketCounter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHargaPaketCounter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCounter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
