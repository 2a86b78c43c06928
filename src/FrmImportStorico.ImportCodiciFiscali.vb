Imports System.Data.OleDb

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

    Private Sub FrmImportStorico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dcDBOverTime.ConnectionString = sConnectionStringDBServer

        ' The default range is the whole current month (timecards and specialists' counters).
        dtpPeriodoDal.Value = PrimoGiornoMese(Now)
        dtpPeriodoAl.Value = UltimoGiornoMese(Now)

        ' The dBase folders of the DOS program are the ones its two ODBC data sources name. The
        ' punch import lists editDirProgram and reads each file through "MS xBase Program", so both
        ' must be the same folder.
        editDirPersonal.Text = System.Configuration.ConfigurationSettings.AppSettings.Get("Odbc_MS xBase Personal")
        editDirProgram.Text = System.Configuration.ConfigurationSettings.AppSettings.Get("Odbc_MS xBase Program")

    End Sub

    ''' <summary>
    ''' Completes the DEA import, which writes empty tax codes: reads Codice_Fiscale of every Dea row
    ''' and writes it into D_Anagrafica of the employee that import made from the row, found as it
    ''' stored it (D_Amministrazione.NumPosizione = Matricola padded to 10 digits).
    ''' </summary>
    Private Sub btnImportDEA_CF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportDEA_CF.Click
        Dim cnDea As New OleDbConnection()
        Dim cmdDea As OleDbCommand
        Dim rdrDea As OleDbDataReader
        Dim cmdUpdate As OleDbCommand
        Dim iIDDipendente As Integer
        Dim iNum As Integer

        Try
            dcDBOverTime.Open()

            cnDea.ConnectionString = sDBProvider & sDriveServer & sPathServer & "\DBDea.mdb; " & sDBPassword
            cnDea.Open()

            cmdDea = New OleDbCommand("SELECT * FROM Dea ORDER BY Cognome,Nome", cnDea)
            rdrDea = cmdDea.ExecuteReader()

            cmdUpdate = New OleDbCommand("UPDATE D_Anagrafica SET CodiceFiscale = ? WHERE IDDipendente = ?", dcDBOverTime)
            cmdUpdate.Parameters.Add(New OleDbParameter("CodiceFiscale", OleDbType.VarWChar, 16, "CodiceFiscale"))
            cmdUpdate.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

            iNum = 0
            Do While rdrDea.Read() = True
                If Not IsDBNull(rdrDea("Codice_Fiscale")) Then
                    ' -1: nobody has this Matricola (the row was not imported).
                    iIDDipendente = DetNumPosizioneToIDDipendente(dcDBOverTime, CStr(rdrDea("Matricola")))
                    If iIDDipendente > 0 Then
                        cmdUpdate.Parameters(0).Value = rdrDea("Codice_Fiscale")
                        cmdUpdate.Parameters(1).Value = iIDDipendente
                        cmdUpdate.ExecuteNonQuery()

                        iNum += 1
                        lblAvanzamento.Text = "Elaborati: " & iNum
                        Application.DoEvents()
                    End If
                End If
            Loop
            rdrDea.Close()

            MessageBox.Show("Import Codici Fiscali DEA terminato con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            cnDea.Close()
            dcDBOverTime.Close()
        End Try
    End Sub

End Class
