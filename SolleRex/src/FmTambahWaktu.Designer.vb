<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTambahWaktu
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
        Me.tmrNongol = New System.Windows.Forms.Timer(Me.components)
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
        Me.pnlKibod = New System.Windows.Forms.Panel()
        Me.pnlTambahWaktu = New System.Windows.Forms.Panel()
        Me.btnTambahWaktu = New System.Windows.Forms.Button()
        Me.lblKoma1 = New System.Windows.Forms.Label()
        Me.nupHarga = New System.Windows.Forms.NumericUpDown()
        Me.lblTambahanBiaya = New System.Windows.Forms.Label()
        Me.lblUnit = New System.Windows.Forms.Label()
        Me.nupWaktu = New System.Windows.Forms.NumericUpDown()
        Me.nupBelakangKomaPaket = New System.Windows.Forms.NumericUpDown()
        Me.pnlWaktu = New System.Windows.Forms.Panel()
        Me.lblVoucher = New System.Windows.Forms.Label()
        Me.pnlPayment = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbCard = New System.Windows.Forms.RadioButton()
        Me.rbCash = New System.Windows.Forms.RadioButton()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.lblModeWaktu = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSisaWaktu = New System.Windows.Forms.Label()
        Me.lblTagihan = New System.Windows.Forms.Label()
        Me.lblKoma2 = New System.Windows.Forms.Label()
        Me.nupHargaPermenit = New System.Windows.Forms.NumericUpDown()
        Me.nupBelakangKomaPermenit = New System.Windows.Forms.NumericUpDown()
        Me.btnSwitch = New System.Windows.Forms.Button()
        Me.pnlSwitch = New System.Windows.Forms.Panel()
        Me.lblHargaPerUnit = New System.Windows.Forms.Label()
        Me.pnlAtas = New System.Windows.Forms.Panel()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCaps = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblDefault = New System.Windows.Forms.Label()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlPassword = New System.Windows.Forms.Panel()
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.pnlKibod.SuspendLayout()
        Me.pnlTambahWaktu.SuspendLayout()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupBelakangKomaPaket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWaktu.SuspendLayout()
        Me.pnlPayment.SuspendLayout()
        CType(Me.nupHargaPermenit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupBelakangKomaPermenit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSwitch.SuspendLayout()
        Me.pnlAtas.SuspendLayout()
        Me.pnlPassword.SuspendLayout()
        Me.PanelUtama.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrNongol
        '
        Me.tmrNongol.Interval = 1000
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
        Me.pnlKibod.Location = New System.Drawing.Point(6, 322)
        Me.pnlKibod.Name = "pnlKibod"
        Me.pnlKibod.Size = New System.Drawing.Size(1007, 120)
        Me.pnlKibod.TabIndex = 44
        '
        'pnlTambahWaktu
        '
        Me.pnlTambahWaktu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTambahWaktu.Controls.Add(Me.btnTambahWaktu)
        Me.pnlTambahWaktu.Controls.Add(Me.lblKoma1)
        Me.pnlTambahWaktu.Controls.Add(Me.nupHarga)
        Me.pnlTambahWaktu.Controls.Add(Me.lblTambahanBiaya)
        Me.pnlTambahWaktu.Controls.Add(Me.lblUnit)
        Me.pnlTambahWaktu.Controls.Add(Me.nupWaktu)
        Me.pnlTambahWaktu.Controls.Add(Me.nupBelakangKomaPaket)
        Me.pnlTambahWaktu.Location = New System.Drawing.Point(300, 10)
        Me.pnlTambahWaktu.Name = "pnlTambahWaktu"
        Me.pnlTambahWaktu.Size = New System.Drawing.Size(283, 151)
        Me.pnlTambahWaktu.TabIndex = 28
        '
        'btnTambahWaktu
        '
        Me.btnTambahWaktu.BackColor = System.Drawing.Color.Indigo
        Me.btnTambahWaktu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTambahWaktu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTambahWaktu.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTambahWaktu.FlatAppearance.BorderSize = 0
        Me.btnTambahWaktu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnTambahWaktu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnTambahWaktu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnTambahWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTambahWaktu.ForeColor = System.Drawing.Color.White
        Me.btnTambahWaktu.Location = New System.Drawing.Point(13, 9)
        Me.btnTambahWaktu.Name = "btnTambahWaktu"
        Me.btnTambahWaktu.Size = New System.Drawing.Size(166, 49)
        Me.btnTambahWaktu.TabIndex = 28
        Me.btnTambahWaktu.Text = "TAMBAH WAKTU"
        Me.btnTambahWaktu.UseVisualStyleBackColor = False
        '
        'lblKoma1
        '
        Me.lblKoma1.BackColor = System.Drawing.Color.White
        Me.lblKoma1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma1.ForeColor = System.Drawing.Color.Black
        Me.lblKoma1.Location = New System.Drawing.Point(182, 93)
        Me.lblKoma1.Name = "lblKoma1"
        Me.lblKoma1.Size = New System.Drawing.Size(28, 44)
        Me.lblKoma1.TabIndex = 22
        Me.lblKoma1.Text = ","
        Me.lblKoma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nupHarga
        '
        Me.nupHarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHarga.Location = New System.Drawing.Point(13, 93)
        Me.nupHarga.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nupHarga.Name = "nupHarga"
        Me.nupHarga.Size = New System.Drawing.Size(171, 44)
        Me.nupHarga.TabIndex = 15
        Me.nupHarga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHarga.ThousandsSeparator = True
        Me.nupHarga.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'lblTambahanBiaya
        '
        Me.lblTambahanBiaya.AutoSize = True
        Me.lblTambahanBiaya.BackColor = System.Drawing.Color.Transparent
        Me.lblTambahanBiaya.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTambahanBiaya.ForeColor = System.Drawing.Color.White
        Me.lblTambahanBiaya.Location = New System.Drawing.Point(9, 70)
        Me.lblTambahanBiaya.Name = "lblTambahanBiaya"
        Me.lblTambahanBiaya.Size = New System.Drawing.Size(126, 20)
        Me.lblTambahanBiaya.TabIndex = 14
        Me.lblTambahanBiaya.Text = "Tambahan biaya"
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnit.ForeColor = System.Drawing.Color.White
        Me.lblUnit.Location = New System.Drawing.Point(221, 56)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(48, 20)
        Me.lblUnit.TabIndex = 13
        Me.lblUnit.Text = "Menit"
        '
        'nupWaktu
        '
        Me.nupWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupWaktu.Location = New System.Drawing.Point(185, 9)
        Me.nupWaktu.Maximum = New Decimal(New Integer() {2400, 0, 0, 0})
        Me.nupWaktu.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nupWaktu.Name = "nupWaktu"
        Me.nupWaktu.Size = New System.Drawing.Size(84, 44)
        Me.nupWaktu.TabIndex = 12
        Me.nupWaktu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupWaktu.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nupBelakangKomaPaket
        '
        Me.nupBelakangKomaPaket.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaPaket.Location = New System.Drawing.Point(205, 93)
        Me.nupBelakangKomaPaket.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaPaket.Name = "nupBelakangKomaPaket"
        Me.nupBelakangKomaPaket.Size = New System.Drawing.Size(64, 44)
        Me.nupBelakangKomaPaket.TabIndex = 23
        Me.nupBelakangKomaPaket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlWaktu
        '
        Me.pnlWaktu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWaktu.Controls.Add(Me.lblVoucher)
        Me.pnlWaktu.Controls.Add(Me.pnlPayment)
        Me.pnlWaktu.Controls.Add(Me.btnStop)
        Me.pnlWaktu.Controls.Add(Me.lblModeWaktu)
        Me.pnlWaktu.Controls.Add(Me.Label1)
        Me.pnlWaktu.Controls.Add(Me.lblSisaWaktu)
        Me.pnlWaktu.Controls.Add(Me.lblTagihan)
        Me.pnlWaktu.Location = New System.Drawing.Point(10, 10)
        Me.pnlWaktu.Name = "pnlWaktu"
        Me.pnlWaktu.Size = New System.Drawing.Size(273, 151)
        Me.pnlWaktu.TabIndex = 28
        '
        'lblVoucher
        '
        Me.lblVoucher.BackColor = System.Drawing.Color.Transparent
        Me.lblVoucher.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVoucher.ForeColor = System.Drawing.Color.White
        Me.lblVoucher.Location = New System.Drawing.Point(155, 70)
        Me.lblVoucher.Name = "lblVoucher"
        Me.lblVoucher.Size = New System.Drawing.Size(113, 21)
        Me.lblVoucher.TabIndex = 32
        Me.lblVoucher.Text = "VOUCHER\"
        Me.lblVoucher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVoucher.Visible = False
        '
        'pnlPayment
        '
        Me.pnlPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPayment.Controls.Add(Me.Label5)
        Me.pnlPayment.Controls.Add(Me.rbCard)
        Me.pnlPayment.Controls.Add(Me.rbCash)
        Me.pnlPayment.Location = New System.Drawing.Point(134, 91)
        Me.pnlPayment.Name = "pnlPayment"
        Me.pnlPayment.Size = New System.Drawing.Size(136, 55)
        Me.pnlPayment.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(4, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 20)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "Payment method"
        '
        'rbCard
        '
        Me.rbCard.AutoSize = True
        Me.rbCard.BackColor = System.Drawing.Color.Transparent
        Me.rbCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCard.ForeColor = System.Drawing.Color.White
        Me.rbCard.Location = New System.Drawing.Point(73, 27)
        Me.rbCard.Name = "rbCard"
        Me.rbCard.Size = New System.Drawing.Size(61, 24)
        Me.rbCard.TabIndex = 29
        Me.rbCard.Text = "Card"
        Me.rbCard.UseVisualStyleBackColor = False
        '
        'rbCash
        '
        Me.rbCash.AutoSize = True
        Me.rbCash.BackColor = System.Drawing.Color.Transparent
        Me.rbCash.Checked = True
        Me.rbCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCash.ForeColor = System.Drawing.Color.White
        Me.rbCash.Location = New System.Drawing.Point(12, 27)
        Me.rbCash.Name = "rbCash"
        Me.rbCash.Size = New System.Drawing.Size(64, 24)
        Me.rbCash.TabIndex = 28
        Me.rbCash.TabStop = True
        Me.rbCash.Text = "Cash"
        Me.rbCash.UseVisualStyleBackColor = False
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Indigo
        Me.btnStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnStop.FlatAppearance.BorderSize = 0
        Me.btnStop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnStop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.White
        Me.btnStop.Location = New System.Drawing.Point(11, 91)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(121, 55)
        Me.btnStop.TabIndex = 8
        Me.btnStop.Text = "STOP"
        Me.btnStop.UseVisualStyleBackColor = False
        '
        'lblModeWaktu
        '
        Me.lblModeWaktu.AutoSize = True
        Me.lblModeWaktu.BackColor = System.Drawing.Color.Transparent
        Me.lblModeWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeWaktu.ForeColor = System.Drawing.Color.White
        Me.lblModeWaktu.Location = New System.Drawing.Point(7, 7)
        Me.lblModeWaktu.Name = "lblModeWaktu"
        Me.lblModeWaktu.Size = New System.Drawing.Size(98, 24)
        Me.lblModeWaktu.TabIndex = 24
        Me.lblModeWaktu.Text = "Sisa waktu"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(7, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 24)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Total tagihan"
        '
        'lblSisaWaktu
        '
        Me.lblSisaWaktu.AutoSize = True
        Me.lblSisaWaktu.BackColor = System.Drawing.Color.Transparent
        Me.lblSisaWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSisaWaktu.ForeColor = System.Drawing.Color.White
        Me.lblSisaWaktu.Location = New System.Drawing.Point(142, 7)
        Me.lblSisaWaktu.Name = "lblSisaWaktu"
        Me.lblSisaWaktu.Size = New System.Drawing.Size(98, 24)
        Me.lblSisaWaktu.TabIndex = 26
        Me.lblSisaWaktu.Text = "Sisa waktu"
        '
        'lblTagihan
        '
        Me.lblTagihan.AutoSize = True
        Me.lblTagihan.BackColor = System.Drawing.Color.Transparent
        Me.lblTagihan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTagihan.ForeColor = System.Drawing.Color.White
        Me.lblTagihan.Location = New System.Drawing.Point(142, 48)
        Me.lblTagihan.Name = "lblTagihan"
        Me.lblTagihan.Size = New System.Drawing.Size(117, 24)
        Me.lblTagihan.TabIndex = 27
        Me.lblTagihan.Text = "Total tagihan"
        '
        'lblKoma2
        '
        Me.lblKoma2.BackColor = System.Drawing.Color.White
        Me.lblKoma2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoma2.ForeColor = System.Drawing.Color.Black
        Me.lblKoma2.Location = New System.Drawing.Point(166, 94)
        Me.lblKoma2.Name = "lblKoma2"
        Me.lblKoma2.Size = New System.Drawing.Size(28, 44)
        Me.lblKoma2.TabIndex = 31
        Me.lblKoma2.Text = ","
        Me.lblKoma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nupHargaPermenit
        '
        Me.nupHargaPermenit.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHargaPermenit.Location = New System.Drawing.Point(10, 94)
        Me.nupHargaPermenit.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nupHargaPermenit.Name = "nupHargaPermenit"
        Me.nupHargaPermenit.Size = New System.Drawing.Size(156, 44)
        Me.nupHargaPermenit.TabIndex = 30
        Me.nupHargaPermenit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHargaPermenit.ThousandsSeparator = True
        Me.nupHargaPermenit.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nupBelakangKomaPermenit
        '
        Me.nupBelakangKomaPermenit.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupBelakangKomaPermenit.Location = New System.Drawing.Point(189, 94)
        Me.nupBelakangKomaPermenit.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nupBelakangKomaPermenit.Name = "nupBelakangKomaPermenit"
        Me.nupBelakangKomaPermenit.Size = New System.Drawing.Size(64, 44)
        Me.nupBelakangKomaPermenit.TabIndex = 32
        Me.nupBelakangKomaPermenit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSwitch
        '
        Me.btnSwitch.BackColor = System.Drawing.Color.Indigo
        Me.btnSwitch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSwitch.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSwitch.FlatAppearance.BorderSize = 0
        Me.btnSwitch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnSwitch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnSwitch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSwitch.ForeColor = System.Drawing.Color.White
        Me.btnSwitch.Location = New System.Drawing.Point(10, 10)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(243, 49)
        Me.btnSwitch.TabIndex = 29
        Me.btnSwitch.Text = "UBAH KE MODE UNLIMITED"
        Me.btnSwitch.UseVisualStyleBackColor = False
        '
        'pnlSwitch
        '
        Me.pnlSwitch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSwitch.Controls.Add(Me.nupBelakangKomaPermenit)
        Me.pnlSwitch.Controls.Add(Me.btnSwitch)
        Me.pnlSwitch.Controls.Add(Me.lblHargaPerUnit)
        Me.pnlSwitch.Controls.Add(Me.lblKoma2)
        Me.pnlSwitch.Controls.Add(Me.nupHargaPermenit)
        Me.pnlSwitch.Location = New System.Drawing.Point(603, 10)
        Me.pnlSwitch.Name = "pnlSwitch"
        Me.pnlSwitch.Size = New System.Drawing.Size(267, 152)
        Me.pnlSwitch.TabIndex = 28
        '
        'lblHargaPerUnit
        '
        Me.lblHargaPerUnit.AutoSize = True
        Me.lblHargaPerUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblHargaPerUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHargaPerUnit.ForeColor = System.Drawing.Color.White
        Me.lblHargaPerUnit.Location = New System.Drawing.Point(130, 74)
        Me.lblHargaPerUnit.Name = "lblHargaPerUnit"
        Me.lblHargaPerUnit.Size = New System.Drawing.Size(113, 20)
        Me.lblHargaPerUnit.TabIndex = 33
        Me.lblHargaPerUnit.Text = "Harga per Unit"
        '
        'pnlAtas
        '
        Me.pnlAtas.BackColor = System.Drawing.Color.Transparent
        Me.pnlAtas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAtas.Controls.Add(Me.pnlSwitch)
        Me.pnlAtas.Controls.Add(Me.pnlTambahWaktu)
        Me.pnlAtas.Controls.Add(Me.pnlWaktu)
        Me.pnlAtas.Location = New System.Drawing.Point(20, 15)
        Me.pnlAtas.Name = "pnlAtas"
        Me.pnlAtas.Size = New System.Drawing.Size(880, 175)
        Me.pnlAtas.TabIndex = 41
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
        Me.btnClear.Location = New System.Drawing.Point(871, 287)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(140, 32)
        Me.btnClear.TabIndex = 46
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
        Me.btnCaps.Location = New System.Drawing.Point(729, 287)
        Me.btnCaps.Name = "btnCaps"
        Me.btnCaps.Size = New System.Drawing.Size(140, 32)
        Me.btnCaps.TabIndex = 45
        Me.btnCaps.Text = "CapsLk"
        Me.btnCaps.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Black
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(971, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(50, 50)
        Me.btnClose.TabIndex = 43
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lblDefault
        '
        Me.lblDefault.AutoSize = True
        Me.lblDefault.ForeColor = System.Drawing.Color.White
        Me.lblDefault.Location = New System.Drawing.Point(124, 8)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.Size = New System.Drawing.Size(139, 13)
        Me.lblDefault.TabIndex = 26
        Me.lblDefault.Text = "(default password: jaldalia)"
        '
        'tbPassword
        '
        Me.tbPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPassword.Location = New System.Drawing.Point(3, 26)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(260, 29)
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
        'pnlPassword
        '
        Me.pnlPassword.BackColor = System.Drawing.Color.Transparent
        Me.pnlPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPassword.Controls.Add(Me.lblDefault)
        Me.pnlPassword.Controls.Add(Me.tbPassword)
        Me.pnlPassword.Controls.Add(Me.Label6)
        Me.pnlPassword.Location = New System.Drawing.Point(15, 209)
        Me.pnlPassword.Name = "pnlPassword"
        Me.pnlPassword.Size = New System.Drawing.Size(277, 60)
        Me.pnlPassword.TabIndex = 42
        '
        'PanelUtama
        '
        Me.PanelUtama.BackColor = System.Drawing.Color.Black
        Me.PanelUtama.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelUtama.Controls.Add(Me.pnlAtas)
        Me.PanelUtama.Controls.Add(Me.pnlKibod)
        Me.PanelUtama.Controls.Add(Me.pnlPassword)
        Me.PanelUtama.Controls.Add(Me.btnClose)
        Me.PanelUtama.Controls.Add(Me.btnClear)
        Me.PanelUtama.Controls.Add(Me.btnCaps)
        Me.PanelUtama.Location = New System.Drawing.Point(12, 12)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(1024, 469)
        Me.PanelUtama.TabIndex = 47
        '
        'FmTambahWaktu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1100, 550)
        Me.Controls.Add(Me.PanelUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmTambahWaktu"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmTambahWaktu"
        Me.pnlKibod.ResumeLayout(False)
        Me.pnlTambahWaktu.ResumeLayout(False)
        Me.pnlTambahWaktu.PerformLayout()
        CType(Me.nupHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupWaktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupBelakangKomaPaket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWaktu.ResumeLayout(False)
        Me.pnlWaktu.PerformLayout()
        Me.pnlPayment.ResumeLayout(False)
        Me.pnlPayment.PerformLayout()
        CType(Me.nupHargaPermenit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupBelakangKomaPermenit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSwitch.ResumeLayout(False)
        Me.pnlSwitch.PerformLayout()
        Me.pnlAtas.ResumeLayout(False)
        Me.pnlPassword.ResumeLayout(False)
        Me.pnlPassword.PerformLayout()
        Me.PanelUtama.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrNongol As System.Windows.Forms.Timer
    Friend WithEvents bt9 As System.Windows.Forms.Button
    Friend WithEvents bt8 As System.Windows.Forms.Button
    Friend WithEvents btV As System.Windows.Forms.Button
    Friend WithEvents bt7 As System.Windows.Forms.Button
    Friend WithEvents btA As System.Windows.Forms.Button
    Friend WithEvents bt6 As System.Windows.Forms.Button
    Friend WithEvents btB As System.Windows.Forms.Button
    Friend WithEvents bt5 As System.Windows.Forms.Button
    Friend WithEvents btC As System.Windows.Forms.Button
    Friend WithEvents bt4 As System.Windows.Forms.Button
    Friend WithEvents btD As System.Windows.Forms.Button
    Friend WithEvents bt3 As System.Windows.Forms.Button
    Friend WithEvents btE As System.Windows.Forms.Button
    Friend WithEvents bt2 As System.Windows.Forms.Button
    Friend WithEvents btF As System.Windows.Forms.Button
    Friend WithEvents bt1 As System.Windows.Forms.Button
    Friend WithEvents btG As System.Windows.Forms.Button
    Friend WithEvents bt0 As System.Windows.Forms.Button
    Friend WithEvents btH As System.Windows.Forms.Button
    Friend WithEvents btZ As System.Windows.Forms.Button
    Friend WithEvents btI As System.Windows.Forms.Button
    Friend WithEvents btY As System.Windows.Forms.Button
    Friend WithEvents btJ As System.Windows.Forms.Button
    Friend WithEvents btX As System.Windows.Forms.Button
    Friend WithEvents btK As System.Windows.Forms.Button
    Friend WithEvents btW As System.Windows.Forms.Button
    Friend WithEvents btL As System.Windows.Forms.Button
    Friend WithEvents btM As System.Windows.Forms.Button
    Friend WithEvents btU As System.Windows.Forms.Button
    Friend WithEvents btGaris As System.Windows.Forms.Button
    Friend WithEvents btT As System.Windows.Forms.Button
    Friend WithEvents btKutip As System.Windows.Forms.Button
    Friend WithEvents btS As System.Windows.Forms.Button
    Friend WithEvents btSpasi As System.Windows.Forms.Button
    Friend WithEvents btR As System.Windows.Forms.Button
    Friend WithEvents btBackspace As System.Windows.Forms.Button
    Friend WithEvents btQ As System.Windows.Forms.Button
    Friend WithEvents btN As System.Windows.Forms.Button
    Friend WithEvents btP As System.Windows.Forms.Button
    Friend WithEvents btO As System.Windows.Forms.Button
    Friend WithEvents pnlKibod As System.Windows.Forms.Panel
    Friend WithEvents pnlTambahWaktu As System.Windows.Forms.Panel
    Friend WithEvents btnTambahWaktu As System.Windows.Forms.Button
    Friend WithEvents lblKoma1 As System.Windows.Forms.Label
    Friend WithEvents nupHarga As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTambahanBiaya As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents nupWaktu As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupBelakangKomaPaket As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlWaktu As System.Windows.Forms.Panel
    Friend WithEvents lblVoucher As System.Windows.Forms.Label
    Friend WithEvents pnlPayment As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rbCard As System.Windows.Forms.RadioButton
    Friend WithEvents rbCash As System.Windows.Forms.RadioButton
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents lblModeWaktu As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSisaWaktu As System.Windows.Forms.Label
    Friend WithEvents lblTagihan As System.Windows.Forms.Label
    Friend WithEvents lblKoma2 As System.Windows.Forms.Label
    Friend WithEvents nupHargaPermenit As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupBelakangKomaPermenit As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSwitch As System.Windows.Forms.Button
    Friend WithEvents pnlSwitch As System.Windows.Forms.Panel
    Friend WithEvents lblHargaPerUnit As System.Windows.Forms.Label
    Friend WithEvents pnlAtas As System.Windows.Forms.Panel
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCaps As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblDefault As System.Windows.Forms.Label
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlPassword As System.Windows.Forms.Panel
    Friend WithEvents PanelUtama As System.Windows.Forms.Panel
End Class
