Partial Class FrmImportaDati
    Inherits System.Windows.Forms.Form

End Class
