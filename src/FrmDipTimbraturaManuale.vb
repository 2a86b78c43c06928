Imports System.ComponentModel
Imports System.Data.OleDb
Imports Compona.Windows.Forms

Partial Public Class FrmDipTimbraturaManuale
	Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

    'DATASET
    Public iIDDipendente As Integer
    ''' <summary>
    ''' Until a value is assigned, the public dataset fields are Nothing. Any member access on them
    ''' before then throws NullReferenceException.
    ''' </summary>
    Public dsD_SchemaLavoroSet As dsD_SchemaLavoro
    Public dsD_FiltraggioOrarioSet As dsD_FiltraggioOrario

    ''' <summary>
    ''' These public fields have no initializer, so they start at the language defaults.
    ''' sDatiDipendente is Nothing, dMeseAnno is 1/1/0001 at midnight, bCalcolaCompetenzeMensili is
    ''' False, and iIDDipendente above is 0. A form used without setting them runs with those
    ''' values.
    ''' </summary>
    Public sDatiDipendente As String
    ''' <summary>
    ''' dMeseAnno is a full Date, so besides month and year it also carries a day and a time of day.
    ''' Two values in the same month compare unequal unless those parts match as well. For example,
    ''' 3/1 and 3/15 of one year differ.
    ''' </summary>
    Public dMeseAnno As Date
    Public bCalcolaCompetenzeMensili As Boolean

    ''' <summary>
    ''' A DataView does not copy rows. It reads its DataTable live, so rows added, changed or
    ''' deleted there show through at once, subject to the view's RowFilter and RowStateFilter. Both
    ''' views are Nothing until assigned.
    ''' </summary>
    Private dvD_SchemaLavoro As DataView
    ''' <summary>
    ''' Because the view is live, the answer it gives can change if the underlying table changes
    ''' between checks. Re-read it where the current state matters.
    ''' </summary>
    Private dvD_FiltraggioOrario As DataView        'dataview usato per verificare presenza Trasferta per un Dipendente

    ''' <summary>
    ''' oFrmStato is private and stays Nothing until this class assigns it.
    ''' </summary>
    Private oFrmStato As FrmStato

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
