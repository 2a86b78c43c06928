' Turns the form's checkbox states into compact A/D flag strings, with one character per day or
' per allowance. It also supports the form's lifecycle: loading the work-schema rows for one
' employee, refreshing the computed totals, and enabling toolbar buttons and tab controls by form
' mode. The two flag builders read the checkbox controls directly and do not depend on each other.
' The mode string ("Visione", "Nuovo", "Modifica") is the shared input that AbilitaBtnToolBar and
' AbilitaControlli act on. CaricaDataSet depends on the iIDDipendente field being set before it
' runs.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Compona.Windows.Forms

Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

#Region " PROPRIETÀ PER ESPOSIZIONE CONTROLS "

    ''' <summary>
    ''' Builds a seven-character day mask for the given band: positions 1 to 6 are Monday to
    ''' Saturday, 'A' when that day's checkbox is ticked and 'D' otherwise, and position 7 is always
    ''' Sunday as 'D'. For example, F1 with only Monday and Wednesday ticked gives "ADADDDD". The
    ''' return variable starts as Nothing, which concatenation treats as empty, so an unrecognised
    ''' band yields just "D".
    ''' </summary>
    Private Function SetGiorniAttivati(ByVal sFascia As String) As String
        Select Case sFascia
            Case "F1"
                SetGiorniAttivati += IIf(Me.chkF1_ApplicaLun.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF1_ApplicaMar.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF1_ApplicaMer.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF1_ApplicaGio.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF1_ApplicaVen.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF1_ApplicaSab.Checked, "A", "D")
            Case "F2"
                SetGiorniAttivati += IIf(Me.chkF2_ApplicaLun.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF2_ApplicaMar.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF2_ApplicaMer.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF2_ApplicaGio.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF2_ApplicaVen.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF2_ApplicaSab.Checked, "A", "D")
            Case "F3"
                SetGiorniAttivati += IIf(Me.chkF3_ApplicaLun.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF3_ApplicaMar.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF3_ApplicaMer.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF3_ApplicaGio.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF3_ApplicaVen.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF3_ApplicaSab.Checked, "A", "D")
            Case "F4"
                SetGiorniAttivati += IIf(Me.chkF4_ApplicaLun.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF4_ApplicaMar.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF4_ApplicaMer.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF4_ApplicaGio.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF4_ApplicaVen.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkF4_ApplicaSab.Checked, "A", "D")
            ' REMP has its own checkbox set but the same six-day layout, so every recognised band
            ' produces a mask of the same length.
            Case "REMP"
                SetGiorniAttivati += IIf(Me.chkREMP_ApplicaLun.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkREMP_ApplicaMar.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkREMP_ApplicaMer.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkREMP_ApplicaGio.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkREMP_ApplicaVen.Checked, "A", "D")
                SetGiorniAttivati += IIf(Me.chkREMP_ApplicaSab.Checked, "A", "D")
        End Select
        'Concateno la domenica in fondo (che è inerente a solo 1 DataGrid, ma la memorizzo in tutti)
        SetGiorniAttivati += "D"
    End Function

    ''' <summary>
    ''' Builds an A/D mask for one allowance group, one character per checkbox in the fixed order
    ''' below. The length depends on the group: 10 for Ind_Art44, 9 for Ind_SalAcc and 6 for
    ''' Ind_Altre. Unlike the day mask, nothing is appended after the Select, so an unrecognised
    ''' group returns Nothing rather than a string.
    ''' </summary>
    Private Function SetIndennitaAttivate(ByVal sGruppo As String) As String
        Select Case sGruppo
            Case "Ind_Art44"
                SetIndennitaAttivate += IIf(Me.chkArt44_Co3.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co4.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co5.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co6ab.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co6c.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co7.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co8.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co11.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co12a.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkArt44_Co12b.Checked, "A", "D")

            ' Each character is identified only by its position, so the order of these lines
            ' defines the meaning of the mask (chkCCo4 comes before chkCCo1). Reordering them
            ' changes what an existing mask means.
            Case "Ind_SalAcc"
                SetIndennitaAttivate += IIf(Me.chkB.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCo4.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCo1.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCo1b.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCo1c.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCoTA.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCo2.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCoTP.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkCCoT5.Checked, "A", "D")

            Case "Ind_Altre"
                SetIndennitaAttivate += IIf(Me.chkIndMec.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkRG.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkBuonoPasto.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkIncentivo.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkPomeriggio.Checked, "A", "D")
                SetIndennitaAttivate += IIf(Me.chkGettoni.Checked, "A", "D")
        End Select
    End Function

    ''' <summary>
    ''' Calls the Leave handler once for each entry field, passing that control as sender and empty
    ''' event args. This refreshes the computed fields without waiting for the user to leave a
    ''' field. It covers the four bands, both guard entries and the three availability entries.
    ''' </summary>
    Private Sub InizializzaCampiCalcolati()
        'Simulo l'uscita dal campo, per forzare le Formule nei Campi Calcolati
        CalcolaTotale_Leave(Me.editF1_Entrata, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editF2_Entrata, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editF3_Entrata, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editF4_Entrata, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editGuardia_EntrataLS, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editGuardia_EntrataDF, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editReperibilita_EntrataLV, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editReperibilita_EntrataS, System.EventArgs.Empty)
        CalcolaTotale_Leave(Me.editReperibilita_EntrataDF, System.EventArgs.Empty)
    End Sub

#End Region

#Region " PROPRIETÀ PER CARICAMENTO FORM "

    Private Sub CaricaDataSet()
        'CONTROLS delle Scheda
        Try
            '------------------------------------------------------------------
            Me.daD_SchemaLavoro.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            ModManagerDataSet.LoadDataSet(Me.daD_SchemaLavoro, Me.dsD_SchemaLavoro)
            '------------------------------------------------------------------
        Catch ex As Exception
            ' Errors are only shown to the user and not rethrown, so the caller carries on as if
            ' loading had finished.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region " PROPRIETÀ PER CONTROL-STATES DELLA TOOLBAR DEL FORM "

    ''' <summary>
    ''' Each button's Enabled flag is a direct comparison with the mode name. New, edit, delete,
    ''' search, navigation and print buttons are active only in "Visione"; save is active in "Nuovo"
    ''' or "Modifica"; and Annulla is active only in "Modifica", not in "Nuovo". Any other mode
    ''' string disables every button.
    ''' </summary>
    Private Sub AbilitaBtnToolBar(ByRef sModalitaForm As String)
        '------------------------------------------------------------------
        Me.tbBtnNuovo.Enabled = (sModalitaForm = "Visione")
        Me.tbBtnModifica.Enabled = (sModalitaForm = "Visione")
        Me.tbBtnRegistra.Enabled = (sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica")
        Me.tbBtnCancella.Enabled = (sModalitaForm = "Visione")
        Me.tbBtnRicerca.Enabled = (sModalitaForm = "Visione")
        '------------------------------------------------------------------
        Me.tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        Me.tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        Me.tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        Me.tbBtnUltimo.Enabled = (sModalitaForm = "Visione")
        '------------------------------------------------------------------
        Me.tbBtnAnnulla.Enabled = (sModalitaForm = "Modifica")
        '------------------------------------------------------------------
        Me.tbBtnAnteprima.Enabled = (sModalitaForm = "Visione")
        Me.tbBtnStampa.Enabled = (sModalitaForm = "Visione")
        '------------------------------------------------------------------
    End Sub

#End Region

#Region " PROPRIETÀ PER LA SELEZIONE DEL V-TAB "

    ''' <summary>
    ''' Only the TabOrarioLavoro tab is handled here, and the mode is passed on unchanged. Any other
    ''' tab name leaves all controls as they are.
    ''' </summary>
    Private Sub AbilitaControlli(ByRef sTabSelezionato As String, _
                                 ByVal sModalitaForm As String)
        '------------------------------------------------------------------

        If sTabSelezionato = "TabOrarioLavoro" Then AbilitaControlliTabOrarioLavoro(sModalitaForm)

    End Sub

#End Region

End Class
