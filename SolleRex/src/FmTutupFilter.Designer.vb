<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTutupFilter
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
        Me.PBMutar = New System.Windows.Forms.PictureBox()
        Me.TmrNongol = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PBMutar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBMutar
        '
        Me.PBMutar.Location = New System.Drawing.Point(130, 90)
        Me.PBMutar.Name = "PBMutar"
        Me.PBMutar.Size = New System.Drawing.Size(200, 200)
        Me.PBMutar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBMutar.TabIndex = 0
        Me.PBMutar.TabStop = False
        '
        'TmrNongol
        '
        '
        'FmTutupFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(378, 331)
        Me.Controls.Add(Me.PBMutar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmTutupFilter"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmTutupFilter"
        CType(Me.PBMutar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PBMutar As System.Windows.Forms.PictureBox
    Friend WithEvents TmrNongol As System.Windows.Forms.Timer
End Class
