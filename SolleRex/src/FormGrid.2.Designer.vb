Partial Class FormGrid
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelTabelPlayList As Panel
    Friend WithEvents PanelTabelLagu As Panel
    Friend WithEvents GridSeret As DataGridKu
    Friend WithEvents PanelTombol As Panel
    Friend WithEvents TimerScroll As Timer
    Friend WithEvents PanelAtas As Panel
    Friend WithEvents PanelKeyboard As Panel
    Friend WithEvents PanelPencarian As Panel
    Friend WithEvents PanelTombolPlayList As Panel
    Friend WithEvents TimerScrollPL As Timer
    Friend WithEvents BGWFilter As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWNextFilter As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelControl As Panel
    Friend WithEvents PanelPreview As Panel
    Friend WithEvents PnlScrollAll As Panel
    Friend WithEvents PnlKibodKitik As Panel
    Friend WithEvents TmrIdle As Timer
    Friend WithEvents BGWLoadDaftarUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGwCariYT As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelTombolCircle As Panel
    Friend WithEvents BtnLokal As Button
    Friend WithEvents BtnCloud As Button
    Friend WithEvents BtnSavePL As Button
    Friend WithEvents BtnFileExplore As Button
    Friend WithEvents BtnControl As Button
    Friend WithEvents BtnPreview As Button
    Friend WithEvents PnlCtrlCircle As Panel
    Friend WithEvents BtnRepeatC As Button
    Friend WithEvents BtnNextC As Button
    Friend WithEvents BtnPlayC As Button
End Class
