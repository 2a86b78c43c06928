' Copies counters from a source table, read through an ODBC data source, into the R_Contatori
' table on the OleDb connection dcDBOverTime. One parameterized INSERT command is built once and
' reused for every source row, so each parameter has to be reassigned per row or it keeps the
' previous row's value. For each row with a name, the code splits Nominativo into surname and
' first name and resolves it to an employee ID through DetNominativoToIDDipendente. It reads that
' employee's IDProfessione from D_Amministrazione, fills the parameters from fixed defaults and
' source columns, and inserts. A label shows progress, any exception ends the run with a message
' box, and both connections are closed in Finally.
Imports System.Data.OleDb
Imports Microsoft.Data.Odbc

Partial Public Class FrmImportStorico
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' sTabella is placed into the SELECT text as given. It must name a table in the ODBC source that
  ''' has the columns read below: Nominativo, COAP, COFattiAP, COIstituz, COAC, COFattiAC,
  ''' FSIstituz, FSAC, FSFatteAC, OreSotto and RecOre1 to RecOre12.
  ''' </summary>
  Private Sub ImportContatori(ByVal sTabella As String)
    Dim cnOdbcDB As OdbcConnection = Nothing
    Dim cmOleDb As OleDbCommand
    Dim sSql As String
    Dim cmOdbc As OdbcCommand
    Dim reOdbc As OdbcDataReader = Nothing
    Dim sCognome, sConnString As String
    Dim Posiz, iCnt As Integer
    Dim CN As Integer
    Dim iDipendente As Integer

    Try
      ' The connection relies on an ODBC data source with this name being configured on the
      ' machine; without it Open throws and the Catch reports the message.
      sConnString = "DSN=MS xBase Personal;"
      cnOdbcDB = New OdbcConnection(sConnString)
      cnOdbcDB.Open()

      ' An OleDbConnection that is already open throws on Open, so dcDBOverTime must be closed
      ' when this method starts; the Finally block closes it again at the end.
      dcDBOverTime.Open()

      ' Ordering by Nominativo fixes the order in which employees are inserted and counted.
      sSql = "SELECT * FROM " & sTabella & " ORDER BY Nominativo"
      'Apro il recordset da importare
      cmOdbc = New OdbcCommand(sSql, cnOdbcDB)
      ' This reader stays open on the ODBC connection for the whole loop, while lookups and
      ' inserts run on dcDBOverTime.
      reOdbc = cmOdbc.ExecuteReader

      '*************************************************
      'Importo CONTATORI MENSILI
      '*************************************************
      sSql = "INSERT INTO R_Contatori(CM_Presi, CM_Sto, COA_Inizio, COA_Ist, COA_Presi, COA_Sto, COAC_Inizio, COAC_Ist, COAC_Presi, COAC_ResiduoPAS, COAC_Sto, COAP_Inizio, COAP_Presi, COAP_Sto, CORX_Inizio, CORX_Ist, CORX_Presi, CORX_Sto, CP_Presi, CP_Sto, FSAC_Inizio, FSAC_Ist, FSAC_Presi, FSAC_Sto, IDDipendente, Infortunio_Presi, Infortunio_Sto, Malattia_Presi, Malattia_Sto, OreDaDare_Inizio, OreDaDare_Maturato, PBrevi_Ist, PBrevi_Presi, PBrevi_Sto, PR_ConcEsame_Ist, PR_ConcEsame_Presi, PR_ConcEsame_Sto, PR_H150_Ist, PR_H150_Presi, PR_H150_Sto, PR_InfermitaConiuge_Ist, PR_InfermitaConiuge_Presi, PR_InfermitaConiuge_Sto, PR_L104_Ist, PR_L104_Presi, PR_L104_Sto, PR_Lutto_Presi, PR_Lutto_Sto, PR_MalBambino03_Presi, PR_MalBambino03_Sto, PR_MalBambino48_Ist, PR_MalBambino48_Presi, PR_MalBambino48_Sto, PR_Matrimonio_Presi, PR_Matrimonio_Sto, PR_NascPerso_Ist, PR_NascPerso_Presi, PR_NascPerso_Sto, PR_Sindacale_Presi, PR_Sindacale_Sto, PR_Vari_Presi, PR_Vari_Sto, Recupero_Inizio, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, Straordinario_PresoCNA, Valido_Al, Valido_Dal) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
      ' OleDb binds the ? placeholders by position, not by name, so the Add calls below must
      ' follow the exact order of the column list. The parameter names are used only to find each
      ' parameter through Parameters.Item when values are assigned.
      cmOleDb = New OleDbCommand(sSql, dcDBOverTime)
      cmOleDb.Parameters.Add(New OleDbParameter("CM_Presi", OleDbType.SmallInt, 0, "CM_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("CM_Sto", OleDbType.SmallInt, 0, "CM_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("COA_Inizio", OleDbType.UnsignedTinyInt, 0, "COA_Inizio"))
      cmOleDb.Parameters.Add(New OleDbParameter("COA_Ist", OleDbType.UnsignedTinyInt, 0, "COA_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("COA_Presi", OleDbType.UnsignedTinyInt, 0, "COA_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("COA_Sto", OleDbType.UnsignedTinyInt, 0, "COA_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("COAC_Inizio", OleDbType.UnsignedTinyInt, 0, "COAC_Inizio"))
      cmOleDb.Parameters.Add(New OleDbParameter("COAC_Ist", OleDbType.UnsignedTinyInt, 0, "COAC_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("COAC_Presi", OleDbType.UnsignedTinyInt, 0, "COAC_Presi"))
      ' This is the only Boolean column; it gets True or False below depending on the employee's
      ' profession.
      cmOleDb.Parameters.Add(New OleDbParameter("COAC_ResiduoPAS", OleDbType.Boolean, 2, "COAC_ResiduoPAS"))
      cmOleDb.Parameters.Add(New OleDbParameter("COAC_Sto", OleDbType.UnsignedTinyInt, 0, "COAC_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("COAP_Inizio", OleDbType.UnsignedTinyInt, 0, "COAP_Inizio"))
      cmOleDb.Parameters.Add(New OleDbParameter("COAP_Presi", OleDbType.UnsignedTinyInt, 0, "COAP_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("COAP_Sto", OleDbType.UnsignedTinyInt, 0, "COAP_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("CORX_Inizio", OleDbType.UnsignedTinyInt, 0, "CORX_Inizio"))
      cmOleDb.Parameters.Add(New OleDbParameter("CORX_Ist", OleDbType.UnsignedTinyInt, 0, "CORX_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("CORX_Presi", OleDbType.UnsignedTinyInt, 0, "CORX_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("CORX_Sto", OleDbType.UnsignedTinyInt, 0, "CORX_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("CP_Presi", OleDbType.SmallInt, 0, "CP_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("CP_Sto", OleDbType.SmallInt, 0, "CP_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("FSAC_Inizio", OleDbType.UnsignedTinyInt, 0, "FSAC_Inizio"))
      cmOleDb.Parameters.Add(New OleDbParameter("FSAC_Ist", OleDbType.UnsignedTinyInt, 0, "FSAC_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("FSAC_Presi", OleDbType.UnsignedTinyInt, 0, "FSAC_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("FSAC_Sto", OleDbType.UnsignedTinyInt, 0, "FSAC_Sto"))
      ' Set from the resolved employee ID on each row before the insert.
      cmOleDb.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
      cmOleDb.Parameters.Add(New OleDbParameter("Infortunio_Presi", OleDbType.SmallInt, 0, "Infortunio_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("Infortunio_Sto", OleDbType.SmallInt, 0, "Infortunio_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("Malattia_Presi", OleDbType.SmallInt, 0, "Malattia_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("Malattia_Sto", OleDbType.SmallInt, 0, "Malattia_Sto"))
      ' Text parameters carry hour values as fixed-width strings, and each size matches the
      ' longest default assigned below: "0000.00" has 7 characters, "150.00" has 6 and "36.00" has
      ' 5.
      cmOleDb.Parameters.Add(New OleDbParameter("OreDaDare_Inizio", OleDbType.VarWChar, 7, "OreDaDare_Inizio"))
      cmOleDb.Parameters.Add(New OleDbParameter("OreDaDare_Maturato", OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
      cmOleDb.Parameters.Add(New OleDbParameter("PBrevi_Ist", OleDbType.VarWChar, 5, "PBrevi_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("PBrevi_Presi", OleDbType.VarWChar, 5, "PBrevi_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PBrevi_Sto", OleDbType.VarWChar, 5, "PBrevi_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_ConcEsame_Ist", OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_ConcEsame_Presi", OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_ConcEsame_Sto", OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_H150_Ist", OleDbType.VarWChar, 6, "PR_H150_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_H150_Presi", OleDbType.VarWChar, 6, "PR_H150_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_H150_Sto", OleDbType.VarWChar, 6, "PR_H150_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_InfermitaConiuge_Ist", OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_InfermitaConiuge_Presi", OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_InfermitaConiuge_Sto", OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_L104_Ist", OleDbType.VarWChar, 6, "PR_L104_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_L104_Presi", OleDbType.VarWChar, 6, "PR_L104_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_L104_Sto", OleDbType.VarWChar, 6, "PR_L104_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Lutto_Presi", OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Lutto_Sto", OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_MalBambino03_Presi", OleDbType.SmallInt, 0, "PR_MalBambino03_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_MalBambino03_Sto", OleDbType.SmallInt, 0, "PR_MalBambino03_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_MalBambino48_Ist", OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_MalBambino48_Presi", OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_MalBambino48_Sto", OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Matrimonio_Presi", OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Matrimonio_Sto", OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_NascPerso_Ist", OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Ist"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_NascPerso_Presi", OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_NascPerso_Sto", OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Sindacale_Presi", OleDbType.VarWChar, 6, "PR_Sindacale_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Sindacale_Sto", OleDbType.VarWChar, 6, "PR_Sindacale_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Vari_Presi", OleDbType.VarWChar, 6, "PR_Vari_Presi"))
      cmOleDb.Parameters.Add(New OleDbParameter("PR_Vari_Sto", OleDbType.VarWChar, 6, "PR_Vari_Sto"))
      cmOleDb.Parameters.Add(New OleDbParameter("Recupero_Inizio", OleDbType.VarWChar, 7, "Recupero_Inizio"))
      cmOleDb.Parameters.Add(New OleDbParameter("Recupero_Maturato", OleDbType.VarWChar, 7, "Recupero_Maturato"))
      cmOleDb.Parameters.Add(New OleDbParameter("Recupero_Preso", OleDbType.VarWChar, 7, "Recupero_Preso"))
      cmOleDb.Parameters.Add(New OleDbParameter("Recupero_PresoCNG", OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
      cmOleDb.Parameters.Add(New OleDbParameter("Recupero_PresoCNM", OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
      cmOleDb.Parameters.Add(New OleDbParameter("Straordinario_PresoCNA", OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
      ' Both date parameters receive DateSerial values computed from the current year, not from
      ' source data.
      cmOleDb.Parameters.Add(New OleDbParameter("Valido_Al", OleDbType.DBDate, 0, "Valido_Al"))
      cmOleDb.Parameters.Add(New OleDbParameter("Valido_Dal", OleDbType.DBDate, 0, "Valido_Dal"))

      ' iCnt counts every row with a non-null Nominativo, including rows whose employee is not
      ' found, so it can exceed the number of inserted rows.
      iCnt = 0
      While reOdbc.Read
        ' Rows with a null Nominativo are skipped completely: no lookup, no insert, no count.
        If reOdbc("Nominativo") IsNot DBNull.Value Then
          ' The first space splits Nominativo: text before it becomes sCognome, the rest
          ' sNome, both lowered before InizialeMaiuscola. For "ROSSI MARIO" that gives
          ' "rossi" and "mario". A value with no space is all sCognome, with sNome empty.
          Posiz = (DirectCast(reOdbc("Nominativo"), String)).IndexOf(" ")
          ' DirectCast requires Nominativo to come back as a String. Any other type throws
          ' InvalidCastException, which the outer Catch handles by ending the whole import.
          sCognome = InizialeMaiuscola(If(Posiz >= 0, DirectCast(reOdbc("Nominativo"), String).Substring(0, Posiz), DirectCast(reOdbc("Nominativo"), String)).ToLower)
          Dim sNome As String = If(Posiz >= 0, InizialeMaiuscola(DirectCast(reOdbc("Nominativo"), String).Substring(Posiz + 1).ToLower), "")
          '-------------------------------------------------------
          'Determino il codice del dipendente
          '-------------------------------------------------------
          iDipendente = DetNominativoToIDDipendente(dcDBOverTime, sCognome, sNome)

          Dim iProfessione As Byte = 0
          ' A new lookup command is created for every row, and it also runs when iDipendente is
          ' -1. If no D_Amministrazione row matches, iProfessione stays 0 and the non-3 branches
          ' are used.
          Dim cmOleDbTMP As OleDbCommand = New OleDbCommand("SELECT * From D_Amministrazione Where IDDipendente = ?", dcDBOverTime)
          cmOleDbTMP.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer)).Value = iDipendente
          Dim reOleDbTMP As OleDbDataReader = cmOleDbTMP.ExecuteReader
          If reOleDbTMP.Read() Then
            ' CByte needs IDProfessione to be non-null and within 0 to 255; a null or larger value
            ' throws and stops the import.
            iProfessione = CByte(reOleDbTMP("IDProfessione"))
          End If
          ' The lookup reader is closed before the insert is executed on the same connection.
          reOleDbTMP.Close()

          '----------------------------------------------
          'Inserisco i parametri e in record
          '----------------------------------------------
          If iDipendente <> -1 Then
            ' Every assignment inside this block runs for each matched row, which overwrites all
            ' values left from the previous row.
            cmOleDb.Parameters.Item("IDDipendente").Value = iDipendente
            '----------------------------------------------
            'Se sono CONDOTTO la validità va dal 1/11 dell'anno
            'precedente al 31/10, altrimenti dal 01/01 al 31/12
            '----------------------------------------------
            If iProfessione = 3 Then
              ' Profession 3 gets a November-to-October window: for a run in year Y, Valido_Dal is
              ' 1 November of Y-1 and Valido_Al is 31 October of Y. Every other value, including 0
              ' for a missing profession, gets 1 January to 31 December of Y.
              cmOleDb.Parameters.Item("Valido_Dal").Value = DateSerial(Now.Year - 1, 11, 1)
              cmOleDb.Parameters.Item("Valido_Al").Value = DateSerial(Now.Year, 10, 31)
            Else
              cmOleDb.Parameters.Item("Valido_Dal").Value = DateSerial(Now.Year, 1, 1)
              cmOleDb.Parameters.Item("Valido_Al").Value = DateSerial(Now.Year, 12, 31)
            End If

            ' The initial entitlements here are constants (8, 3, 3 and 5), not source values, and
            ' every matching Sto and Presi counter starts at 0.
            cmOleDb.Parameters.Item("PR_ConcEsame_Ist").Value = 8
            cmOleDb.Parameters.Item("PR_ConcEsame_Sto").Value = 0
            cmOleDb.Parameters.Item("PR_ConcEsame_Presi").Value = 0
            cmOleDb.Parameters.Item("PR_Matrimonio_Sto").Value = 0
            cmOleDb.Parameters.Item("PR_Matrimonio_Presi").Value = 0
            cmOleDb.Parameters.Item("PR_Lutto_Sto").Value = 0
            cmOleDb.Parameters.Item("PR_Lutto_Presi").Value = 0
            cmOleDb.Parameters.Item("PR_NascPerso_Ist").Value = 3
            cmOleDb.Parameters.Item("PR_NascPerso_Sto").Value = 0
            cmOleDb.Parameters.Item("PR_NascPerso_Presi").Value = 0
            cmOleDb.Parameters.Item("PR_InfermitaConiuge_Ist").Value = 3
            cmOleDb.Parameters.Item("PR_InfermitaConiuge_Sto").Value = 0
            cmOleDb.Parameters.Item("PR_InfermitaConiuge_Presi").Value = 0
            cmOleDb.Parameters.Item("PR_MalBambino03_Sto").Value = 0
            cmOleDb.Parameters.Item("PR_MalBambino03_Presi").Value = 0
            cmOleDb.Parameters.Item("PR_MalBambino48_Ist").Value = 5
            cmOleDb.Parameters.Item("PR_MalBambino48_Sto").Value = 0
            cmOleDb.Parameters.Item("PR_MalBambino48_Presi").Value = 0

            ' Hour amounts are written as zero-padded strings. PR_H150 and PR_L104 use three
            ' integer digits to fit the 6-character parameters.
            cmOleDb.Parameters.Item("PR_H150_Ist").Value = "150.00"
            cmOleDb.Parameters.Item("PR_H150_Sto").Value = "000.00"
            cmOleDb.Parameters.Item("PR_H150_Presi").Value = "000.00"
            cmOleDb.Parameters.Item("PR_L104_Ist").Value = "216.00"
            cmOleDb.Parameters.Item("PR_L104_Sto").Value = "000.00"
            cmOleDb.Parameters.Item("PR_L104_Presi").Value = "000.00"
            cmOleDb.Parameters.Item("PR_Sindacale_Sto").Value = "000.00"
            cmOleDb.Parameters.Item("PR_Sindacale_Presi").Value = "000.00"

            ' PBrevi uses only two integer digits so that "36.00" and "00.00" fit the 5-character
            ' parameters.
            cmOleDb.Parameters.Item("PBrevi_Ist").Value = "36.00"
            cmOleDb.Parameters.Item("PBrevi_Sto").Value = "00.00"
            cmOleDb.Parameters.Item("PBrevi_Presi").Value = "00.00"
            cmOleDb.Parameters.Item("PR_Vari_Sto").Value = "000.00"
            cmOleDb.Parameters.Item("PR_Vari_Presi").Value = "000.00"

            ' The CM and CP counters are SmallInt parameters and always start at zero on insert.
            cmOleDb.Parameters.Item("CM_Sto").Value = 0
            cmOleDb.Parameters.Item("CM_Presi").Value = 0
            cmOleDb.Parameters.Item("CP_Sto").Value = 0
            cmOleDb.Parameters.Item("CP_Presi").Value = 0

            ' The sickness and injury counters also start at zero and are not read from the source
            ' row.
            cmOleDb.Parameters.Item("Malattia_Sto").Value = 0
            cmOleDb.Parameters.Item("Malattia_Presi").Value = 0
            cmOleDb.Parameters.Item("Infortunio_Sto").Value = 0
            cmOleDb.Parameters.Item("Infortunio_Presi").Value = 0
            '----------------------------------------------
            'Congedo Parentale
            '----------------------------------------------
            cmOleDb.Parameters.Item("COAP_Inizio").Value = IIf(Not IsDBNull(reOdbc("COAP")), reOdbc("COAP"), 0)
            ' The IIf pattern turns a null source value into 0 and otherwise passes the source
            ' value through unchanged. Those values must fit the unsigned byte type of these
            ' parameters.
            cmOleDb.Parameters.Item("COAP_Sto").Value = IIf(Not IsDBNull(reOdbc("COFattiAP")), reOdbc("COFattiAP"), 0)
            cmOleDb.Parameters.Item("COAP_Presi").Value = 0

            '----------------------------------------------
            'Congedo all'Accumulo
            '----------------------------------------------
            cmOleDb.Parameters.Item("COAC_Ist").Value = IIf(Not IsDBNull(reOdbc("COIstituz")), reOdbc("COIstituz"), 0)
            ' The COAC start and Sto values come from the source the same way, while COAC_Presi
            ' always starts at 0.
            cmOleDb.Parameters.Item("COAC_Inizio").Value = IIf(Not IsDBNull(reOdbc("COAC")), reOdbc("COAC"), 0)
            cmOleDb.Parameters.Item("COAC_Sto").Value = IIf(Not IsDBNull(reOdbc("COFattiAC")), reOdbc("COFattiAC"), 0)
            cmOleDb.Parameters.Item("COAC_Presi").Value = 0
            'Giugno 2023: False per il personale condotto, altrimenti True
            If (iProfessione = 3) Then
              ' COAC_ResiduoPAS is False only for profession 3. Every other profession, including
              ' 0 when no D_Amministrazione row was found, gets True.
              cmOleDb.Parameters.Item("COAC_ResiduoPAS").Value = False
            Else
              cmOleDb.Parameters.Item("COAC_ResiduoPAS").Value = True
            End If


            '----------------------------------------------
            'Festività sopresse all'Accumulo
            '----------------------------------------------
            cmOleDb.Parameters.Item("FSAC_Ist").Value = IIf(Not IsDBNull(reOdbc("FSIstituz")), reOdbc("FSIstituz"), 0)
            ' The FSAC fields follow the same null-to-zero pattern as the COAC fields.
            cmOleDb.Parameters.Item("FSAC_Inizio").Value = IIf(Not IsDBNull(reOdbc("FSAC")), reOdbc("FSAC"), 0)
            cmOleDb.Parameters.Item("FSAC_Sto").Value = IIf(Not IsDBNull(reOdbc("FSFatteAC")), reOdbc("FSFatteAC"), 0)
            cmOleDb.Parameters.Item("FSAC_Presi").Value = 0

            '----------------------------------------------
            'Congedo annuale
            '----------------------------------------------
            cmOleDb.Parameters.Item("COA_Ist").Value = 0
            ' COA and CORX take nothing from the source; all eight of their fields are set to 0.
            cmOleDb.Parameters.Item("COA_Inizio").Value = 0
            cmOleDb.Parameters.Item("COA_Sto").Value = 0
            cmOleDb.Parameters.Item("COA_Presi").Value = 0

            '----------------------------------------------
            'Congedo Extra riposo
            '----------------------------------------------
            cmOleDb.Parameters.Item("CORX_Ist").Value = 0
            ' The CORX fields are zeroed one by one like the COA fields above, so a value from an
            ' earlier row never remains.
            cmOleDb.Parameters.Item("CORX_Inizio").Value = 0
            cmOleDb.Parameters.Item("CORX_Sto").Value = 0
            cmOleDb.Parameters.Item("CORX_Presi").Value = 0

            '----------------------------------------------
            'OreDaDare
            '----------------------------------------------
            cmOleDb.Parameters.Item("OreDaDare_Inizio").Value = If(Not IsDBNull(reOdbc("OreSotto")), CType(reOdbc("OreSotto"), String).PadLeft(4, "0"c) & ".00", "0000.00")
            ' Both OreDaDare fields take the same value from OreSotto: "12" becomes "0012.00", and
            ' a null becomes "0000.00". PadLeft never shortens, so "12345" would produce
            ' "12345.00", which is 8 characters.
            cmOleDb.Parameters.Item("OreDaDare_Maturato").Value = If(Not IsDBNull(reOdbc("OreSotto")), CType(reOdbc("OreSotto"), String).PadLeft(4, "0"c) & ".00", "0000.00")

            '----------------------------------------------
            'Recupero
            '----------------------------------------------
            Dim ResiduoRecupero As Integer = 0
            ' The twelve columns RecOre1 to RecOre12 are summed in minutes. A value is added only
            ' if it is non-null and IsDate accepts it; any other value is ignored. DirectCast
            ' needs each accepted value to be a String.
            For CN = 1 To 12
              If reOdbc("RecOre" & CN) IsNot DBNull.Value Then
                If IsDate(reOdbc("RecOre" & CN)) Then
                  ' ResiduoRecupero is reset to 0 for each employee just above this loop, so one
                  ' employee's minutes are never added to the next employee's total.
                  ResiduoRecupero = ResiduoRecupero + ConvertiOreToMinuti(DirectCast(reOdbc("RecOre" & CN), String))
                End If
              End If
            Next

            ' A zero total is written as the literal "0000.00". Otherwise the minute total is
            ' formatted by ConvertiMinutiToOre, and the same result also goes into
            ' Recupero_Maturato.
            cmOleDb.Parameters.Item("Recupero_Inizio").Value = IIf(ResiduoRecupero = 0, "0000.00", ConvertiMinutiToOre((ResiduoRecupero), True))
            cmOleDb.Parameters.Item("Recupero_Maturato").Value = IIf(ResiduoRecupero = 0, "0000.00", ConvertiMinutiToOre((ResiduoRecupero), True))


            ' Recovery already taken and the CNG, CNM and CNA amounts always start at zero for the
            ' new period.
            cmOleDb.Parameters.Item("Recupero_Preso").Value = "0000.00"
            cmOleDb.Parameters.Item("Recupero_PresoCNG").Value = "0000.00"
            cmOleDb.Parameters.Item("Recupero_PresoCNM").Value = "0000.00"
            cmOleDb.Parameters.Item("Straordinario_PresoCNA").Value = "0000.00"

            '-----------------------------------
            'Inserisco l'elaborazione in archivio
            '-----------------------------------
            cmOleDb.ExecuteNonQuery()
          End If

          ' The count and the label text are updated for every named row, whether or not an insert
          ' took place.
          iCnt += 1
          lblAvanzamento.Text = "Elaborati: " & iCnt
          ' The loop runs on the UI thread, so DoEvents is what lets the label repaint. It also
          ' lets the form handle user input while the import is still running.
          Application.DoEvents()
        End If
      End While

      ' Closing here and again in Finally does no harm, because calling Close on a reader or
      ' connection that is already closed does nothing.
      reOdbc.Close()
      cnOdbcDB.Close()
    Catch excthr As Exception
      ' An exception ends the import at the current row. No transaction is used, so rows inserted
      ' before the failure remain in R_Contatori.
      MessageBox.Show(excthr.Message)
    Finally
      If reOdbc IsNot Nothing Then reOdbc.Close()
      If cnOdbcDB IsNot Nothing Then cnOdbcDB.Close()
      ' dcDBOverTime is closed on every path, which leaves it closed for the next call to Open at
      ' the start of this method.
      dcDBOverTime.Close()
    End Try

  End Sub

End Class
