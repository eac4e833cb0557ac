<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmPRIVIRIA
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
        Me.BtnTutup = New System.Windows.Forms.Button()
        Me.BtnSimpan = New System.Windows.Forms.Button()
        Me.BtnVersion = New System.Windows.Forms.Button()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.DGVOption = New System.Windows.Forms.DataGridView()
        Me.PanelTombol.SuspendLayout()
        CType(Me.DGVOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTombol
        '
        Me.PanelTombol.Controls.Add(Me.BtnTutup)
        Me.PanelTombol.Controls.Add(Me.BtnSimpan)
        Me.PanelTombol.Controls.Add(Me.BtnVersion)
        Me.PanelTombol.Controls.Add(Me.BtnUpdate)
        Me.PanelTombol.Location = New System.Drawing.Point(5, 5)
        Me.PanelTombol.Name = "PanelTombol"
        Me.PanelTombol.Size = New System.Drawing.Size(790, 50)
        Me.PanelTombol.TabIndex = 0
        '
        'BtnTutup
        '
        Me.BtnTutup.BackColor = System.Drawing.Color.Black
        Me.BtnTutup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTutup.ForeColor = System.Drawing.Color.White
        Me.BtnTutup.Name = "BtnTutup"
        Me.BtnTutup.Size = New System.Drawing.Size(120, 40)
        Me.BtnTutup.TabIndex = 0
        Me.BtnTutup.Text = "CLOSE"
        Me.BtnTutup.UseVisualStyleBackColor = False
        '
        'BtnSimpan
        '
        Me.BtnSimpan.BackColor = System.Drawing.Color.Black
        Me.BtnSimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSimpan.ForeColor = System.Drawing.Color.White
        Me.BtnSimpan.Name = "BtnSimpan"
        Me.BtnSimpan.Size = New System.Drawing.Size(120, 40)
        Me.BtnSimpan.TabIndex = 1
        Me.BtnSimpan.Text = "SAVE"
        Me.BtnSimpan.UseVisualStyleBackColor = False
        '
        'BtnVersion
        '
        Me.BtnVersion.BackColor = System.Drawing.Color.Black
        Me.BtnVersion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnVersion.ForeColor = System.Drawing.Color.White
        Me.BtnVersion.Name = "BtnVersion"
        Me.BtnVersion.Size = New System.Drawing.Size(120, 40)
        Me.BtnVersion.TabIndex = 2
        Me.BtnVersion.Text = "CEK VERSI"
        Me.BtnVersion.UseVisualStyleBackColor = False
        '
        'BtnUpdate
        '
        Me.BtnUpdate.BackColor = System.Drawing.Color.Black
        Me.BtnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUpdate.ForeColor = System.Drawing.Color.White
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(120, 40)
        Me.BtnUpdate.TabIndex = 3
        Me.BtnUpdate.Text = "UPDATE"
        Me.BtnUpdate.UseVisualStyleBackColor = False
        '
        'DGVOption
        '
        Me.DGVOption.AllowUserToAddRows = False
        Me.DGVOption.AllowUserToDeleteRows = False
        Me.DGVOption.AllowUserToResizeRows = False
        Me.DGVOption.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVOption.Location = New System.Drawing.Point(5, 60)
        Me.DGVOption.Name = "DGVOption"
        Me.DGVOption.RowHeadersVisible = False
        Me.DGVOption.Size = New System.Drawing.Size(790, 535)
        Me.DGVOption.TabIndex = 1
        '
        'FmPRIVIRIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.DGVOption)
        Me.Controls.Add(Me.PanelTombol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmPRIVIRIA"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Option"
        Me.PanelTombol.ResumeLayout(False)
        CType(Me.DGVOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents PanelTombol As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BtnTutup As System.Windows.Forms.Button
    Friend WithEvents BtnSimpan As System.Windows.Forms.Button
    Friend WithEvents BtnVersion As System.Windows.Forms.Button
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents DGVOption As System.Windows.Forms.DataGridView
End Class
