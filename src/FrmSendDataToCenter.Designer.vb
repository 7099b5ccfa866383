Partial Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

    Friend WithEvents bgwMain As System.ComponentModel.BackgroundWorker
End Class
