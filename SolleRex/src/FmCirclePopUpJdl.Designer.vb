<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmCirclePopUpJdl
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
        Me.BtnSmart = New System.Windows.Forms.Button()
        Me.BtnTitle = New System.Windows.Forms.Button()
        Me.BtnArtist = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnSmart
        '
        Me.BtnSmart.BackColor = System.Drawing.Color.Black
        Me.BtnSmart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSmart.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSmart.ForeColor = System.Drawing.Color.White
        Me.BtnSmart.Location = New System.Drawing.Point(10, 10)
        Me.BtnSmart.Name = "BtnSmart"
        Me.BtnSmart.Size = New System.Drawing.Size(280, 60)
        Me.BtnSmart.TabIndex = 0
        Me.BtnSmart.Text = "SMART"
        Me.BtnSmart.UseVisualStyleBackColor = False
        '
        'BtnTitle
        '
        Me.BtnTitle.BackColor = System.Drawing.Color.Black
        Me.BtnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTitle.ForeColor = System.Drawing.Color.White
        Me.BtnTitle.Location = New System.Drawing.Point(10, 80)
        Me.BtnTitle.Name = "BtnTitle"
        Me.BtnTitle.Size = New System.Drawing.Size(280, 60)
        Me.BtnTitle.TabIndex = 1
        Me.BtnTitle.Text = "TITLE"
        Me.BtnTitle.UseVisualStyleBackColor = False
        '
        'BtnArtist
        '
        Me.BtnArtist.BackColor = System.Drawing.Color.Black
        Me.BtnArtist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnArtist.ForeColor = System.Drawing.Color.White
        Me.BtnArtist.Location = New System.Drawing.Point(10, 150)
        Me.BtnArtist.Name = "BtnArtist"
        Me.BtnArtist.Size = New System.Drawing.Size(280, 60)
        Me.BtnArtist.TabIndex = 2
        Me.BtnArtist.Text = "ARTIST"
        Me.BtnArtist.UseVisualStyleBackColor = False
        '
        'FmCirclePopUpJdl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(300, 220)
        Me.Controls.Add(Me.BtnArtist)
        Me.Controls.Add(Me.BtnTitle)
        Me.Controls.Add(Me.BtnSmart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmCirclePopUpJdl"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cari"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents BtnSmart As System.Windows.Forms.Button
    Friend WithEvents BtnTitle As System.Windows.Forms.Button
    Friend WithEvents BtnArtist As System.Windows.Forms.Button
End Class
