Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

End Class
