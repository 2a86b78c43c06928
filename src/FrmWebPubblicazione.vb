Imports System.Data.OleDb

''' <summary>
''' Publishes on the web site what the staff see there with their web account: DBWebMovMed.mdb,
''' beside DBOverTime.mdb, is refilled with the staff in service that have a web account
''' (D_Amministrazione.UserNameWeb/PasswordWeb) and their punches and timecard days of the chosen
''' month (absence and permit as LTCausale codes), then put on the site by FTP through
''' FrmWebPubblicazioneFTP (PUT into PreferenzeUtente_Web_RemoteDir).
''' </summary>
Public Class FrmWebPubblicazione

    Private oFrmStato As FrmStato

    ' The staff published: in service and with a web account.
    Private Const WHERE_ACCOUNT_WEB As String = "D_Amministrazione.IDStatoLavorativo = 1 AND D_Amministrazione.UserNameWeb <> ''"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FrmWebPubblicazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBWebMovMed.ConnectionString = sConnectionStringDBWebMovMed
        ' As for the acquisition: up to the 5th the month published is the previous one.
        dtpMeseAnno.Value = IIf(Now.Day > 5, Now, DateAdd(DateInterval.Month, -1, Now))
    End Sub

    Private Sub btnPubblica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPubblica.Click
        If Not PreparaDBWebMovMed() Then Exit Sub

        Dim frm As New FrmWebPubblicazioneFTP
        frm.bAvvioAutomatico = False
        frm.sModalita = "PUT"
        frm.slblTipoFile = "File da pubblicare:"
        frm.slblTipoDirectory = "Directory remota:"
        frm.bBtnCompattaDBVisible = False
        frm.sWildCard = sDriveServer & sPathServer & "\DBWebMovMed.mdb"
        frm.sRemoteDir = sPreferenzeUtente_Web_RemoteDir
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Empties DBWebMovMed and copies into it the month's data, in one transaction.
    ''' </summary>
    Private Function PreparaDBWebMovMed() As Boolean
        Dim dDal As Date = PrimoGiornoMese(dtpMeseAnno.Value)
        Dim dAl As Date = dDal.AddMonths(1)
        Dim oTrans As OleDbTransaction

        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Preparazione dei dati da pubblicare ...", "")
        Try
            dcDBOverTime.Open()
            dcDBWebMovMed.Open()
            oTrans = dcDBWebMovMed.BeginTransaction

            For Each sTabella As String In New String() {"D_AnagAmm", "D_Timbratura", "D_Cartellino"}
                Dim cmdDelete As New OleDbCommand("DELETE FROM " & sTabella, dcDBWebMovMed, oTrans)
                cmdDelete.ExecuteNonQuery()
            Next

            CopiaTabella("D_AnagAmm", "SELECT D_Anagrafica.IDDipendente, Titolo, Cognome, Nome, UserNameWeb, PasswordWeb FROM D_Anagrafica, D_Amministrazione " & _
                         "WHERE D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND " & WHERE_ACCOUNT_WEB, dDal, dAl, oTrans)
            CopiaTabella("D_Timbratura", "SELECT D_Timbratura.IDDipendente, Data, Orario, Verso FROM D_Timbratura, D_Amministrazione " & _
                         "WHERE D_Timbratura.IDDipendente = D_Amministrazione.IDDipendente AND " & WHERE_ACCOUNT_WEB & " AND Data >= ? AND Data < ?", dDal, dAl, oTrans)
            CopiaTabella("D_Cartellino", "SELECT D_Cartellino.IDDipendente, Data, " & _
                         "(SELECT Codice FROM LTCausale WHERE LTCausale.ID = D_Cartellino.IDAssenza1) AS Assenza, " & _
                         "(SELECT Codice FROM LTCausale WHERE LTCausale.ID = D_Cartellino.IDPermesso) AS Permesso, TotOreDovute, TotOreEffettuate " & _
                         "FROM D_Cartellino, D_Amministrazione WHERE D_Cartellino.IDDipendente = D_Amministrazione.IDDipendente AND " & WHERE_ACCOUNT_WEB & " AND Data >= ? AND Data < ?", dDal, dAl, oTrans)

            oTrans.Commit()
            Return True

        Catch ex As Exception
            If Not oTrans Is Nothing Then oTrans.Rollback()
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Finally
            dcDBOverTime.Close()
            dcDBWebMovMed.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Inserts into sTabella of DBWebMovMed every row of sSelect (run on DBOverTime; its "?" are
    ''' the month's bounds), each column into the one of the same name.
    ''' </summary>
    Private Sub CopiaTabella(ByVal sTabella As String, ByVal sSelect As String, ByVal dDal As Date, ByVal dAl As Date, ByVal oTrans As OleDbTransaction)
        Dim cmdSelect As New OleDbCommand(sSelect, dcDBOverTime)
        If sSelect.IndexOf("?") > 0 Then
            cmdSelect.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data")).Value = dDal
            cmdSelect.Parameters.Add(New OleDbParameter("Data1", OleDbType.DBDate, 0, "Data")).Value = dAl
        End If
        Dim dr As OleDbDataReader = cmdSelect.ExecuteReader
        Dim sColonne As String = ""
        Dim sValori As String = ""
        For i As Integer = 0 To dr.FieldCount - 1
            sColonne &= IIf(i > 0, ", ", "") & dr.GetName(i)
            sValori &= IIf(i > 0, ", ", "") & "?"
        Next
        Dim cmdInsert As New OleDbCommand("INSERT INTO " & sTabella & " (" & sColonne & ") VALUES (" & sValori & ")", dcDBWebMovMed, oTrans)
        While dr.Read
            cmdInsert.Parameters.Clear()
            For i As Integer = 0 To dr.FieldCount - 1
                cmdInsert.Parameters.Add(New OleDbParameter(dr.GetName(i), dr.GetValue(i)))
            Next
            cmdInsert.ExecuteNonQuery()
        End While
        dr.Close()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub FrmWebPubblicazione_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        dcDBOverTime.Dispose()
        dcDBWebMovMed.Dispose()
    End Sub

End Class
