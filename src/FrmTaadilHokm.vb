' Imports Janus grid and docking types for an otherwise empty form class.
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Dock


Public Class FrmTaadilHokm

End Class
