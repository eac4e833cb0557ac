<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdate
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
        Me.RTBPembaharuan = New System.Windows.Forms.RichTextBox()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.PnlProgress = New System.Windows.Forms.Panel()
        Me.LblProg4 = New System.Windows.Forms.Label()
        Me.LblProg3 = New System.Windows.Forms.Label()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblProg2 = New System.Windows.Forms.Label()
        Me.LblProg1 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.LabelWait = New System.Windows.Forms.Label()
        Me.PnlProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'RTBPembaharuan
        '
        Me.RTBPembaharuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTBPembaharuan.Location = New System.Drawing.Point(0, 0)
        Me.RTBPembaharuan.Name = "RTBPembaharuan"
        Me.RTBPembaharuan.Size = New System.Drawing.Size(648, 136)
        Me.RTBPembaharuan.TabIndex = 0
        Me.RTBPembaharuan.Text = ""
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(12, 142)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(278, 33)
        Me.BtnUpdate.TabIndex = 1
        Me.BtnUpdate.Text = "UPDATE"
        Me.BtnUpdate.UseVisualStyleBackColor = True
        '
        'PnlProgress
        '
        Me.PnlProgress.Controls.Add(Me.LabelWait)
        Me.PnlProgress.Controls.Add(Me.LblProg4)
        Me.PnlProgress.Controls.Add(Me.LblProg3)
        Me.PnlProgress.Controls.Add(Me.ProgressBar3)
        Me.PnlProgress.Controls.Add(Me.Label5)
        Me.PnlProgress.Controls.Add(Me.ProgressBar4)
        Me.PnlProgress.Controls.Add(Me.Label6)
        Me.PnlProgress.Controls.Add(Me.LblProg2)
        Me.PnlProgress.Controls.Add(Me.LblProg1)
        Me.PnlProgress.Controls.Add(Me.ProgressBar2)
        Me.PnlProgress.Controls.Add(Me.Label2)
        Me.PnlProgress.Controls.Add(Me.ProgressBar1)
        Me.PnlProgress.Controls.Add(Me.Label1)
        Me.PnlProgress.Location = New System.Drawing.Point(12, 181)
        Me.PnlProgress.Name = "PnlProgress"
        Me.PnlProgress.Size = New System.Drawing.Size(624, 137)
        Me.PnlProgress.TabIndex = 2
        Me.PnlProgress.Visible = False
        '
        'LblProg4
        '
        Me.LblProg4.Location = New System.Drawing.Point(526, 83)
        Me.LblProg4.Name = "LblProg4"
        Me.LblProg4.Size = New System.Drawing.Size(90, 16)
        Me.LblProg4.TabIndex = 11
        Me.LblProg4.Text = "0/0 Mb"
        Me.LblProg4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProg3
        '
        Me.LblProg3.Location = New System.Drawing.Point(526, 60)
        Me.LblProg3.Name = "LblProg3"
        Me.LblProg3.Size = New System.Drawing.Size(90, 16)
        Me.LblProg3.TabIndex = 10
        Me.LblProg3.Text = "0/0 Mb"
        Me.LblProg3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(68, 68)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(453, 10)
        Me.ProgressBar3.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "part 4"
        '
        'ProgressBar4
        '
        Me.ProgressBar4.Location = New System.Drawing.Point(67, 90)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(454, 10)
        Me.ProgressBar4.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "part 3"
        '
        'LblProg2
        '
        Me.LblProg2.Location = New System.Drawing.Point(526, 39)
        Me.LblProg2.Name = "LblProg2"
        Me.LblProg2.Size = New System.Drawing.Size(90, 16)
        Me.LblProg2.TabIndex = 5
        Me.LblProg2.Text = "0/0 Mb"
        Me.LblProg2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProg1
        '
        Me.LblProg1.Location = New System.Drawing.Point(526, 18)
        Me.LblProg1.Name = "LblProg1"
        Me.LblProg1.Size = New System.Drawing.Size(90, 16)
        Me.LblProg1.TabIndex = 4
        Me.LblProg1.Text = "0/0 Mb"
        Me.LblProg1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(67, 45)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(453, 10)
        Me.ProgressBar2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "part 2"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(67, 20)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(454, 10)
        Me.ProgressBar1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "part 1"
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(358, 142)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(278, 33)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "CANCEL"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'LabelWait
        '
        Me.LabelWait.AutoSize = True
        Me.LabelWait.Location = New System.Drawing.Point(267, 116)
        Me.LabelWait.Name = "LabelWait"
        Me.LabelWait.Size = New System.Drawing.Size(86, 13)
        Me.LabelWait.TabIndex = 4
        Me.LabelWait.Text = "mohon dituggu..."
        '
        'FormUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 334)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.PnlProgress)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.RTBPembaharuan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormUpdate"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Update SolleRex"
        Me.PnlProgress.ResumeLayout(False)
        Me.PnlProgress.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RTBPembaharuan As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents PnlProgress As System.Windows.Forms.Panel
    Friend WithEvents LblProg2 As System.Windows.Forms.Label
    Friend WithEvents LblProg1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblProg4 As System.Windows.Forms.Label
    Friend WithEvents LblProg3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents LabelWait As System.Windows.Forms.Label
End Class
