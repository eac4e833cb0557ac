<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMultiScramble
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.DGVData = New System.Windows.Forms.DataGridView()
        Me.LblScramble = New System.Windows.Forms.Label()
        Me.BGWScramble = New System.ComponentModel.BackgroundWorker()
        Me.TmrCekScramble = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DGVData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(673, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(151, 64)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "CANCEL"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'DGVData
        '
        Me.DGVData.AllowUserToAddRows = False
        Me.DGVData.AllowUserToDeleteRows = False
        Me.DGVData.AllowUserToResizeRows = False
        Me.DGVData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVData.ColumnHeadersHeight = 32
        Me.DGVData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVData.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGVData.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGVData.EnableHeadersVisualStyles = False
        Me.DGVData.Location = New System.Drawing.Point(17, 72)
        Me.DGVData.MultiSelect = False
        Me.DGVData.Name = "DGVData"
        Me.DGVData.RowHeadersVisible = False
        Me.DGVData.RowTemplate.Height = 28
        Me.DGVData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVData.ShowCellErrors = False
        Me.DGVData.ShowCellToolTips = False
        Me.DGVData.ShowEditingIcon = False
        Me.DGVData.ShowRowErrors = False
        Me.DGVData.Size = New System.Drawing.Size(636, 170)
        Me.DGVData.TabIndex = 4
        '
        'LblScramble
        '
        Me.LblScramble.AutoSize = True
        Me.LblScramble.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScramble.Location = New System.Drawing.Point(12, 24)
        Me.LblScramble.Name = "LblScramble"
        Me.LblScramble.Size = New System.Drawing.Size(140, 25)
        Me.LblScramble.TabIndex = 5
        Me.LblScramble.Text = "SCRAMBLE :"
        '
        'BGWScramble
        '
        '
        'TmrCekScramble
        '
        '
        'FmMultiScramble
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 351)
        Me.Controls.Add(Me.LblScramble)
        Me.Controls.Add(Me.DGVData)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmMultiScramble"
        Me.Text = "FmMultiScramble"
        CType(Me.DGVData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents DGVData As System.Windows.Forms.DataGridView
    Friend WithEvents LblScramble As System.Windows.Forms.Label
    Friend WithEvents BGWScramble As System.ComponentModel.BackgroundWorker
    Friend WithEvents TmrCekScramble As System.Windows.Forms.Timer
End Class
