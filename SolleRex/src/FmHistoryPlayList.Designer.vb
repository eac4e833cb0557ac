<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmHistoryPlayList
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.DGVPlaylist = New System.Windows.Forms.DataGridView()
        Me.BtnAddToPlaylist = New System.Windows.Forms.Button()
        Me.BtnInsertToPL = New System.Windows.Forms.Button()
        Me.BtnPlay = New System.Windows.Forms.Button()
        Me.PanelTransparant = New System.Windows.Forms.Panel()
        Me.BtnPlayedList = New System.Windows.Forms.Button()
        CType(Me.DGVPlaylist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Location = New System.Drawing.Point(573, 12)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(60, 60)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "X"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'DGVPlaylist
        '
        Me.DGVPlaylist.AllowUserToAddRows = False
        Me.DGVPlaylist.AllowUserToDeleteRows = False
        Me.DGVPlaylist.AllowUserToResizeRows = False
        Me.DGVPlaylist.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPlaylist.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGVPlaylist.ColumnHeadersHeight = 48
        Me.DGVPlaylist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPlaylist.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGVPlaylist.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGVPlaylist.EnableHeadersVisualStyles = False
        Me.DGVPlaylist.Location = New System.Drawing.Point(33, 50)
        Me.DGVPlaylist.MultiSelect = False
        Me.DGVPlaylist.Name = "DGVPlaylist"
        Me.DGVPlaylist.RowHeadersVisible = False
        Me.DGVPlaylist.RowTemplate.Height = 40
        Me.DGVPlaylist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPlaylist.ShowCellErrors = False
        Me.DGVPlaylist.ShowCellToolTips = False
        Me.DGVPlaylist.ShowEditingIcon = False
        Me.DGVPlaylist.ShowRowErrors = False
        Me.DGVPlaylist.Size = New System.Drawing.Size(197, 114)
        Me.DGVPlaylist.TabIndex = 16
        '
        'BtnAddToPlaylist
        '
        Me.BtnAddToPlaylist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddToPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddToPlaylist.ForeColor = System.Drawing.Color.White
        Me.BtnAddToPlaylist.Location = New System.Drawing.Point(369, 89)
        Me.BtnAddToPlaylist.Name = "BtnAddToPlaylist"
        Me.BtnAddToPlaylist.Size = New System.Drawing.Size(255, 60)
        Me.BtnAddToPlaylist.TabIndex = 17
        Me.BtnAddToPlaylist.Text = "ADD TO PLAYLIST (BOTTOM)"
        Me.BtnAddToPlaylist.UseVisualStyleBackColor = True
        '
        'BtnInsertToPL
        '
        Me.BtnInsertToPL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInsertToPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInsertToPL.ForeColor = System.Drawing.Color.White
        Me.BtnInsertToPL.Location = New System.Drawing.Point(369, 155)
        Me.BtnInsertToPL.Name = "BtnInsertToPL"
        Me.BtnInsertToPL.Size = New System.Drawing.Size(255, 60)
        Me.BtnInsertToPL.TabIndex = 18
        Me.BtnInsertToPL.Text = "INSERT TO PLAYLIST (TOP)"
        Me.BtnInsertToPL.UseVisualStyleBackColor = True
        '
        'BtnPlay
        '
        Me.BtnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlay.ForeColor = System.Drawing.Color.White
        Me.BtnPlay.Location = New System.Drawing.Point(369, 221)
        Me.BtnPlay.Name = "BtnPlay"
        Me.BtnPlay.Size = New System.Drawing.Size(255, 60)
        Me.BtnPlay.TabIndex = 19
        Me.BtnPlay.Text = "PLAY"
        Me.BtnPlay.UseVisualStyleBackColor = True
        '
        'PanelTransparant
        '
        Me.PanelTransparant.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.PanelTransparant.Location = New System.Drawing.Point(83, 256)
        Me.PanelTransparant.Name = "PanelTransparant"
        Me.PanelTransparant.Size = New System.Drawing.Size(200, 100)
        Me.PanelTransparant.TabIndex = 20
        '
        'BtnPlayedList
        '
        Me.BtnPlayedList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlayedList.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayedList.ForeColor = System.Drawing.Color.White
        Me.BtnPlayedList.Location = New System.Drawing.Point(312, 12)
        Me.BtnPlayedList.Name = "BtnPlayedList"
        Me.BtnPlayedList.Size = New System.Drawing.Size(255, 60)
        Me.BtnPlayedList.TabIndex = 21
        Me.BtnPlayedList.Text = "PLAYED LIST"
        Me.BtnPlayedList.UseVisualStyleBackColor = True
        '
        'FmHistoryPlayList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(804, 368)
        Me.Controls.Add(Me.BtnPlayedList)
        Me.Controls.Add(Me.PanelTransparant)
        Me.Controls.Add(Me.BtnPlay)
        Me.Controls.Add(Me.BtnInsertToPL)
        Me.Controls.Add(Me.BtnAddToPlaylist)
        Me.Controls.Add(Me.DGVPlaylist)
        Me.Controls.Add(Me.BtnClose)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmHistoryPlayList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmHistoryPlayList"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(27, Byte), Integer))
        CType(Me.DGVPlaylist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents DGVPlaylist As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAddToPlaylist As System.Windows.Forms.Button
    Friend WithEvents BtnInsertToPL As System.Windows.Forms.Button
    Friend WithEvents BtnPlay As System.Windows.Forms.Button
    Friend WithEvents PanelTransparant As System.Windows.Forms.Panel
    Friend WithEvents BtnPlayedList As System.Windows.Forms.Button
End Class
