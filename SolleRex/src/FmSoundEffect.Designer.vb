<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSoundEffect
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
        Me.PnlSoundEffect = New System.Windows.Forms.Panel()
        Me.BtnApplause = New System.Windows.Forms.Button()
        Me.BtnDrum = New System.Windows.Forms.Button()
        Me.BtnHorn = New System.Windows.Forms.Button()
        Me.BtnNgok = New System.Windows.Forms.Button()
        Me.BtnMbek = New System.Windows.Forms.Button()
        Me.BtnKukek = New System.Windows.Forms.Button()
        Me.BtnWishler = New System.Windows.Forms.Button()
        Me.BtnTokTok = New System.Windows.Forms.Button()
        Me.BtnScream = New System.Windows.Forms.Button()
        Me.PnlSoundEffect.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlSoundEffect
        '
        Me.PnlSoundEffect.BackColor = System.Drawing.Color.Transparent
        Me.PnlSoundEffect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlSoundEffect.Controls.Add(Me.BtnWishler)
        Me.PnlSoundEffect.Controls.Add(Me.BtnTokTok)
        Me.PnlSoundEffect.Controls.Add(Me.BtnScream)
        Me.PnlSoundEffect.Controls.Add(Me.BtnNgok)
        Me.PnlSoundEffect.Controls.Add(Me.BtnMbek)
        Me.PnlSoundEffect.Controls.Add(Me.BtnKukek)
        Me.PnlSoundEffect.Controls.Add(Me.BtnHorn)
        Me.PnlSoundEffect.Controls.Add(Me.BtnDrum)
        Me.PnlSoundEffect.Controls.Add(Me.BtnApplause)
        Me.PnlSoundEffect.Location = New System.Drawing.Point(51, 47)
        Me.PnlSoundEffect.Name = "PnlSoundEffect"
        Me.PnlSoundEffect.Size = New System.Drawing.Size(273, 176)
        Me.PnlSoundEffect.TabIndex = 0
        '
        'BtnApplause
        '
        Me.BtnApplause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnApplause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnApplause.Location = New System.Drawing.Point(3, 3)
        Me.BtnApplause.Name = "BtnApplause"
        Me.BtnApplause.Size = New System.Drawing.Size(48, 44)
        Me.BtnApplause.TabIndex = 0
        Me.BtnApplause.UseVisualStyleBackColor = True
        '
        'BtnDrum
        '
        Me.BtnDrum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDrum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDrum.Location = New System.Drawing.Point(69, 3)
        Me.BtnDrum.Name = "BtnDrum"
        Me.BtnDrum.Size = New System.Drawing.Size(48, 44)
        Me.BtnDrum.TabIndex = 1
        Me.BtnDrum.UseVisualStyleBackColor = True
        '
        'BtnHorn
        '
        Me.BtnHorn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnHorn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHorn.Location = New System.Drawing.Point(134, 3)
        Me.BtnHorn.Name = "BtnHorn"
        Me.BtnHorn.Size = New System.Drawing.Size(48, 44)
        Me.BtnHorn.TabIndex = 2
        Me.BtnHorn.UseVisualStyleBackColor = True
        '
        'BtnNgok
        '
        Me.BtnNgok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnNgok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNgok.Location = New System.Drawing.Point(134, 53)
        Me.BtnNgok.Name = "BtnNgok"
        Me.BtnNgok.Size = New System.Drawing.Size(48, 44)
        Me.BtnNgok.TabIndex = 5
        Me.BtnNgok.UseVisualStyleBackColor = True
        '
        'BtnMbek
        '
        Me.BtnMbek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMbek.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMbek.Location = New System.Drawing.Point(69, 53)
        Me.BtnMbek.Name = "BtnMbek"
        Me.BtnMbek.Size = New System.Drawing.Size(48, 44)
        Me.BtnMbek.TabIndex = 4
        Me.BtnMbek.UseVisualStyleBackColor = True
        '
        'BtnKukek
        '
        Me.BtnKukek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnKukek.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnKukek.Location = New System.Drawing.Point(3, 53)
        Me.BtnKukek.Name = "BtnKukek"
        Me.BtnKukek.Size = New System.Drawing.Size(48, 44)
        Me.BtnKukek.TabIndex = 3
        Me.BtnKukek.UseVisualStyleBackColor = True
        '
        'BtnWishler
        '
        Me.BtnWishler.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnWishler.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnWishler.Location = New System.Drawing.Point(134, 103)
        Me.BtnWishler.Name = "BtnWishler"
        Me.BtnWishler.Size = New System.Drawing.Size(48, 44)
        Me.BtnWishler.TabIndex = 8
        Me.BtnWishler.UseVisualStyleBackColor = True
        '
        'BtnTokTok
        '
        Me.BtnTokTok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnTokTok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTokTok.Location = New System.Drawing.Point(69, 103)
        Me.BtnTokTok.Name = "BtnTokTok"
        Me.BtnTokTok.Size = New System.Drawing.Size(48, 44)
        Me.BtnTokTok.TabIndex = 7
        Me.BtnTokTok.UseVisualStyleBackColor = True
        '
        'BtnScream
        '
        Me.BtnScream.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnScream.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnScream.Location = New System.Drawing.Point(3, 103)
        Me.BtnScream.Name = "BtnScream"
        Me.BtnScream.Size = New System.Drawing.Size(48, 44)
        Me.BtnScream.TabIndex = 6
        Me.BtnScream.UseVisualStyleBackColor = True
        '
        'FmSoundEffect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(523, 267)
        Me.Controls.Add(Me.PnlSoundEffect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmSoundEffect"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmSoundEffect"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlSoundEffect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlSoundEffect As System.Windows.Forms.Panel
    Friend WithEvents BtnApplause As System.Windows.Forms.Button
    Friend WithEvents BtnWishler As System.Windows.Forms.Button
    Friend WithEvents BtnTokTok As System.Windows.Forms.Button
    Friend WithEvents BtnScream As System.Windows.Forms.Button
    Friend WithEvents BtnNgok As System.Windows.Forms.Button
    Friend WithEvents BtnMbek As System.Windows.Forms.Button
    Friend WithEvents BtnKukek As System.Windows.Forms.Button
    Friend WithEvents BtnHorn As System.Windows.Forms.Button
    Friend WithEvents BtnDrum As System.Windows.Forms.Button
End Class
