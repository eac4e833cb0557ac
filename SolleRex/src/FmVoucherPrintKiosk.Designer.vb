<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmVoucherPrintKiosk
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
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.btnPageSetup = New System.Windows.Forms.Button()
        Me.nupHalaman = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblJmlhHalaman = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnZommOut = New System.Windows.Forms.Button()
        Me.btnZoomIn = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlHalaman = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbFont = New System.Windows.Forms.ComboBox()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.pnlPrintControl = New System.Windows.Forms.Panel()
        Me.pnlPreviewVoucher = New System.Windows.Forms.Panel()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.PanelUtama.SuspendLayout()
        CType(Me.nupHalaman, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHalaman.SuspendLayout()
        Me.pnlPrintControl.SuspendLayout()
        Me.pnlPreviewVoucher.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelUtama
        '
        Me.PanelUtama.BackColor = System.Drawing.Color.Black
        Me.PanelUtama.Controls.Add(Me.pnlPreviewVoucher)
        Me.PanelUtama.Controls.Add(Me.btnCancel)
        Me.PanelUtama.Location = New System.Drawing.Point(12, 12)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(1000, 580)
        Me.PanelUtama.TabIndex = 0
        '
        'btnPageSetup
        '
        Me.btnPageSetup.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnPageSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPageSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPageSetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPageSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPageSetup.ForeColor = System.Drawing.Color.White
        Me.btnPageSetup.Location = New System.Drawing.Point(312, 0)
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Size = New System.Drawing.Size(112, 30)
        Me.btnPageSetup.TabIndex = 58
        Me.btnPageSetup.Text = "Page Setup"
        Me.btnPageSetup.UseVisualStyleBackColor = False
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
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(574, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 30)
        Me.btnPrint.TabIndex = 59
        Me.btnPrint.Text = "PRINT"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnZommOut
        '
        Me.btnZommOut.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnZommOut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnZommOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZommOut.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnZommOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZommOut.ForeColor = System.Drawing.Color.White
        Me.btnZommOut.Location = New System.Drawing.Point(277, 0)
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
        Me.btnZoomIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomIn.ForeColor = System.Drawing.Color.White
        Me.btnZoomIn.Location = New System.Drawing.Point(199, 0)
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
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(231, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 20)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "zoom"
        '
        'pnlHalaman
        '
        Me.pnlHalaman.Controls.Add(Me.nupHalaman)
        Me.pnlHalaman.Controls.Add(Me.Label11)
        Me.pnlHalaman.Controls.Add(Me.lblJmlhHalaman)
        Me.pnlHalaman.Controls.Add(Me.Label12)
        Me.pnlHalaman.Location = New System.Drawing.Point(821, 1)
        Me.pnlHalaman.Name = "pnlHalaman"
        Me.pnlHalaman.Size = New System.Drawing.Size(125, 26)
        Me.pnlHalaman.TabIndex = 54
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
        'cmbFont
        '
        Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFont.DropDownWidth = 300
        Me.cmbFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Location = New System.Drawing.Point(6, 5)
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(186, 21)
        Me.cmbFont.TabIndex = 9
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 37)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(959, 468)
        Me.PrintPreviewControl1.TabIndex = 31
        Me.PrintPreviewControl1.Zoom = 0.8R
        '
        'PrintDocument1
        '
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
        Me.pnlPrintControl.Size = New System.Drawing.Size(951, 32)
        Me.pnlPrintControl.TabIndex = 32
        '
        'pnlPreviewVoucher
        '
        Me.pnlPreviewVoucher.BackColor = System.Drawing.Color.Transparent
        Me.pnlPreviewVoucher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlPreviewVoucher.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPreviewVoucher.Controls.Add(Me.PrintPreviewControl1)
        Me.pnlPreviewVoucher.Controls.Add(Me.pnlPrintControl)
        Me.pnlPreviewVoucher.Location = New System.Drawing.Point(10, 60)
        Me.pnlPreviewVoucher.Name = "pnlPreviewVoucher"
        Me.pnlPreviewVoucher.Size = New System.Drawing.Size(961, 507)
        Me.pnlPreviewVoucher.TabIndex = 77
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
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        Me.PageSetupDialog1.EnableMetric = True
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
        Me.btnCancel.Location = New System.Drawing.Point(951, 13)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(40, 40)
        Me.btnCancel.TabIndex = 76
        Me.btnCancel.Text = "X"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'tmrNongol
        '
        '
        'FmVoucherPrintKiosk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1200, 600)
        Me.Controls.Add(Me.PanelUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmVoucherPrintKiosk"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmVoucherPrintKiosk"
        Me.PanelUtama.ResumeLayout(False)
        CType(Me.nupHalaman, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHalaman.ResumeLayout(False)
        Me.pnlHalaman.PerformLayout()
        Me.pnlPrintControl.ResumeLayout(False)
        Me.pnlPrintControl.PerformLayout()
        Me.pnlPreviewVoucher.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelUtama As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewVoucher As System.Windows.Forms.Panel
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents pnlPrintControl As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPageSetup As System.Windows.Forms.Button
    Friend WithEvents btnZommOut As System.Windows.Forms.Button
    Friend WithEvents btnZoomIn As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pnlHalaman As System.Windows.Forms.Panel
    Friend WithEvents nupHalaman As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblJmlhHalaman As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents tmrNongol As System.Windows.Forms.Timer
End Class
