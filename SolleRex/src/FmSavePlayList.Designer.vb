<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSavePlayList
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
        Me.LblJudul = New System.Windows.Forms.Label()
        Me.TBNama = New System.Windows.Forms.TextBox()
        Me.LBDaftar = New System.Windows.Forms.ListBox()
        Me.BtnSimpan = New System.Windows.Forms.Button()
        Me.BtnBuka = New System.Windows.Forms.Button()
        Me.BtnTutup = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblJudul
        '
        Me.LblJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJudul.ForeColor = System.Drawing.Color.White
        Me.LblJudul.Location = New System.Drawing.Point(12, 9)
        Me.LblJudul.Name = "LblJudul"
        Me.LblJudul.Size = New System.Drawing.Size(476, 30)
        Me.LblJudul.TabIndex = 0
        Me.LblJudul.Text = "SAVE / LOAD PLAYLIST"
        Me.LblJudul.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBNama
        '
        Me.TBNama.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBNama.Location = New System.Drawing.Point(12, 48)
        Me.TBNama.Name = "TBNama"
        Me.TBNama.Size = New System.Drawing.Size(340, 26)
        Me.TBNama.TabIndex = 1
        '
        'LBDaftar
        '
        Me.LBDaftar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBDaftar.FormattingEnabled = True
        Me.LBDaftar.ItemHeight = 20
        Me.LBDaftar.Location = New System.Drawing.Point(12, 84)
        Me.LBDaftar.Name = "LBDaftar"
        Me.LBDaftar.Size = New System.Drawing.Size(340, 244)
        Me.LBDaftar.TabIndex = 2
        '
        'BtnSimpan
        '
        Me.BtnSimpan.BackColor = System.Drawing.Color.Black
        Me.BtnSimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSimpan.ForeColor = System.Drawing.Color.White
        Me.BtnSimpan.Location = New System.Drawing.Point(368, 46)
        Me.BtnSimpan.Name = "BtnSimpan"
        Me.BtnSimpan.Size = New System.Drawing.Size(120, 40)
        Me.BtnSimpan.TabIndex = 3
        Me.BtnSimpan.Text = "SAVE"
        Me.BtnSimpan.UseVisualStyleBackColor = False
        '
        'BtnBuka
        '
        Me.BtnBuka.BackColor = System.Drawing.Color.Black
        Me.BtnBuka.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBuka.ForeColor = System.Drawing.Color.White
        Me.BtnBuka.Location = New System.Drawing.Point(368, 96)
        Me.BtnBuka.Name = "BtnBuka"
        Me.BtnBuka.Size = New System.Drawing.Size(120, 40)
        Me.BtnBuka.TabIndex = 4
        Me.BtnBuka.Text = "LOAD"
        Me.BtnBuka.UseVisualStyleBackColor = False
        '
        'BtnTutup
        '
        Me.BtnTutup.BackColor = System.Drawing.Color.Black
        Me.BtnTutup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTutup.ForeColor = System.Drawing.Color.White
        Me.BtnTutup.Location = New System.Drawing.Point(368, 288)
        Me.BtnTutup.Name = "BtnTutup"
        Me.BtnTutup.Size = New System.Drawing.Size(120, 40)
        Me.BtnTutup.TabIndex = 5
        Me.BtnTutup.Text = "CLOSE"
        Me.BtnTutup.UseVisualStyleBackColor = False
        '
        'FmSavePlayList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(500, 340)
        Me.Controls.Add(Me.BtnTutup)
        Me.Controls.Add(Me.BtnBuka)
        Me.Controls.Add(Me.BtnSimpan)
        Me.Controls.Add(Me.LBDaftar)
        Me.Controls.Add(Me.TBNama)
        Me.Controls.Add(Me.LblJudul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmSavePlayList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Playlist"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LblJudul As System.Windows.Forms.Label
    Friend WithEvents TBNama As System.Windows.Forms.TextBox
    Friend WithEvents LBDaftar As System.Windows.Forms.ListBox
    Friend WithEvents BtnSimpan As System.Windows.Forms.Button
    Friend WithEvents BtnBuka As System.Windows.Forms.Button
    Friend WithEvents BtnTutup As System.Windows.Forms.Button
End Class
