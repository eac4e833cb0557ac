<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSetRoomIndeks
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
        Me.Btnexit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUDIndeks = New System.Windows.Forms.NumericUpDown()
        Me.TBServerIp = New System.Windows.Forms.TextBox()
        Me.BtnSet = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnRoomOption = New System.Windows.Forms.Button()
        CType(Me.NUDIndeks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btnexit
        '
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(12, 110)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(115, 40)
        Me.Btnexit.TabIndex = 0
        Me.Btnexit.Text = "EXIT"
        Me.Btnexit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Server IP"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Room Indeks"
        '
        'NUDIndeks
        '
        Me.NUDIndeks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDIndeks.Location = New System.Drawing.Point(140, 63)
        Me.NUDIndeks.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUDIndeks.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDIndeks.Name = "NUDIndeks"
        Me.NUDIndeks.Size = New System.Drawing.Size(55, 26)
        Me.NUDIndeks.TabIndex = 3
        Me.NUDIndeks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUDIndeks.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TBServerIp
        '
        Me.TBServerIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBServerIp.Location = New System.Drawing.Point(140, 22)
        Me.TBServerIp.Name = "TBServerIp"
        Me.TBServerIp.Size = New System.Drawing.Size(224, 26)
        Me.TBServerIp.TabIndex = 4
        '
        'BtnSet
        '
        Me.BtnSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSet.Location = New System.Drawing.Point(249, 54)
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.Size = New System.Drawing.Size(115, 40)
        Me.BtnSet.TabIndex = 5
        Me.BtnSet.Text = "SET"
        Me.BtnSet.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(249, 110)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(115, 40)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Text = "CANCEL"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnRoomOption
        '
        Me.BtnRoomOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRoomOption.Location = New System.Drawing.Point(12, 55)
        Me.BtnRoomOption.Name = "BtnRoomOption"
        Me.BtnRoomOption.Size = New System.Drawing.Size(197, 40)
        Me.BtnRoomOption.TabIndex = 7
        Me.BtnRoomOption.Text = "ROOM OPTION"
        Me.BtnRoomOption.UseVisualStyleBackColor = True
        Me.BtnRoomOption.Visible = False
        '
        'FmSetRoomIndeks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 162)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnSet)
        Me.Controls.Add(Me.TBServerIp)
        Me.Controls.Add(Me.NUDIndeks)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btnexit)
        Me.Controls.Add(Me.BtnRoomOption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FmSetRoomIndeks"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Room Indeks"
        CType(Me.NUDIndeks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Btnexit As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents NUDIndeks As NumericUpDown
    Friend WithEvents TBServerIp As TextBox
    Friend WithEvents BtnSet As Button
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnRoomOption As Button
End Class
