<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmOke86Lv1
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
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGVDaftarLagu = New System.Windows.Forms.DataGridView()
        Me.PanelJudulMenu = New System.Windows.Forms.Panel()
        Me.BtnDn = New System.Windows.Forms.Button()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.LabelHalaman = New System.Windows.Forms.Label()
        Me.LblJudul = New System.Windows.Forms.Label()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.PanelListLagu = New System.Windows.Forms.Panel()
        CType(Me.DGVDaftarLagu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelJudulMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVDaftarLagu
        '
        Me.DGVDaftarLagu.AllowUserToAddRows = False
        Me.DGVDaftarLagu.AllowUserToDeleteRows = False
        Me.DGVDaftarLagu.AllowUserToResizeRows = False
        Me.DGVDaftarLagu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVDaftarLagu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DGVDaftarLagu.ColumnHeadersHeight = 48
        Me.DGVDaftarLagu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVDaftarLagu.DefaultCellStyle = DataGridViewCellStyle22
        Me.DGVDaftarLagu.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGVDaftarLagu.EnableHeadersVisualStyles = False
        Me.DGVDaftarLagu.Location = New System.Drawing.Point(52, 126)
        Me.DGVDaftarLagu.MultiSelect = False
        Me.DGVDaftarLagu.Name = "DGVDaftarLagu"
        Me.DGVDaftarLagu.RowHeadersVisible = False
        Me.DGVDaftarLagu.RowTemplate.DividerHeight = 10
        Me.DGVDaftarLagu.RowTemplate.Height = 40
        Me.DGVDaftarLagu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVDaftarLagu.ShowCellErrors = False
        Me.DGVDaftarLagu.ShowCellToolTips = False
        Me.DGVDaftarLagu.ShowEditingIcon = False
        Me.DGVDaftarLagu.ShowRowErrors = False
        Me.DGVDaftarLagu.Size = New System.Drawing.Size(197, 114)
        Me.DGVDaftarLagu.TabIndex = 20
        Me.DGVDaftarLagu.Visible = False
        '
        'PanelJudulMenu
        '
        Me.PanelJudulMenu.BackColor = System.Drawing.Color.Transparent
        Me.PanelJudulMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelJudulMenu.Controls.Add(Me.BtnDn)
        Me.PanelJudulMenu.Controls.Add(Me.BtnUp)
        Me.PanelJudulMenu.Controls.Add(Me.LabelHalaman)
        Me.PanelJudulMenu.Controls.Add(Me.LblJudul)
        Me.PanelJudulMenu.Location = New System.Drawing.Point(27, 22)
        Me.PanelJudulMenu.Name = "PanelJudulMenu"
        Me.PanelJudulMenu.Size = New System.Drawing.Size(596, 98)
        Me.PanelJudulMenu.TabIndex = 19
        '
        'BtnDn
        '
        Me.BtnDn.BackColor = System.Drawing.Color.Transparent
        Me.BtnDn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDn.ForeColor = System.Drawing.Color.White
        Me.BtnDn.Location = New System.Drawing.Point(442, 3)
        Me.BtnDn.Name = "BtnDn"
        Me.BtnDn.Size = New System.Drawing.Size(63, 95)
        Me.BtnDn.TabIndex = 4
        Me.BtnDn.Text = "▼"
        Me.BtnDn.UseVisualStyleBackColor = False
        '
        'BtnUp
        '
        Me.BtnUp.BackColor = System.Drawing.Color.Transparent
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUp.ForeColor = System.Drawing.Color.White
        Me.BtnUp.Location = New System.Drawing.Point(373, 3)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(63, 95)
        Me.BtnUp.TabIndex = 3
        Me.BtnUp.Text = "▲"
        Me.BtnUp.UseVisualStyleBackColor = False
        '
        'LabelHalaman
        '
        Me.LabelHalaman.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelHalaman.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHalaman.ForeColor = System.Drawing.Color.White
        Me.LabelHalaman.Location = New System.Drawing.Point(231, 3)
        Me.LabelHalaman.Name = "LabelHalaman"
        Me.LabelHalaman.Size = New System.Drawing.Size(136, 88)
        Me.LabelHalaman.TabIndex = 2
        Me.LabelHalaman.Text = "PAGE 1/10000"
        Me.LabelHalaman.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblJudul
        '
        Me.LblJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJudul.ForeColor = System.Drawing.Color.White
        Me.LblJudul.Location = New System.Drawing.Point(3, 31)
        Me.LblJudul.Name = "LblJudul"
        Me.LblJudul.Size = New System.Drawing.Size(209, 33)
        Me.LblJudul.TabIndex = 0
        Me.LblJudul.Text = "MENU UTAMA"
        Me.LblJudul.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.Transparent
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBack.FlatAppearance.BorderSize = 0
        Me.BtnBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBack.Location = New System.Drawing.Point(27, 22)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(93, 64)
        Me.BtnBack.TabIndex = 18
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'TimerNongol
        '
        '
        'PanelListLagu
        '
        Me.PanelListLagu.Location = New System.Drawing.Point(336, 179)
        Me.PanelListLagu.Name = "PanelListLagu"
        Me.PanelListLagu.Size = New System.Drawing.Size(200, 100)
        Me.PanelListLagu.TabIndex = 21
        Me.PanelListLagu.Visible = False
        '
        'FmOke86Lv1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(802, 332)
        Me.Controls.Add(Me.PanelListLagu)
        Me.Controls.Add(Me.DGVDaftarLagu)
        Me.Controls.Add(Me.PanelJudulMenu)
        Me.Controls.Add(Me.BtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmOke86Lv1"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmOke86Lv1"
        CType(Me.DGVDaftarLagu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelJudulMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVDaftarLagu As System.Windows.Forms.DataGridView
    Friend WithEvents PanelJudulMenu As System.Windows.Forms.Panel
    Friend WithEvents LblJudul As System.Windows.Forms.Label
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents PanelListLagu As System.Windows.Forms.Panel
    Friend WithEvents LabelHalaman As System.Windows.Forms.Label
    Friend WithEvents BtnDn As System.Windows.Forms.Button
    Friend WithEvents BtnUp As System.Windows.Forms.Button
End Class
