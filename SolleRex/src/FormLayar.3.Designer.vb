Partial Class FormLayar
    Inherits System.Windows.Forms.Form

    Friend WithEvents BGWPreview As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelTutupControl As System.Windows.Forms.Panel
    Friend WithEvents LabelTimePos As System.Windows.Forms.Label
    Friend WithEvents LabelVidLength As System.Windows.Forms.Label
    Friend WithEvents BtnASR As System.Windows.Forms.Button
    Friend WithEvents PanelBtnDorreza As System.Windows.Forms.Button
    Friend WithEvents PanelHelp As System.Windows.Forms.Panel
    Friend WithEvents PnlTombolPlaylistCircle As System.Windows.Forms.Panel
    Friend WithEvents PnlClear As System.Windows.Forms.Panel
    Friend WithEvents PnlDel As System.Windows.Forms.Panel
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlUp As System.Windows.Forms.Panel
    Friend WithEvents PnlDn As System.Windows.Forms.Panel
    Friend WithEvents PnlNowPlayCircle As System.Windows.Forms.Panel
    Friend WithEvents LblNowPlay As System.Windows.Forms.Label
    Friend WithEvents PnlIconNowPlaying As System.Windows.Forms.Panel
    Friend WithEvents PnlQROke86 As System.Windows.Forms.Panel
    Friend WithEvents LblIPQR As System.Windows.Forms.Label
    Friend WithEvents BtnKaraokeSearch As System.Windows.Forms.Button
    Friend WithEvents BtnCW As System.Windows.Forms.Button
    Friend WithEvents PnlUserVhl As System.Windows.Forms.Panel
    Friend WithEvents LblSearchVhl As System.Windows.Forms.Label
    Friend WithEvents LblUserVhl As System.Windows.Forms.Label
    Friend WithEvents LblKaraokeVhl As System.Windows.Forms.Label
    Friend WithEvents TmrBlinkBlink As System.Windows.Forms.Timer
End Class
