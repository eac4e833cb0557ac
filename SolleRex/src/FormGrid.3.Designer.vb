Partial Class FormGrid
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnIP As System.Windows.Forms.Button
    Friend WithEvents BtnSoundEffect As System.Windows.Forms.Button
    Friend WithEvents BtnSkor As System.Windows.Forms.Button
    Friend WithEvents BtnVocal As System.Windows.Forms.Button
    Friend WithEvents PnlVolume As System.Windows.Forms.Panel
    Friend WithEvents PnlPitch As System.Windows.Forms.Panel
    Friend WithEvents PnlMore As System.Windows.Forms.Panel
    Friend WithEvents LabelVidLength As System.Windows.Forms.Label
    Friend WithEvents LabelTimePos As System.Windows.Forms.Label
    Friend WithEvents BtnRM90 As System.Windows.Forms.Button
    Friend WithEvents BtnR90 As System.Windows.Forms.Button
    Friend WithEvents SBBalance As System.Windows.Forms.Panel
    Friend WithEvents SBSeek As System.Windows.Forms.Panel
    Friend WithEvents PnlBalance As System.Windows.Forms.Panel
    Friend WithEvents PnlSBSeek As System.Windows.Forms.Panel
    Friend WithEvents BtnVolMin As System.Windows.Forms.Button
    Friend WithEvents BtnVolUp As System.Windows.Forms.Button
    Friend WithEvents LblVolume As System.Windows.Forms.Label
    Friend WithEvents LblPitch As System.Windows.Forms.Label
    Friend WithEvents BtnPitchDn As System.Windows.Forms.Button
    Friend WithEvents BtnPitchUp As System.Windows.Forms.Button
    Friend WithEvents PnlIPBarCode As System.Windows.Forms.Panel
    Friend WithEvents PBQRCode As System.Windows.Forms.PictureBox
    Friend WithEvents LblIP As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TimerPreviewCircle As System.Windows.Forms.Timer
    Friend WithEvents CMSPlayList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SavePlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BGWCWVIP As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelTblMenu As System.Windows.Forms.Panel
    Friend WithEvents PanelHelp As System.Windows.Forms.Panel
    Friend WithEvents PnlUserVhl As System.Windows.Forms.Panel
    Friend WithEvents PnlLblKaraokeVhl As System.Windows.Forms.Panel
    Friend WithEvents PnlLblSearchVhl As System.Windows.Forms.Panel
End Class
