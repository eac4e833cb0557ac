<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.LblProgress = New System.Windows.Forms.Label()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BGWProses = New System.ComponentModel.BackgroundWorker()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.CBYangBaruSaja = New System.Windows.Forms.CheckBox()
        Me.BGWLaporUpdate = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'LblProgress
        '
        Me.LblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProgress.Location = New System.Drawing.Point(8, 9)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(583, 72)
        Me.LblProgress.TabIndex = 0
        Me.LblProgress.Text = "..."
        '
        'BtnStop
        '
        Me.BtnStop.Location = New System.Drawing.Point(485, 100)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(106, 32)
        Me.BtnStop.TabIndex = 1
        Me.BtnStop.Text = "CLOSE"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'BGWProses
        '
        Me.BGWProses.WorkerReportsProgress = True
        '
        'BtnStart
        '
        Me.BtnStart.Location = New System.Drawing.Point(12, 100)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(106, 32)
        Me.BtnStart.TabIndex = 2
        Me.BtnStart.Text = "START"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'CBYangBaruSaja
        '
        Me.CBYangBaruSaja.AutoSize = True
        Me.CBYangBaruSaja.Checked = True
        Me.CBYangBaruSaja.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBYangBaruSaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBYangBaruSaja.Location = New System.Drawing.Point(124, 104)
        Me.CBYangBaruSaja.Name = "CBYangBaruSaja"
        Me.CBYangBaruSaja.Size = New System.Drawing.Size(135, 24)
        Me.CBYangBaruSaja.TabIndex = 3
        Me.CBYangBaruSaja.Text = "Yang baru saja"
        Me.CBYangBaruSaja.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 144)
        Me.Controls.Add(Me.CBYangBaruSaja)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.BtnStop)
        Me.Controls.Add(Me.LblProgress)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JaldaLia - Icon Generator"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerNongol As Timer
    Friend WithEvents LblProgress As Label
    Friend WithEvents BtnStop As Button
    Friend WithEvents BGWProses As System.ComponentModel.BackgroundWorker
    Friend WithEvents BtnStart As Button
    Friend WithEvents CBYangBaruSaja As CheckBox
    Friend WithEvents BGWLaporUpdate As System.ComponentModel.BackgroundWorker
End Class
