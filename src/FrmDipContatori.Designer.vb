Partial Public Class FrmDipContatori
  Inherits System.Windows.Forms.Form

#Region "Controlli del Form"

  Friend WithEvents nudFSAC_Sto As System.Windows.Forms.NumericUpDown
  Friend WithEvents nudFSAC_Ist As System.Windows.Forms.NumericUpDown
  Friend WithEvents editFSAC_Presi As System.Windows.Forms.TextBox
  Friend WithEvents lblFSAC As System.Windows.Forms.Label
  Friend WithEvents editFSAC_Residuo As System.Windows.Forms.TextBox
  Friend WithEvents nudCOA_Sto As System.Windows.Forms.NumericUpDown
  Friend WithEvents nudCOA_Ist As System.Windows.Forms.NumericUpDown
  Friend WithEvents editCOA_Presi As System.Windows.Forms.TextBox
  Friend WithEvents lblCOA As System.Windows.Forms.Label
  Friend WithEvents editCOA_Residuo As System.Windows.Forms.TextBox
  Friend WithEvents nudCORX_Sto As System.Windows.Forms.NumericUpDown
  Friend WithEvents btnRicalcolaContatori As System.Windows.Forms.Button
  Friend WithEvents nudCORX_Ist As System.Windows.Forms.NumericUpDown
  Friend WithEvents editCORX_Presi As System.Windows.Forms.TextBox
  Friend WithEvents lblCORX As System.Windows.Forms.Label
  Friend WithEvents editCORX_Residuo As System.Windows.Forms.TextBox
  Friend WithEvents editRecupero_Residuo As System.Windows.Forms.TextBox
  Friend WithEvents lblIntestazione_RecuperiResiduo As System.Windows.Forms.Label
  Friend WithEvents editRecupero_Preso As System.Windows.Forms.TextBox
  Friend WithEvents lblRecupero As System.Windows.Forms.Label
  Friend WithEvents editRecupero_PresoCNM As System.Windows.Forms.TextBox
  Friend WithEvents lblIntestazione_RecuperiMaturato As System.Windows.Forms.Label
  Friend WithEvents lblIntestazione_RecuperiPresoCNM As System.Windows.Forms.Label
  Friend WithEvents lblIntestazione_RecuperiPreso As System.Windows.Forms.Label
  Friend WithEvents lblIntestazione_RecuperiInizio As System.Windows.Forms.Label
  Friend WithEvents lblOreDaDare As System.Windows.Forms.Label
  Friend WithEvents daR_Contatori As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
  Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaNuovo As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaModifica As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaRegistra As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaCancella As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaInizio As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaIndietro As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaAvanti As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaUltimo As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaAnnulla As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaAnteprima As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSchedaStampa As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuChiudi As System.Windows.Forms.MenuItem
  Friend WithEvents imgToolBar As System.Windows.Forms.ImageList
  Friend WithEvents lblNavLocation As System.Windows.Forms.Label
  Friend WithEvents tbForm As System.Windows.Forms.ToolBar
  Friend WithEvents tbBtnNuovo As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnModifica As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnRegistra As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnCancella As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnRicerca As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbSeparatore1 As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnInizio As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnIndietro As System.Windows.Forms.ToolBarButton
  Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
  Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
  Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
  Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
  Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnAvanti As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnUltimo As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbSeparatore2 As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnAnnulla As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbSeparatore3 As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnAnteprima As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnStampa As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbSeparatore4 As System.Windows.Forms.ToolBarButton
  Friend WithEvents tbBtnChiudi As System.Windows.Forms.ToolBarButton

#End Region

End Class
