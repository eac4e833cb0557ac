<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmKonfirmasi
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
        Me.pnlPayment = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbCard = New System.Windows.Forms.RadioButton()
        Me.rbCash = New System.Windows.Forms.RadioButton()
        Me.lblPemakaian = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnKonfirmasi = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.lblVoucher = New System.Windows.Forms.Label()
        Me.pnlPayment.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPayment
        '
        Me.pnlPayment.BackColor = System.Drawing.Color.Transparent
        Me.pnlPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPayment.Controls.Add(Me.Label2)
        Me.pnlPayment.Controls.Add(Me.rbCard)
        Me.pnlPayment.Controls.Add(Me.rbCash)
        Me.pnlPayment.Location = New System.Drawing.Point(4, 173)
        Me.pnlPayment.Name = "pnlPayment"
        Me.pnlPayment.Size = New System.Drawing.Size(393, 40)
        Me.pnlPayment.TabIndex = 63
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 25)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Payment method"
        '
        'rbCard
        '
        Me.rbCard.AutoSize = True
        Me.rbCard.BackColor = System.Drawing.Color.Transparent
        Me.rbCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCard.ForeColor = System.Drawing.Color.White
        Me.rbCard.Location = New System.Drawing.Point(307, 9)
        Me.rbCard.Name = "rbCard"
        Me.rbCard.Size = New System.Drawing.Size(61, 24)
        Me.rbCard.TabIndex = 1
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
        Me.rbCash.Location = New System.Drawing.Point(201, 8)
        Me.rbCash.Name = "rbCash"
        Me.rbCash.Size = New System.Drawing.Size(64, 24)
        Me.rbCash.TabIndex = 0
        Me.rbCash.TabStop = True
        Me.rbCash.Text = "Cash"
        Me.rbCash.UseVisualStyleBackColor = False
        '
        'lblPemakaian
        '
        Me.lblPemakaian.BackColor = System.Drawing.Color.Transparent
        Me.lblPemakaian.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPemakaian.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPemakaian.ForeColor = System.Drawing.Color.White
        Me.lblPemakaian.Location = New System.Drawing.Point(4, 99)
        Me.lblPemakaian.Name = "lblPemakaian"
        Me.lblPemakaian.Size = New System.Drawing.Size(393, 71)
        Me.lblPemakaian.TabIndex = 62
        Me.lblPemakaian.Text = "lblPemakaian"
        Me.lblPemakaian.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(89, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 25)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Start Karaoke Program"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(115, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(172, 25)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "CONFIRMATION"
        '
        'btnKonfirmasi
        '
        Me.btnKonfirmasi.BackColor = System.Drawing.Color.Transparent
        Me.btnKonfirmasi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnKonfirmasi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKonfirmasi.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnKonfirmasi.FlatAppearance.BorderSize = 0
        Me.btnKonfirmasi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnKonfirmasi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.btnKonfirmasi.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnKonfirmasi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKonfirmasi.ForeColor = System.Drawing.Color.White
        Me.btnKonfirmasi.Location = New System.Drawing.Point(25, 244)
        Me.btnKonfirmasi.Name = "btnKonfirmasi"
        Me.btnKonfirmasi.Size = New System.Drawing.Size(134, 41)
        Me.btnKonfirmasi.TabIndex = 59
        Me.btnKonfirmasi.Text = "OK"
        Me.btnKonfirmasi.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(242, 244)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(134, 41)
        Me.btnClose.TabIndex = 58
        Me.btnClose.Text = "CANCEL"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'tmrNongol
        '
        '
        'lblVoucher
        '
        Me.lblVoucher.BackColor = System.Drawing.Color.Transparent
        Me.lblVoucher.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVoucher.ForeColor = System.Drawing.Color.White
        Me.lblVoucher.Location = New System.Drawing.Point(136, 218)
        Me.lblVoucher.Name = "lblVoucher"
        Me.lblVoucher.Size = New System.Drawing.Size(100, 23)
        Me.lblVoucher.TabIndex = 64
        Me.lblVoucher.Text = "VOUCHER"
        Me.lblVoucher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVoucher.Visible = False
        '
        'FmKonfirmasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(401, 297)
        Me.Controls.Add(Me.pnlPayment)
        Me.Controls.Add(Me.lblPemakaian)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnKonfirmasi)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblVoucher)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmKonfirmasi"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmKonfirmasi"
        Me.pnlPayment.ResumeLayout(False)
        Me.pnlPayment.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlPayment As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbCard As System.Windows.Forms.RadioButton
    Friend WithEvents rbCash As System.Windows.Forms.RadioButton
    Friend WithEvents lblPemakaian As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnKonfirmasi As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tmrNongol As System.Windows.Forms.Timer
    Friend WithEvents lblVoucher As System.Windows.Forms.Label
End Class
