<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmReceiptnSetup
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
        Me.rbNoPrint = New System.Windows.Forms.RadioButton()
        Me.rbConfirm = New System.Windows.Forms.RadioButton()
        Me.rbAuto = New System.Windows.Forms.RadioButton()
        Me.nupRight = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gbMargin = New System.Windows.Forms.GroupBox()
        Me.nupLeft = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nupBottom = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nupTop = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nupHeight = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nupWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbManual = New System.Windows.Forms.CheckBox()
        Me.nupFontSize = New System.Windows.Forms.NumericUpDown()
        Me.cmbPrinter = New System.Windows.Forms.ComboBox()
        Me.lblPrinter = New System.Windows.Forms.Label()
        Me.cmbFont = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        CType(Me.nupRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMargin.SuspendLayout()
        CType(Me.nupLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbNoPrint
        '
        Me.rbNoPrint.AutoSize = True
        Me.rbNoPrint.Checked = True
        Me.rbNoPrint.Location = New System.Drawing.Point(199, 274)
        Me.rbNoPrint.Name = "rbNoPrint"
        Me.rbNoPrint.Size = New System.Drawing.Size(63, 17)
        Me.rbNoPrint.TabIndex = 26
        Me.rbNoPrint.TabStop = True
        Me.rbNoPrint.Text = "No Print"
        Me.rbNoPrint.UseVisualStyleBackColor = True
        '
        'rbConfirm
        '
        Me.rbConfirm.AutoSize = True
        Me.rbConfirm.Location = New System.Drawing.Point(102, 274)
        Me.rbConfirm.Name = "rbConfirm"
        Me.rbConfirm.Size = New System.Drawing.Size(73, 17)
        Me.rbConfirm.TabIndex = 25
        Me.rbConfirm.Text = "Konfirmasi"
        Me.rbConfirm.UseVisualStyleBackColor = True
        '
        'rbAuto
        '
        Me.rbAuto.AutoSize = True
        Me.rbAuto.Location = New System.Drawing.Point(12, 274)
        Me.rbAuto.Name = "rbAuto"
        Me.rbAuto.Size = New System.Drawing.Size(71, 17)
        Me.rbAuto.TabIndex = 24
        Me.rbAuto.Text = "Auto Print"
        Me.rbAuto.UseVisualStyleBackColor = True
        '
        'nupRight
        '
        Me.nupRight.Location = New System.Drawing.Point(182, 96)
        Me.nupRight.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nupRight.Name = "nupRight"
        Me.nupRight.Size = New System.Drawing.Size(65, 20)
        Me.nupRight.TabIndex = 20
        Me.nupRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(141, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Right"
        '
        'gbMargin
        '
        Me.gbMargin.Controls.Add(Me.nupRight)
        Me.gbMargin.Controls.Add(Me.Label7)
        Me.gbMargin.Controls.Add(Me.nupLeft)
        Me.gbMargin.Controls.Add(Me.Label8)
        Me.gbMargin.Controls.Add(Me.nupBottom)
        Me.gbMargin.Controls.Add(Me.Label6)
        Me.gbMargin.Controls.Add(Me.nupTop)
        Me.gbMargin.Controls.Add(Me.Label5)
        Me.gbMargin.Controls.Add(Me.nupHeight)
        Me.gbMargin.Controls.Add(Me.Label4)
        Me.gbMargin.Controls.Add(Me.nupWidth)
        Me.gbMargin.Controls.Add(Me.Label3)
        Me.gbMargin.Location = New System.Drawing.Point(15, 128)
        Me.gbMargin.Name = "gbMargin"
        Me.gbMargin.Size = New System.Drawing.Size(257, 131)
        Me.gbMargin.TabIndex = 23
        Me.gbMargin.TabStop = False
        Me.gbMargin.Text = "Margin && Paper Size"
        '
        'nupLeft
        '
        Me.nupLeft.Location = New System.Drawing.Point(47, 96)
        Me.nupLeft.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nupLeft.Name = "nupLeft"
        Me.nupLeft.Size = New System.Drawing.Size(65, 20)
        Me.nupLeft.TabIndex = 18
        Me.nupLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Left"
        '
        'nupBottom
        '
        Me.nupBottom.Location = New System.Drawing.Point(182, 56)
        Me.nupBottom.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nupBottom.Name = "nupBottom"
        Me.nupBottom.Size = New System.Drawing.Size(65, 20)
        Me.nupBottom.TabIndex = 16
        Me.nupBottom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(141, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Bottom"
        '
        'nupTop
        '
        Me.nupTop.Location = New System.Drawing.Point(47, 56)
        Me.nupTop.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nupTop.Name = "nupTop"
        Me.nupTop.Size = New System.Drawing.Size(65, 20)
        Me.nupTop.TabIndex = 14
        Me.nupTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Top"
        '
        'nupHeight
        '
        Me.nupHeight.Location = New System.Drawing.Point(182, 19)
        Me.nupHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nupHeight.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.nupHeight.Name = "nupHeight"
        Me.nupHeight.Size = New System.Drawing.Size(65, 20)
        Me.nupHeight.TabIndex = 12
        Me.nupHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupHeight.Value = New Decimal(New Integer() {280, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(138, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Height"
        '
        'nupWidth
        '
        Me.nupWidth.Location = New System.Drawing.Point(47, 19)
        Me.nupWidth.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nupWidth.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.nupWidth.Name = "nupWidth"
        Me.nupWidth.Size = New System.Drawing.Size(65, 20)
        Me.nupWidth.TabIndex = 10
        Me.nupWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupWidth.Value = New Decimal(New Integer() {280, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Width"
        '
        'cbManual
        '
        Me.cbManual.AutoSize = True
        Me.cbManual.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbManual.Location = New System.Drawing.Point(15, 105)
        Me.cbManual.Name = "cbManual"
        Me.cbManual.Size = New System.Drawing.Size(171, 17)
        Me.cbManual.TabIndex = 22
        Me.cbManual.Text = "Manual Paper Size and Margin"
        Me.cbManual.UseVisualStyleBackColor = True
        '
        'nupFontSize
        '
        Me.nupFontSize.Location = New System.Drawing.Point(74, 74)
        Me.nupFontSize.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nupFontSize.Minimum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nupFontSize.Name = "nupFontSize"
        Me.nupFontSize.Size = New System.Drawing.Size(47, 20)
        Me.nupFontSize.TabIndex = 21
        Me.nupFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupFontSize.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'cmbPrinter
        '
        Me.cmbPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrinter.FormattingEnabled = True
        Me.cmbPrinter.Location = New System.Drawing.Point(74, 14)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.Size = New System.Drawing.Size(198, 21)
        Me.cmbPrinter.TabIndex = 15
        '
        'lblPrinter
        '
        Me.lblPrinter.AutoSize = True
        Me.lblPrinter.Location = New System.Drawing.Point(12, 17)
        Me.lblPrinter.Name = "lblPrinter"
        Me.lblPrinter.Size = New System.Drawing.Size(37, 13)
        Me.lblPrinter.TabIndex = 14
        Me.lblPrinter.Text = "Printer"
        '
        'cmbFont
        '
        Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Location = New System.Drawing.Point(74, 41)
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(198, 21)
        Me.cmbFont.TabIndex = 19
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(197, 306)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Font Size"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Font"
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(15, 306)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 16
        Me.btnApply.Text = "APPLY"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'FmReceiptnSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(284, 342)
        Me.Controls.Add(Me.rbNoPrint)
        Me.Controls.Add(Me.rbConfirm)
        Me.Controls.Add(Me.rbAuto)
        Me.Controls.Add(Me.gbMargin)
        Me.Controls.Add(Me.cbManual)
        Me.Controls.Add(Me.nupFontSize)
        Me.Controls.Add(Me.cmbPrinter)
        Me.Controls.Add(Me.lblPrinter)
        Me.Controls.Add(Me.cmbFont)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnApply)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FmReceiptnSetup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FmReceiptnSetup"
        CType(Me.nupRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMargin.ResumeLayout(False)
        Me.gbMargin.PerformLayout()
        CType(Me.nupLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbNoPrint As System.Windows.Forms.RadioButton
    Friend WithEvents rbConfirm As System.Windows.Forms.RadioButton
    Friend WithEvents rbAuto As System.Windows.Forms.RadioButton
    Friend WithEvents nupRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents gbMargin As System.Windows.Forms.GroupBox
    Friend WithEvents nupLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nupBottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nupTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nupHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nupWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbManual As System.Windows.Forms.CheckBox
    Friend WithEvents nupFontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents lblPrinter As System.Windows.Forms.Label
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
End Class
