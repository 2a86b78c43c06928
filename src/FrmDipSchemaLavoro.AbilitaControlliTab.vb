' Switches the work-schedule tab between editable and locked by setting Enabled on its input
' controls from a single mode string. The one method first records the mode in the form-level
' field sModalitaTabOrarioLavoro, so other code in the form can read the tab's current state
' later. It then applies the same test to every listed control: enabled when the mode equals
' "Nuovo" or "Modifica", disabled for any other value. The timestamp-filter button is the one
' exception, driven by the record's ID text rather than by the mode.
#Region " Imports "

Imports System
Imports System.Data.Odbc
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports Compona.CoreLib
Imports Compona.Editors
Imports Compona.Editors.Enums
Imports C1.Win.C1TrueDBGrid
Imports Microsoft.Win32
Imports IM.Fisso
Imports OverTime.NET.Functions
Imports OverTime.NET.Constants
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine

Imports Compona.CommonControls
Imports Compona.CommonControls.Enums
Imports Compona.CommonControls.Types

#End Region

Partial Public Class FrmDipSchemaLavoro
	Inherits System.Windows.Forms.Form

#Region " Metodi "

#Region " EnumControlli"

	''' <summary>
	''' The mode is taken ByRef but never reassigned here, so the caller's variable is left
	''' unchanged. A Nothing mode compares equal to an empty string under VB string equality, so it
	''' matches neither accepted value and locks every mode-driven control, as any other
	''' unrecognised text does.
	''' </summary>
	Private Sub AbilitaControlliTabOrarioLavoro(ByRef sModalitaForm As String)

		' Salvo la modalità sulla variabile globale
		sModalitaTabOrarioLavoro = sModalitaForm

		' Each line repeats the whole test instead of computing it once. Or evaluates both
		' comparisons every time, which has no effect on the result here because neither
		' comparison has side effects. A control on the tab that is not listed in this method
		' keeps whatever Enabled state it had before, so a new control needs its own line to
		' follow the mode.
		cbContratto.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		cbConteggio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudOpzioneNS.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		dtpValido_Dal.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		dtpValido_Al.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' The F1 to F4 blocks have the same shape: three edit fields, one ApplicaTurno combo and
		' six Applica check boxes, all set from the same expression, so within one call a block is
		' either fully editable or fully locked.
		editF1_Entrata.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF1_Uscita.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF1_OreDovute.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		cbOrarioF1_ApplicaTurno.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF1_ApplicaLun.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF1_ApplicaMar.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF1_ApplicaMer.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF1_ApplicaGio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF1_ApplicaVen.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF1_ApplicaSab.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' F2 mirrors F1 line for line; a control added to one of the F blocks needs a matching
		' line in the others if the four blocks are to keep the same shape.
		editF2_Entrata.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF2_Uscita.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF2_OreDovute.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		cbOrarioF2_ApplicaTurno.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF2_ApplicaLun.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF2_ApplicaMar.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF2_ApplicaMer.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF2_ApplicaGio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF2_ApplicaVen.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF2_ApplicaSab.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' F3 follows the same pattern, with no control in this block treated differently from its
		' counterparts in F1 and F2.
		editF3_Entrata.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF3_Uscita.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF3_OreDovute.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		cbOrarioF3_ApplicaTurno.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF3_ApplicaLun.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF3_ApplicaMar.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF3_ApplicaMer.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF3_ApplicaGio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF3_ApplicaVen.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF3_ApplicaSab.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' F4 is the last of the four identical blocks; after it, the groups no longer share one
		' layout.
		editF4_Entrata.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF4_Uscita.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editF4_OreDovute.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		cbOrarioF4_ApplicaTurno.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF4_ApplicaLun.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF4_ApplicaMar.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF4_ApplicaMer.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF4_ApplicaGio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF4_ApplicaVen.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkF4_ApplicaSab.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' The REMP group has only the six Applica check boxes, with no edit fields or combo of its
		' own.
		chkREMP_ApplicaLun.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkREMP_ApplicaMar.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkREMP_ApplicaMer.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkREMP_ApplicaGio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkREMP_ApplicaVen.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkREMP_ApplicaSab.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' cbPartTime is switched together with the three editPP fields, so the combo and the
		' values next to it are always locked and unlocked as one group.
		cbPartTime.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editPP_Totale.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editPP_Minima.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editPP_TogliDopo.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' The Guardia fields come in Entrata and Uscita pairs for LS and DF; both halves of a pair
		' share the test, so a start field is never editable while its matching end field is
		' locked.
		editGuardia_EntrataLS.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editGuardia_UscitaLS.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editGuardia_EntrataDF.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editGuardia_UscitaDF.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' Reperibilita has three Entrata and Uscita pairs, LV, S and DF, one more pair than the
		' Guardia group, each pair enabled together.
		editReperibilita_EntrataLV.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editReperibilita_UscitaLV.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editReperibilita_EntrataS.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editReperibilita_UscitaS.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editReperibilita_EntrataDF.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editReperibilita_UscitaDF.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' All ten Art44 check boxes use the plain mode test; none of them depends on another
		' control's value.
		chkArt44_Co3.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co4.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co5.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co6ab.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co6c.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co7.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co8.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co11.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co12a.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkArt44_Co12b.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' chkB and the chkCCo check boxes follow the same rule; their order here has no effect,
		' since each line reads only the mode.
		chkB.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCo4.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCo1.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCo1b.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCo1c.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCoTA.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCo2.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCoTP.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkCCoT5.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' These six check boxes carry no extra condition either, unlike the filter button further
		' down.
		chkIndMec.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkRG.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkBuonoPasto.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkIncentivo.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkPomeriggio.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkGettoni.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' editCategoria, editRX and the daily minimum and maximum fields, with chkStrMMinRecAuto
		' between them, are enabled together.
		editCategoria.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editRX.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editStrMinGiornaliero.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkStrMMinRecAuto.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		editStrMaxGiornaliero.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' The numeric boxes come in I, G and R triples for MaxMensile, OffSetRecupero and
		' MaxRecuperabile; each triple is set together, and a new suffix would need a line in all
		' three groups.
		chkStrMMaxRecAuto.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudStrMaxMensile_I.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudStrMaxMensile_G.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudStrMaxMensile_R.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		nudStrOffSetRecupero_I.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudStrOffSetRecupero_G.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudStrOffSetRecupero_R.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		nudStrMaxRecuperabile_I.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudStrMaxRecuperabile_G.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		nudStrMaxRecuperabile_R.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' The last three check boxes close the mode-driven list before the ID-based button.
		chkStrInRecAutoM.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkStrInRecCompNegG.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
		chkStrInRecCompNegM.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

		' Se il dipendente è stato già salvato posso effettuare il filtraggio timbrature manuale
		btnFiltraggioTimbrature.Enabled = editID.Text.Trim <> "0"

		' Set last and back on the plain mode test. The filter button above ignores the mode: an
		' editID of " 0 " trims to "0" and disables it, while "27" enables it even when the mode
		' locks every other control, including this one.
		btnTabOrarioCompAuto.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

	End Sub

#End Region

#End Region

End Class
