<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmChatClient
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelChat = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TextBoxPesan = New System.Windows.Forms.TextBox()
        Me.ButtonPanggil = New System.Windows.Forms.Button()
        Me.ButtonKirim = New System.Windows.Forms.Button()
        Me.DGVChat = New System.Windows.Forms.DataGridView()
        Me.BGWKirimPesan = New System.ComponentModel.BackgroundWorker()
        Me.PanelChat.SuspendLayout()
        CType(Me.DGVChat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelChat
        '
        Me.PanelChat.Controls.Add(Me.BtnClose)
        Me.PanelChat.Controls.Add(Me.TextBoxPesan)
        Me.PanelChat.Controls.Add(Me.ButtonPanggil)
        Me.PanelChat.Controls.Add(Me.ButtonKirim)
        Me.PanelChat.Controls.Add(Me.DGVChat)
        Me.PanelChat.Location = New System.Drawing.Point(12, 7)
        Me.PanelChat.Name = "PanelChat"
        Me.PanelChat.Size = New System.Drawing.Size(470, 250)
        Me.PanelChat.TabIndex = 27
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.MediumBlue
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Location = New System.Drawing.Point(385, 81)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(73, 27)
        Me.BtnClose.TabIndex = 29
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'TextBoxPesan
        '
        Me.TextBoxPesan.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPesan.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxPesan.Multiline = True
        Me.TextBoxPesan.Name = "TextBoxPesan"
        Me.TextBoxPesan.Size = New System.Drawing.Size(467, 75)
        Me.TextBoxPesan.TabIndex = 27
        '
        'ButtonPanggil
        '
        Me.ButtonPanggil.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPanggil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonPanggil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPanggil.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ButtonPanggil.FlatAppearance.BorderSize = 0
        Me.ButtonPanggil.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonPanggil.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPanggil.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPanggil.ForeColor = System.Drawing.Color.White
        Me.ButtonPanggil.Location = New System.Drawing.Point(80, 81)
        Me.ButtonPanggil.Name = "ButtonPanggil"
        Me.ButtonPanggil.Size = New System.Drawing.Size(201, 27)
        Me.ButtonPanggil.TabIndex = 28
        Me.ButtonPanggil.Text = "PANGGIL WAITRESS"
        Me.ButtonPanggil.UseVisualStyleBackColor = False
        '
        'ButtonKirim
        '
        Me.ButtonKirim.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonKirim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonKirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonKirim.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ButtonKirim.FlatAppearance.BorderSize = 0
        Me.ButtonKirim.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonKirim.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonKirim.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonKirim.ForeColor = System.Drawing.Color.White
        Me.ButtonKirim.Location = New System.Drawing.Point(1, 81)
        Me.ButtonKirim.Name = "ButtonKirim"
        Me.ButtonKirim.Size = New System.Drawing.Size(73, 27)
        Me.ButtonKirim.TabIndex = 26
        Me.ButtonKirim.Text = "KIRIM"
        Me.ButtonKirim.UseVisualStyleBackColor = False
        '
        'DGVChat
        '
        Me.DGVChat.AllowUserToAddRows = False
        Me.DGVChat.AllowUserToDeleteRows = False
        Me.DGVChat.AllowUserToOrderColumns = True
        Me.DGVChat.AllowUserToResizeColumns = False
        Me.DGVChat.AllowUserToResizeRows = False
        Me.DGVChat.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.DGVChat.BackgroundColor = System.Drawing.Color.MistyRose
        Me.DGVChat.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVChat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVChat.ColumnHeadersHeight = 36
        Me.DGVChat.ColumnHeadersVisible = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVChat.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGVChat.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGVChat.Location = New System.Drawing.Point(0, 129)
        Me.DGVChat.MultiSelect = False
        Me.DGVChat.Name = "DGVChat"
        Me.DGVChat.RowHeadersVisible = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.DGVChat.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DGVChat.RowTemplate.Height = 42
        Me.DGVChat.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVChat.Size = New System.Drawing.Size(467, 102)
        Me.DGVChat.TabIndex = 0
        '
        'BGWKirimPesan
        '
        '
        'FmChatClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(494, 269)
        Me.Controls.Add(Me.PanelChat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmChatClient"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chat..."
        Me.PanelChat.ResumeLayout(False)
        Me.PanelChat.PerformLayout()
        CType(Me.DGVChat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelChat As System.Windows.Forms.Panel
    Friend WithEvents TextBoxPesan As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPanggil As System.Windows.Forms.Button
    Friend WithEvents ButtonKirim As System.Windows.Forms.Button
    Friend WithEvents DGVChat As System.Windows.Forms.DataGridView
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BGWKirimPesan As System.ComponentModel.BackgroundWorker
End Class
