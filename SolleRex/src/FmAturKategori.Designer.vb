<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAturKategori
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LabelFlag = New System.Windows.Forms.Label()
        Me.DGVFlag = New System.Windows.Forms.DataGridView()
        Me.PanelFlags = New System.Windows.Forms.Panel()
        Me.TBReferensiFlag = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBTampilanFlag = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBNamaFlag = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnAddFlag = New System.Windows.Forms.Button()
        Me.BtnDeleteFlag = New System.Windows.Forms.Button()
        Me.PanelTags = New System.Windows.Forms.Panel()
        Me.TBReferensiTag = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBTampilanTag = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBNamaTag = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnAddTag = New System.Windows.Forms.Button()
        Me.BtnDeleteTag = New System.Windows.Forms.Button()
        Me.DGVTags = New System.Windows.Forms.DataGridView()
        Me.LabelTags = New System.Windows.Forms.Label()
        CType(Me.DGVFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFlags.SuspendLayout()
        Me.PanelTags.SuspendLayout()
        CType(Me.DGVTags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerNongol
        '
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.Blue
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Location = New System.Drawing.Point(12, 12)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(100, 69)
        Me.BtnClose.TabIndex = 33
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'LabelFlag
        '
        Me.LabelFlag.AutoSize = True
        Me.LabelFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlag.ForeColor = System.Drawing.Color.White
        Me.LabelFlag.Location = New System.Drawing.Point(8, 84)
        Me.LabelFlag.Name = "LabelFlag"
        Me.LabelFlag.Size = New System.Drawing.Size(281, 24)
        Me.LabelFlag.TabIndex = 35
        Me.LabelFlag.Text = "Flag's [Bendera/Bahasa/Negara]"
        '
        'DGVFlag
        '
        Me.DGVFlag.AllowUserToAddRows = False
        Me.DGVFlag.AllowUserToDeleteRows = False
        Me.DGVFlag.AllowUserToResizeRows = False
        Me.DGVFlag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVFlag.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVFlag.ColumnHeadersHeight = 32
        Me.DGVFlag.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVFlag.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVFlag.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGVFlag.EnableHeadersVisualStyles = False
        Me.DGVFlag.Location = New System.Drawing.Point(12, 111)
        Me.DGVFlag.Name = "DGVFlag"
        Me.DGVFlag.RowHeadersVisible = False
        Me.DGVFlag.RowTemplate.Height = 28
        Me.DGVFlag.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVFlag.ShowCellErrors = False
        Me.DGVFlag.ShowCellToolTips = False
        Me.DGVFlag.ShowEditingIcon = False
        Me.DGVFlag.ShowRowErrors = False
        Me.DGVFlag.Size = New System.Drawing.Size(160, 36)
        Me.DGVFlag.TabIndex = 36
        '
        'PanelFlags
        '
        Me.PanelFlags.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFlags.Controls.Add(Me.TBReferensiFlag)
        Me.PanelFlags.Controls.Add(Me.Label3)
        Me.PanelFlags.Controls.Add(Me.TBTampilanFlag)
        Me.PanelFlags.Controls.Add(Me.Label2)
        Me.PanelFlags.Controls.Add(Me.TBNamaFlag)
        Me.PanelFlags.Controls.Add(Me.Label1)
        Me.PanelFlags.Controls.Add(Me.BtnAddFlag)
        Me.PanelFlags.Controls.Add(Me.BtnDeleteFlag)
        Me.PanelFlags.Location = New System.Drawing.Point(12, 153)
        Me.PanelFlags.Name = "PanelFlags"
        Me.PanelFlags.Size = New System.Drawing.Size(338, 214)
        Me.PanelFlags.TabIndex = 37
        '
        'TBReferensiFlag
        '
        Me.TBReferensiFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBReferensiFlag.Location = New System.Drawing.Point(7, 164)
        Me.TBReferensiFlag.Name = "TBReferensiFlag"
        Me.TBReferensiFlag.Size = New System.Drawing.Size(324, 26)
        Me.TBReferensiFlag.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(320, 20)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Referensi filter (gunakan ; sebagai pemisah)"
        '
        'TBTampilanFlag
        '
        Me.TBTampilanFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBTampilanFlag.Location = New System.Drawing.Point(245, 104)
        Me.TBTampilanFlag.Name = "TBTampilanFlag"
        Me.TBTampilanFlag.Size = New System.Drawing.Size(75, 26)
        Me.TBTampilanFlag.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 21)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Tampilan pada Menu"
        '
        'TBNamaFlag
        '
        Me.TBNamaFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBNamaFlag.Location = New System.Drawing.Point(7, 104)
        Me.TBNamaFlag.Name = "TBNamaFlag"
        Me.TBNamaFlag.Size = New System.Drawing.Size(220, 26)
        Me.TBNamaFlag.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(241, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(338, 20)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "KODE (Pastikan ada kode ALL di daftar menu)"
        '
        'BtnAddFlag
        '
        Me.BtnAddFlag.BackColor = System.Drawing.Color.Blue
        Me.BtnAddFlag.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnAddFlag.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnAddFlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddFlag.ForeColor = System.Drawing.Color.White
        Me.BtnAddFlag.Location = New System.Drawing.Point(195, 3)
        Me.BtnAddFlag.Name = "BtnAddFlag"
        Me.BtnAddFlag.Size = New System.Drawing.Size(136, 54)
        Me.BtnAddFlag.TabIndex = 35
        Me.BtnAddFlag.Text = "ADD"
        Me.BtnAddFlag.UseVisualStyleBackColor = False
        '
        'BtnDeleteFlag
        '
        Me.BtnDeleteFlag.BackColor = System.Drawing.Color.Blue
        Me.BtnDeleteFlag.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnDeleteFlag.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnDeleteFlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDeleteFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeleteFlag.ForeColor = System.Drawing.Color.White
        Me.BtnDeleteFlag.Location = New System.Drawing.Point(7, 3)
        Me.BtnDeleteFlag.Name = "BtnDeleteFlag"
        Me.BtnDeleteFlag.Size = New System.Drawing.Size(136, 54)
        Me.BtnDeleteFlag.TabIndex = 34
        Me.BtnDeleteFlag.Text = "DELETE"
        Me.BtnDeleteFlag.UseVisualStyleBackColor = False
        '
        'PanelTags
        '
        Me.PanelTags.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTags.Controls.Add(Me.TBReferensiTag)
        Me.PanelTags.Controls.Add(Me.Label4)
        Me.PanelTags.Controls.Add(Me.TBTampilanTag)
        Me.PanelTags.Controls.Add(Me.Label5)
        Me.PanelTags.Controls.Add(Me.TBNamaTag)
        Me.PanelTags.Controls.Add(Me.Label6)
        Me.PanelTags.Controls.Add(Me.BtnAddTag)
        Me.PanelTags.Controls.Add(Me.BtnDeleteTag)
        Me.PanelTags.Location = New System.Drawing.Point(377, 157)
        Me.PanelTags.Name = "PanelTags"
        Me.PanelTags.Size = New System.Drawing.Size(338, 214)
        Me.PanelTags.TabIndex = 38
        '
        'TBReferensiTag
        '
        Me.TBReferensiTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBReferensiTag.Location = New System.Drawing.Point(7, 164)
        Me.TBReferensiTag.Name = "TBReferensiTag"
        Me.TBReferensiTag.Size = New System.Drawing.Size(324, 26)
        Me.TBReferensiTag.TabIndex = 41
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(320, 20)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Referensi filter (gunakan ; sebagai pemisah)"
        '
        'TBTampilanTag
        '
        Me.TBTampilanTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBTampilanTag.Location = New System.Drawing.Point(245, 104)
        Me.TBTampilanTag.Name = "TBTampilanTag"
        Me.TBTampilanTag.Size = New System.Drawing.Size(75, 26)
        Me.TBTampilanTag.TabIndex = 39
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 21)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Tampilan pada Menu"
        '
        'TBNamaTag
        '
        Me.TBNamaTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBNamaTag.Location = New System.Drawing.Point(7, 104)
        Me.TBNamaTag.Name = "TBNamaTag"
        Me.TBNamaTag.Size = New System.Drawing.Size(220, 26)
        Me.TBNamaTag.TabIndex = 37
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(241, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(338, 20)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "KODE (Pastikan ada kode ALL di daftar menu)"
        '
        'BtnAddTag
        '
        Me.BtnAddTag.BackColor = System.Drawing.Color.Blue
        Me.BtnAddTag.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnAddTag.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnAddTag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddTag.ForeColor = System.Drawing.Color.White
        Me.BtnAddTag.Location = New System.Drawing.Point(195, 3)
        Me.BtnAddTag.Name = "BtnAddTag"
        Me.BtnAddTag.Size = New System.Drawing.Size(136, 54)
        Me.BtnAddTag.TabIndex = 35
        Me.BtnAddTag.Text = "ADD"
        Me.BtnAddTag.UseVisualStyleBackColor = False
        '
        'BtnDeleteTag
        '
        Me.BtnDeleteTag.BackColor = System.Drawing.Color.Blue
        Me.BtnDeleteTag.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnDeleteTag.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnDeleteTag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDeleteTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeleteTag.ForeColor = System.Drawing.Color.White
        Me.BtnDeleteTag.Location = New System.Drawing.Point(7, 3)
        Me.BtnDeleteTag.Name = "BtnDeleteTag"
        Me.BtnDeleteTag.Size = New System.Drawing.Size(136, 54)
        Me.BtnDeleteTag.TabIndex = 34
        Me.BtnDeleteTag.Text = "DELETE"
        Me.BtnDeleteTag.UseVisualStyleBackColor = False
        '
        'DGVTags
        '
        Me.DGVTags.AllowUserToAddRows = False
        Me.DGVTags.AllowUserToDeleteRows = False
        Me.DGVTags.AllowUserToResizeRows = False
        Me.DGVTags.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVTags.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVTags.ColumnHeadersHeight = 32
        Me.DGVTags.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVTags.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGVTags.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGVTags.EnableHeadersVisualStyles = False
        Me.DGVTags.Location = New System.Drawing.Point(377, 115)
        Me.DGVTags.Name = "DGVTags"
        Me.DGVTags.RowHeadersVisible = False
        Me.DGVTags.RowTemplate.Height = 28
        Me.DGVTags.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVTags.ShowCellErrors = False
        Me.DGVTags.ShowCellToolTips = False
        Me.DGVTags.ShowEditingIcon = False
        Me.DGVTags.ShowRowErrors = False
        Me.DGVTags.Size = New System.Drawing.Size(160, 36)
        Me.DGVTags.TabIndex = 39
        '
        'LabelTags
        '
        Me.LabelTags.AutoSize = True
        Me.LabelTags.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTags.ForeColor = System.Drawing.Color.White
        Me.LabelTags.Location = New System.Drawing.Point(373, 84)
        Me.LabelTags.Name = "LabelTags"
        Me.LabelTags.Size = New System.Drawing.Size(191, 24)
        Me.LabelTags.TabIndex = 40
        Me.LabelTags.Text = "Tags [Kategori/genre]"
        '
        'FmAturKategori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(758, 398)
        Me.Controls.Add(Me.LabelTags)
        Me.Controls.Add(Me.DGVTags)
        Me.Controls.Add(Me.PanelTags)
        Me.Controls.Add(Me.PanelFlags)
        Me.Controls.Add(Me.DGVFlag)
        Me.Controls.Add(Me.LabelFlag)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmAturKategori"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmAturKategori"
        CType(Me.DGVFlag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFlags.ResumeLayout(False)
        Me.PanelFlags.PerformLayout()
        Me.PanelTags.ResumeLayout(False)
        Me.PanelTags.PerformLayout()
        CType(Me.DGVTags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LabelFlag As System.Windows.Forms.Label
    Friend WithEvents DGVFlag As System.Windows.Forms.DataGridView
    Friend WithEvents PanelFlags As System.Windows.Forms.Panel
    Friend WithEvents TBReferensiFlag As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBTampilanFlag As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBNamaFlag As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnAddFlag As System.Windows.Forms.Button
    Friend WithEvents BtnDeleteFlag As System.Windows.Forms.Button
    Friend WithEvents PanelTags As System.Windows.Forms.Panel
    Friend WithEvents TBReferensiTag As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBTampilanTag As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBNamaTag As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnAddTag As System.Windows.Forms.Button
    Friend WithEvents BtnDeleteTag As System.Windows.Forms.Button
    Friend WithEvents DGVTags As System.Windows.Forms.DataGridView
    Friend WithEvents LabelTags As System.Windows.Forms.Label
End Class
