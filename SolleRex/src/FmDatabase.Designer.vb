<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmDatabase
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
        Me.PanelTombol = New System.Windows.Forms.FlowLayoutPanel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnSimpan = New System.Windows.Forms.Button()
        Me.BtnRemoveMissing = New System.Windows.Forms.Button()
        Me.BtnRemoveDuplicate = New System.Windows.Forms.Button()
        Me.BtnScramble = New System.Windows.Forms.Button()
        Me.BtnRegenJlhHuruf = New System.Windows.Forms.Button()
        Me.BtnKategori = New System.Windows.Forms.Button()
        Me.BtnArtistList = New System.Windows.Forms.Button()
        Me.LblFilter = New System.Windows.Forms.Label()
        Me.TBFilter = New System.Windows.Forms.TextBox()
        Me.CBProses = New System.Windows.Forms.ComboBox()
        Me.TBNilai = New System.Windows.Forms.TextBox()
        Me.BtnProses = New System.Windows.Forms.Button()
        Me.DGVData = New System.Windows.Forms.DataGridView()
        Me.LblJumlah = New System.Windows.Forms.Label()
        Me.PanelTombol.SuspendLayout()
        CType(Me.DGVData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTombol
        '
        Me.PanelTombol.Controls.Add(Me.BtnClose)
        Me.PanelTombol.Controls.Add(Me.BtnSimpan)
        Me.PanelTombol.Controls.Add(Me.BtnRemoveMissing)
        Me.PanelTombol.Controls.Add(Me.BtnRemoveDuplicate)
        Me.PanelTombol.Controls.Add(Me.BtnScramble)
        Me.PanelTombol.Controls.Add(Me.BtnRegenJlhHuruf)
        Me.PanelTombol.Controls.Add(Me.BtnKategori)
        Me.PanelTombol.Controls.Add(Me.BtnArtistList)
        Me.PanelTombol.Location = New System.Drawing.Point(5, 5)
        Me.PanelTombol.Name = "PanelTombol"
        Me.PanelTombol.Size = New System.Drawing.Size(990, 50)
        Me.PanelTombol.TabIndex = 0
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.Black
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(100, 40)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'BtnSimpan
        '
        Me.BtnSimpan.BackColor = System.Drawing.Color.Black
        Me.BtnSimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSimpan.ForeColor = System.Drawing.Color.White
        Me.BtnSimpan.Name = "BtnSimpan"
        Me.BtnSimpan.Size = New System.Drawing.Size(100, 40)
        Me.BtnSimpan.TabIndex = 1
        Me.BtnSimpan.Text = "SAVE"
        Me.BtnSimpan.UseVisualStyleBackColor = False
        '
        'BtnRemoveMissing
        '
        Me.BtnRemoveMissing.BackColor = System.Drawing.Color.Black
        Me.BtnRemoveMissing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRemoveMissing.ForeColor = System.Drawing.Color.White
        Me.BtnRemoveMissing.Name = "BtnRemoveMissing"
        Me.BtnRemoveMissing.Size = New System.Drawing.Size(120, 40)
        Me.BtnRemoveMissing.TabIndex = 2
        Me.BtnRemoveMissing.Text = "REMOVE MISSING FILE"
        Me.BtnRemoveMissing.UseVisualStyleBackColor = False
        '
        'BtnRemoveDuplicate
        '
        Me.BtnRemoveDuplicate.BackColor = System.Drawing.Color.Black
        Me.BtnRemoveDuplicate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRemoveDuplicate.ForeColor = System.Drawing.Color.White
        Me.BtnRemoveDuplicate.Name = "BtnRemoveDuplicate"
        Me.BtnRemoveDuplicate.Size = New System.Drawing.Size(120, 40)
        Me.BtnRemoveDuplicate.TabIndex = 3
        Me.BtnRemoveDuplicate.Text = "REMOVE DUPLICATE"
        Me.BtnRemoveDuplicate.UseVisualStyleBackColor = False
        '
        'BtnScramble
        '
        Me.BtnScramble.BackColor = System.Drawing.Color.Black
        Me.BtnScramble.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnScramble.ForeColor = System.Drawing.Color.White
        Me.BtnScramble.Name = "BtnScramble"
        Me.BtnScramble.Size = New System.Drawing.Size(100, 40)
        Me.BtnScramble.TabIndex = 4
        Me.BtnScramble.Text = "SCRAMBLE"
        Me.BtnScramble.UseVisualStyleBackColor = False
        '
        'BtnRegenJlhHuruf
        '
        Me.BtnRegenJlhHuruf.BackColor = System.Drawing.Color.Black
        Me.BtnRegenJlhHuruf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRegenJlhHuruf.ForeColor = System.Drawing.Color.White
        Me.BtnRegenJlhHuruf.Name = "BtnRegenJlhHuruf"
        Me.BtnRegenJlhHuruf.Size = New System.Drawing.Size(120, 40)
        Me.BtnRegenJlhHuruf.TabIndex = 5
        Me.BtnRegenJlhHuruf.Text = "JUMLAH KATA MANDARIN"
        Me.BtnRegenJlhHuruf.UseVisualStyleBackColor = False
        '
        'BtnKategori
        '
        Me.BtnKategori.BackColor = System.Drawing.Color.Black
        Me.BtnKategori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnKategori.ForeColor = System.Drawing.Color.White
        Me.BtnKategori.Name = "BtnKategori"
        Me.BtnKategori.Size = New System.Drawing.Size(100, 40)
        Me.BtnKategori.TabIndex = 6
        Me.BtnKategori.Text = "FLAG / TAG"
        Me.BtnKategori.UseVisualStyleBackColor = False
        '
        'BtnArtistList
        '
        Me.BtnArtistList.BackColor = System.Drawing.Color.Black
        Me.BtnArtistList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnArtistList.ForeColor = System.Drawing.Color.White
        Me.BtnArtistList.Name = "BtnArtistList"
        Me.BtnArtistList.Size = New System.Drawing.Size(100, 40)
        Me.BtnArtistList.TabIndex = 7
        Me.BtnArtistList.Text = "ARTIST LIST"
        Me.BtnArtistList.UseVisualStyleBackColor = False
        '
        'LblFilter
        '
        Me.LblFilter.AutoSize = True
        Me.LblFilter.ForeColor = System.Drawing.Color.White
        Me.LblFilter.Location = New System.Drawing.Point(5, 63)
        Me.LblFilter.Name = "LblFilter"
        Me.LblFilter.Size = New System.Drawing.Size(40, 13)
        Me.LblFilter.TabIndex = 1
        Me.LblFilter.Text = "Cari :"
        '
        'TBFilter
        '
        Me.TBFilter.Location = New System.Drawing.Point(50, 60)
        Me.TBFilter.Name = "TBFilter"
        Me.TBFilter.Size = New System.Drawing.Size(300, 20)
        Me.TBFilter.TabIndex = 2
        '
        'CBProses
        '
        Me.CBProses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBProses.FormattingEnabled = True
        Me.CBProses.Items.AddRange(New Object() {"SET TAG", "SET TITLE", "SET ARTIST", "SET FLAG", "SWITCH TITLE ARTIST", "SWITCH TITLE FLAG", "SWITCH TITLE TAG", "SWITCH ARTIST FLAG", "SWITCH ARTIST TAG", "SWITCH FLAG TAG", "DELETE"})
        Me.CBProses.Location = New System.Drawing.Point(370, 60)
        Me.CBProses.Name = "CBProses"
        Me.CBProses.Size = New System.Drawing.Size(160, 21)
        Me.CBProses.TabIndex = 3
        '
        'TBNilai
        '
        Me.TBNilai.Location = New System.Drawing.Point(535, 60)
        Me.TBNilai.Name = "TBNilai"
        Me.TBNilai.Size = New System.Drawing.Size(200, 20)
        Me.TBNilai.TabIndex = 4
        '
        'BtnProses
        '
        Me.BtnProses.BackColor = System.Drawing.Color.Black
        Me.BtnProses.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnProses.ForeColor = System.Drawing.Color.White
        Me.BtnProses.Location = New System.Drawing.Point(740, 58)
        Me.BtnProses.Name = "BtnProses"
        Me.BtnProses.Size = New System.Drawing.Size(100, 24)
        Me.BtnProses.TabIndex = 5
        Me.BtnProses.Text = "PROSES"
        Me.BtnProses.UseVisualStyleBackColor = False
        '
        'DGVData
        '
        Me.DGVData.AllowUserToAddRows = False
        Me.DGVData.AllowUserToDeleteRows = False
        Me.DGVData.AllowUserToResizeRows = False
        Me.DGVData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVData.Location = New System.Drawing.Point(5, 90)
        Me.DGVData.Name = "DGVData"
        Me.DGVData.ReadOnly = True
        Me.DGVData.RowHeadersVisible = False
        Me.DGVData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVData.Size = New System.Drawing.Size(990, 480)
        Me.DGVData.TabIndex = 6
        '
        'LblJumlah
        '
        Me.LblJumlah.AutoSize = True
        Me.LblJumlah.ForeColor = System.Drawing.Color.White
        Me.LblJumlah.Location = New System.Drawing.Point(5, 578)
        Me.LblJumlah.Name = "LblJumlah"
        Me.LblJumlah.Size = New System.Drawing.Size(40, 13)
        Me.LblJumlah.TabIndex = 7
        Me.LblJumlah.Text = "0 lagu"
        '
        'FmDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.LblJumlah)
        Me.Controls.Add(Me.DGVData)
        Me.Controls.Add(Me.BtnProses)
        Me.Controls.Add(Me.TBNilai)
        Me.Controls.Add(Me.CBProses)
        Me.Controls.Add(Me.TBFilter)
        Me.Controls.Add(Me.LblFilter)
        Me.Controls.Add(Me.PanelTombol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmDatabase"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Database"
        Me.PanelTombol.ResumeLayout(False)
        CType(Me.DGVData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelTombol As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnSimpan As System.Windows.Forms.Button
    Friend WithEvents BtnRemoveMissing As System.Windows.Forms.Button
    Friend WithEvents BtnRemoveDuplicate As System.Windows.Forms.Button
    Friend WithEvents BtnScramble As System.Windows.Forms.Button
    Friend WithEvents BtnRegenJlhHuruf As System.Windows.Forms.Button
    Friend WithEvents BtnKategori As System.Windows.Forms.Button
    Friend WithEvents BtnArtistList As System.Windows.Forms.Button
    Friend WithEvents LblFilter As System.Windows.Forms.Label
    Friend WithEvents TBFilter As System.Windows.Forms.TextBox
    Friend WithEvents CBProses As System.Windows.Forms.ComboBox
    Friend WithEvents TBNilai As System.Windows.Forms.TextBox
    Friend WithEvents BtnProses As System.Windows.Forms.Button
    Friend WithEvents DGVData As System.Windows.Forms.DataGridView
    Friend WithEvents LblJumlah As System.Windows.Forms.Label
End Class
