' Collects standalone helpers that do five jobs: scramble or blank personal fields in D_Anagrafica
' and D_Amministrazione; send an e-mail or open it in a form; test dates against holiday lookup
' tables or list non-Sunday holidays as a semicolon-terminated string; compute month bounds and a
' nine-digit web password; and fill grid value translations or pick the next date or shift from a
' D_Cartellino table. The holiday routines all read shared arrays in ModVarGlobaliApp. Their
' fixed-date keys are read as day in characters 0-1 and month in characters 3-4. The routines keep
' no state of their own between calls.
Imports System
Imports System.Convert
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Reflection
Imports System.Threading

Imports ADODB
Imports JRO
Imports System.Windows.Forms
Imports Compona.CommonControls

Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1PrintPreview
Imports C1.C1Zip
Imports Compona.CoreLib.RunTime
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports Compona.CoreLib
Imports Compona.Editors

Imports Dart.PowerTCP.Mail
Imports Dart.PowerTCP.Mail.Forms
Imports Dart.PowerTCP.Ftp

Partial Module ModFunzioniUtili

  ''' <summary>
  ''' Reads every row through the passed connection and writes updates through a second connection
  ''' on the same database, because an OleDb connection stays busy while its data reader is open.
  ''' The caller's connection must arrive closed, since its ConnectionString is overwritten, and it
  ''' is closed again on exit. No transaction wraps the loops, so rows updated before an error keep
  ''' their new values.
  ''' </summary>
  Public Sub AnonimizzaDB(ByVal dcDBOverTime As OleDbConnection)
    Dim dcDBUpdComm As OleDbConnection
    Dim dcUpdCommand As OleDbCommand
    Dim dcSelCommand As OleDbCommand
    Dim drSelDataReader As OleDbDataReader
    Try
      dcDBOverTime.ConnectionString = ModVarGlobali.sConnectionStringDBServerMnt
      dcDBOverTime.Open()
      dcDBUpdComm = New OleDbConnection
      dcDBUpdComm.ConnectionString = dcDBOverTime.ConnectionString
      dcDBUpdComm.Open()

      ' D_Anagrafica
      dcSelCommand = New OleDbCommand("Select * FROM D_Anagrafica", dcDBOverTime)
      drSelDataReader = dcSelCommand.ExecuteReader()
      ' OleDb binds ? markers by position, so the Parameters.Add order below must match the column
      ' order in this statement.
      dcUpdCommand = New OleDbCommand("UPDATE D_Anagrafica SET Cognome = ?, Nome = ?, CodiceFiscale = ?, Indirizzo = ?, CAP = ?, Citta = ?, Provincia = ?, Telefono1 = ?, Telefono2 = ?, Telefono3 = ?, Email = ?, TesseraRegionale = ?, MedicoBase = ?, CodMedicoBase = ?, ASL = ? WHERE IDDipendente = ?", dcDBUpdComm)
      dcUpdCommand.Parameters.Add(New OleDbParameter("Cognome", OleDbType.VarWChar, 30, "Cognome"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Nome", OleDbType.VarWChar, 30, "Nome"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("CodiceFiscale", OleDbType.VarWChar, 16, "CodiceFiscale"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Indirizzo", OleDbType.VarWChar, 50, "Indirizzo"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("CAP", OleDbType.VarWChar, 5, "CAP"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Citta", OleDbType.VarWChar, 30, "Citta"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Provincia", OleDbType.VarWChar, 2, "Provincia"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Telefono1", OleDbType.VarWChar, 15, "Telefono1"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Telefono2", OleDbType.VarWChar, 15, "Telefono2"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Telefono3", OleDbType.VarWChar, 15, "Telefono3"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("Email", OleDbType.VarWChar, 50, "Email"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("TesseraRegionale", OleDbType.VarWChar, 20, "TesseraRegionale"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("MedicoBase", OleDbType.VarWChar, 30, "MedicoBase"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("CodMedicoBase", OleDbType.VarWChar, 10, "CodMedicoBase"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("ASL", OleDbType.VarWChar, 10, "ASL"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

      While drSelDataReader.Read
        ' New surname is the first surname letter upper-cased, the first three name letters, then
        ' the last three surname letters. Surname "Abcde" with name "Fghij" gives "Afghcde", and
        ' the name line below gives "Fabchij".
        dcUpdCommand.Parameters.Item(0).Value = Left(drSelDataReader.Item("Cognome"), 1).ToUpper + Left(drSelDataReader.Item("Nome"), 3).ToLower + Right(drSelDataReader.Item("Cognome"), 3).ToLower
        dcUpdCommand.Parameters.Item(1).Value = Left(drSelDataReader.Item("Nome"), 1).ToUpper + Left(drSelDataReader.Item("Cognome"), 3).ToLower + Right(drSelDataReader.Item("Nome"), 3).ToLower
        ' Indexes 2 to 14 blank every other personal column, and index 15 keys the update to the
        ' row just read.
        dcUpdCommand.Parameters.Item(2).Value = ""
        dcUpdCommand.Parameters.Item(3).Value = ""
        dcUpdCommand.Parameters.Item(4).Value = ""
        dcUpdCommand.Parameters.Item(5).Value = ""
        dcUpdCommand.Parameters.Item(6).Value = ""
        dcUpdCommand.Parameters.Item(7).Value = ""
        dcUpdCommand.Parameters.Item(8).Value = ""
        dcUpdCommand.Parameters.Item(9).Value = ""
        dcUpdCommand.Parameters.Item(10).Value = ""
        dcUpdCommand.Parameters.Item(11).Value = ""
        dcUpdCommand.Parameters.Item(12).Value = ""
        dcUpdCommand.Parameters.Item(13).Value = ""
        dcUpdCommand.Parameters.Item(14).Value = ""
        dcUpdCommand.Parameters.Item(15).Value = drSelDataReader.Item("IDDipendente")
        dcUpdCommand.ExecuteNonQuery()
      End While
      drSelDataReader.Close()

      ' D_Amministrazione
      dcSelCommand = New OleDbCommand("Select IDDipendente,NumPosizione,NumBadge FROM D_Amministrazione", dcDBOverTime)
      drSelDataReader = dcSelCommand.ExecuteReader()
      dcUpdCommand = New OleDbCommand("UPDATE D_Amministrazione SET NumPosizione = ?, NumBadge = ?, UserNameWeb = ?, PasswordWeb = ? WHERE IDDipendente = ?", dcDBUpdComm)
      dcUpdCommand.Parameters.Add(New OleDbParameter("NumPosizione", OleDbType.VarWChar, 10, "NumPosizione"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("NumBadge", OleDbType.VarWChar, 10, "NumBadge"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("UserNameWeb", OleDbType.VarWChar, 16, "UserNameWeb"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("PasswordWeb", OleDbType.VarWChar, 10, "PasswordWeb"))
      dcUpdCommand.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))

      While drSelDataReader.Read
        ' Rotates the string by moving its last three characters to the front. "1234567890"
        ' becomes "8901234567", while a shorter value such as "12345" becomes "34512345".
        dcUpdCommand.Parameters.Item(0).Value = Right(drSelDataReader.Item("NumPosizione"), 3) + Left(drSelDataReader.Item("NumPosizione"), 7)
        dcUpdCommand.Parameters.Item(1).Value = Right(drSelDataReader.Item("NumBadge"), 3) + Left(drSelDataReader.Item("NumBadge"), 7)
        dcUpdCommand.Parameters.Item(2).Value = ""
        dcUpdCommand.Parameters.Item(3).Value = ""
        dcUpdCommand.Parameters.Item(4).Value = drSelDataReader.Item("IDDipendente")
        dcUpdCommand.ExecuteNonQuery()
      End While
      drSelDataReader.Close()

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Eccezione", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      dcDBOverTime.Close()
      If Not dcDBUpdComm Is Nothing Then
        dcDBUpdComm.Close()
      End If
    End Try
  End Sub

  ''' <summary>
  ''' Returns True after a successful automatic send, or after the edit dialog closes in manual mode
  ''' whatever the user did there. Returns False when the SMTP send fails, and also when an earlier
  ''' error (for example an unparsable address) is caught by the outer handler and shown.
  ''' </summary>
  Public Function InviaEMail(ByVal sEMail_Subject As String, _
                             ByVal sDestinatari As String, _
                             ByVal sEMail_Body As String, _
                             ByVal bInvioAutomatico As Boolean) As Boolean

    Dim sDestinatario() As String
    Dim z As Integer
    Dim msgAttachment As MimeAttachmentStream = Nothing

    Dim msg As MessageStream
    Dim mySMTP As Smtp

    Dim fNuovoMsg As FrmInvioEMail

    Try

      msg = New MessageStream()
      msg.From = New MailAddress(ModVarGlobali.sPreferenzeUtente_Export_EMailMittente)

      ' Recipients are split on semicolons and each part is trimmed, so "a@x; b@y" gives two
      ' addresses.
      sDestinatario = sDestinatari.Split(Chr(59))
      For z = 0 To sDestinatario.Length - 1
        msg.To.Add(New MailAddress(sDestinatario(z).ToString.Trim))
      Next

      msg.Subject = sEMail_Subject

      msg.Text = sEMail_Body

      If bInvioAutomatico Then
        ' ------------------------
        ' Invio delle e-mail ...
        ' ------------------------
        Try
          ' Rewinds the message stream so the send reads the message from its start.
          msg.Position = 0

          mySMTP = New Smtp
          mySMTP.Server = ModVarGlobali.sPreferenzeUtente_EMail_SMTP
          mySMTP.ServerPort = 25
          mySMTP.Timeout = 30000

          mySMTP.Username = ModVarGlobali.sPreferenzeUtente_EMail_User
          mySMTP.Password = ModVarGlobali.sPreferenzeUtente_EMail_Password

          mySMTP.Send(msg)

          InviaEMail = True
        Catch exSMTP As Exception
          InviaEMail = False
          msg.Close()
          mySMTP.Close()
        End Try
        msg.Close()
        mySMTP.Close()
        ' --------------------------------------------------------------------------------
      Else
        ' ------------------------------------------------------------------
        ' Mostro il form per l'editing dell'EMail prima dell'invio all'MXServer ...
        ' ------------------------------------------------------------------
        fNuovoMsg = New FrmInvioEMail
        ' The form receives the built message with only recipients and subject editable; sending,
        ' if any, happens inside the form.
        fNuovoMsg.Msg = msg
        fNuovoMsg.bEnableNuovoMsg = False
        fNuovoMsg.bEnableModificaMsg = True
        fNuovoMsg.bEnableInviaMsg = True
        fNuovoMsg.bEditForm_From = False
        fNuovoMsg.bEditForm_To = True
        fNuovoMsg.bEditForm_CC = False
        fNuovoMsg.bEditForm_BCC = False
        fNuovoMsg.bEditForm_Subject = True
        fNuovoMsg.bEditForm_ListBoxAttach = False
        fNuovoMsg.bEditForm_ButtonAttach = False

        fNuovoMsg.ShowDialog()
        fNuovoMsg.Dispose()

        InviaEMail = True

      End If

    Catch exM As Exception
      MessageBox.Show(exM.Message)
    End Try

  End Function

  ''' <summary>
  ''' A date is a holiday if it matches any of three tables. The fixed national and fixed local
  ''' tables are keyed by the first five characters of the date string, day and month. The variable
  ''' table is keyed by the first ten characters, the full date. Matching therefore relies on the
  ''' current culture printing dates day first.
  ''' </summary>
  Public Function Festa(ByVal dData As Date) As Boolean
    Festa = False
    ' Cerco se la data specificata è festiva o meno
    ' si occupa anche delle festività locali !!! 
    If FindLookUpTable2(ModVarGlobaliApp.aLTFestivitaFisse, dData.ToString.Substring(0, 5)) <> "" Then
      Festa = True
    ElseIf FindLookUpTable2(ModVarGlobaliApp.aLTFestivitaFissaLocale, dData.ToString.Substring(0, 5)) <> "" Then
      Festa = True
    ElseIf FindLookUpTable2(ModVarGlobaliApp.aLTFestivitaVariabili, dData.ToString.Substring(0, 10)) <> "" Then
      Festa = True
    End If
  End Function

  ''' <summary>
  ''' Fixed holidays are added for every whole year from the first year to the last, not clipped to
  ''' the exact dates. A range from 15/03/2023 to 10/01/2024 yields all fixed holidays of 2023 and
  ''' 2024. Variable holidays are kept only inside the range. Sundays are skipped throughout, each
  ''' date ends with ";", and the result is empty if nothing qualifies.
  ''' </summary>
  Public Function SuperFestivi(ByVal dDataRif1 As Date, ByVal dDataRif2 As Date) As String
    Dim dData As Date
    Dim z As Integer
    Dim x As Integer
    Dim sFestivi As String = ""

    For x = dDataRif1.Year To dDataRif2.Year

      ' --------------------------------------------
      ' Estraggo tutti gli SF presenti nel Range ...
      ' --------------------------------------------
      For z = 0 To ModVarGlobaliApp.aLTFestivitaFisse.Length - 1
        ' Table keys hold the day in characters 0-1 and the month in characters 3-4; DateSerial
        ' builds the date for year x.
        dData = DateSerial(x, ModVarGlobaliApp.aLTFestivitaFisse(z)(0).Substring(3, 2), ModVarGlobaliApp.aLTFestivitaFisse(z)(0).Substring(0, 2))
        If dData.DayOfWeek <> DayOfWeek.Sunday Then
          sFestivi = sFestivi + dData.ToShortDateString + ";"
        End If
      Next

      ' Only the first entry of the local table is used.
      dData = DateSerial(x, ModVarGlobaliApp.aLTFestivitaFissaLocale(0)(0).Substring(3, 2), ModVarGlobaliApp.aLTFestivitaFissaLocale(0)(0).Substring(0, 2))
      If dData.DayOfWeek <> DayOfWeek.Sunday Then
        sFestivi = sFestivi + dData.ToShortDateString + ";"
      End If

    Next

    For z = 0 To ModVarGlobaliApp.aLTFestivitaVariabili.Length - 1

      dData = CDate(ModVarGlobaliApp.aLTFestivitaVariabili(z)(0))
      If dData >= dDataRif1 AndAlso dData <= dDataRif2 Then
        If dData.DayOfWeek <> DayOfWeek.Sunday Then
          sFestivi = sFestivi + dData.ToShortDateString + ";"
        End If
      End If

    Next

    Return sFestivi

  End Function

  ''' <summary>
  ''' Same as SuperFestivi but with the SC_B fixed table only: no local or variable holidays are
  ''' added.
  ''' </summary>
  Public Function SuperFestiviSC_B(ByVal dDataRif1 As Date, ByVal dDataRif2 As Date) As String
    Dim dData As Date
    Dim z As Integer
    Dim x As Integer
    Dim sFestivi As String = ""

    For x = dDataRif1.Year To dDataRif2.Year

      ' --------------------------------------------
      ' Estraggo tutti gli SF presenti nel Range ...
      ' --------------------------------------------
      For z = 0 To ModVarGlobaliApp.aLTFestivitaFisseSC_B.Length - 1

        dData = DateSerial(x, ModVarGlobaliApp.aLTFestivitaFisseSC_B(z)(0).Substring(3, 2), ModVarGlobaliApp.aLTFestivitaFisseSC_B(z)(0).Substring(0, 2))

        If dData.DayOfWeek <> DayOfWeek.Sunday Then
          sFestivi = sFestivi + dData.ToShortDateString + ";"
        End If

      Next

    Next

    Return sFestivi

  End Function

  ''' <summary>
  ''' Unlike SuperFestivi, the variable holidays here are added even when they fall on a Sunday;
  ''' only the fixed ones skip Sundays.
  ''' </summary>
  Public Function SuperFestiviSC_C(ByVal dDataRif1 As Date, ByVal dDataRif2 As Date) As String
    Dim dData As Date
    Dim z As Integer
    Dim x As Integer
    Dim sFestivi As String = ""

    For x = dDataRif1.Year To dDataRif2.Year
      ' --------------------------------------------
      ' Estraggo tutte le Festività DG fisse ...
      ' --------------------------------------------
      For z = 0 To ModVarGlobaliApp.aLTFestivitaFisseSC_C.Length - 1

        dData = DateSerial(x, ModVarGlobaliApp.aLTFestivitaFisseSC_C(z)(0).Substring(3, 2), ModVarGlobaliApp.aLTFestivitaFisseSC_C(z)(0).Substring(0, 2))

        If dData.DayOfWeek <> DayOfWeek.Sunday Then
          sFestivi = sFestivi + dData.ToShortDateString + ";"
        End If

      Next
    Next

    For z = 0 To ModVarGlobaliApp.aLTFestivitaVariabiliSC_C.Length - 1

      dData = CDate(ModVarGlobaliApp.aLTFestivitaVariabiliSC_C(z)(0))
      If dData >= dDataRif1 AndAlso dData <= dDataRif2 Then
        sFestivi = sFestivi + dData.ToShortDateString + ";"
      End If

    Next

    Return sFestivi

  End Function

  ''' <summary>
  ''' Shares the SC_C variable table with SuperFestiviSC_C and differs only in its fixed table.
  ''' </summary>
  Public Function SuperFestiviSC_C_Notte(ByVal dDataRif1 As Date, ByVal dDataRif2 As Date) As String
    Dim dData As Date
    Dim z As Integer
    Dim x As Integer
    Dim sFestivi As String = ""

    For x = dDataRif1.Year To dDataRif2.Year
      ' --------------------------------------------
      ' Solo le FR fisse ...
      ' --------------------------------------------
      For z = 0 To ModVarGlobaliApp.aLTFestivitaFisseSC_C_Notte.Length - 1

        dData = DateSerial(x, ModVarGlobaliApp.aLTFestivitaFisseSC_C_Notte(z)(0).Substring(3, 2), ModVarGlobaliApp.aLTFestivitaFisseSC_C_Notte(z)(0).Substring(0, 2))

        If dData.DayOfWeek <> DayOfWeek.Sunday Then
          sFestivi = sFestivi + dData.ToShortDateString + ";"
        End If

      Next
    Next
    ' --------------------------------------------
    ' Le FR variabili ...
    ' --------------------------------------------
    For z = 0 To ModVarGlobaliApp.aLTFestivitaVariabiliSC_C.Length - 1

      dData = CDate(ModVarGlobaliApp.aLTFestivitaVariabiliSC_C(z)(0))
      If dData >= dDataRif1 AndAlso dData <= dDataRif2 Then
        sFestivi = sFestivi + dData.ToShortDateString + ";"
      End If

    Next

    Return sFestivi

  End Function

  ''' <summary>
  ''' Builds "01/MM/yyyy" and parses it with CDate, so the result has no time part and relies on a
  ''' day-first culture. 17/05/2024 gives 01/05/2024.
  ''' </summary>
  Public Function PrimoGiornoMese(ByVal dData As Date) As Date

    Dim iAnno As Integer = dData.Year
    Dim iMese As Integer = dData.Month

    Return CDate("01" + "/" + iMese.ToString.PadLeft(2, "0") + "/" + iAnno.ToString)

  End Function

  Public Function UltimoGiornoMese(ByVal dData As Date) As Date

    Dim iAnno As Integer = dData.Year
    Dim iMese As Integer = dData.Month
    ' DaysInMonth covers leap years: February 2024 gives 29, hence 29/02/2024.
    Dim iGiorno As Integer = Date.DaysInMonth(iAnno, iMese)

    Return CDate(iGiorno.ToString.PadLeft(2, "0") + "/" + iMese.ToString.PadLeft(2, "0") + "/" + iAnno.ToString)

  End Function

  ''' <summary>
  ''' The result has the shape of the day (2 digits), then hhmmss (6), then one random digit, but
  ''' each digit of day and time is shifted by its own random digit, so the 9 digits cannot be
  ''' worked out from the time. The offsets are added to the numbers, not to a date.
  ''' </summary>
  Public Function GeneraPasswordWeb(ByVal iOffSetDay As Integer, _
                                    ByVal iOffSetSec As Integer) As String

    Dim rngCrypto As New System.Security.Cryptography.RNGCryptoServiceProvider
    Dim aByteRandom(0) As Byte

    Dim sDay As String
    Dim sTime As String
    Dim iRandom As Integer
    Dim sRandom As String

    sTime = Now.ToLongTimeString()

    ' Padding to eight characters turns a one-digit hour such as "9:05:07" into "09:05:07". Hours,
    ' minutes and seconds then sit at characters 0, 3 and 6.
    sTime = sTime.PadLeft(8, "0")
    ' The offset is added to the day number, not to a date, so day 7 with offset 3 gives "10".
    sDay = (DateAndTime.Day(Now) + iOffSetDay).ToString.PadLeft(2, "0")

    ' Seconds 58 with offset 5 give "63"; the sum is not wrapped to a valid second.
    sTime = sTime.Substring(0, 2) + sTime.Substring(3, 2) + (CInt(sTime.Substring(6, 2)) + iOffSetSec).ToString.PadLeft(2, "0")

    ' Each digit of day and time is shifted by its own random digit.
    sDay = SpostaCifreCasuali(sDay, rngCrypto)
    sTime = SpostaCifreCasuali(sTime, rngCrypto)

    ' Bytes of 250 or more are redrawn so that 0 to 249 covers 25 full sets of ten, and each final
    ' digit is equally likely.
    Do
      rngCrypto.GetBytes(aByteRandom)
    Loop While aByteRandom(0) >= 250
    rngCrypto.Dispose()
    iRandom = aByteRandom(0) Mod 10
    sRandom = iRandom.ToString

    Return sDay + sTime + sRandom

  End Function

  ''' <summary>
  ''' Non-digit characters are copied unchanged. Each digit d becomes (d + r) Mod 10 with r a fresh
  ''' uniform random digit. For '7' with byte 123, r is 3 and the output digit is 0.
  ''' </summary>
  Private Function SpostaCifreCasuali(ByVal sCifre As String, _
                                      ByVal rngCrypto As System.Security.Cryptography.RNGCryptoServiceProvider) As String
    Dim aByte(0) As Byte
    Dim sRisultato As String = ""
    Dim chCifra As Char
    For Each chCifra In sCifre
      If chCifra >= "0"c AndAlso chCifra <= "9"c Then
        Do
          rngCrypto.GetBytes(aByte)
        Loop While aByte(0) >= 250
        sRisultato = sRisultato + ((AscW(chCifra) - AscW("0"c) + aByte(0) Mod 10) Mod 10).ToString
      Else
        sRisultato = sRisultato + chCifra
      End If
    Next
    Return sRisultato
  End Function

  ''' <summary>
  ''' Each array element must be indexable, with (0) holding the stored cell value and (1) the text
  ''' to show. Items are appended without clearing, so a second call adds duplicates. Translate =
  ''' True makes the column display the text for matching values.
  ''' </summary>
  Public Sub CaricaC1DataGridDaArray(ByVal sColonna As String, _
                           ByVal aArray As Array, _
                           ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)

    Dim z As Integer
    Dim vValueItem As New C1.Win.C1TrueDBGrid.ValueItem

    For z = 0 To aArray.Length - 1

      With dgr.Columns.Item(sColonna).ValueItems
        vValueItem = New C1.Win.C1TrueDBGrid.ValueItem
        vValueItem.Value = aArray(z)(0)
        vValueItem.DisplayValue = aArray(z)(1)
        .Values.Add(vValueItem)
      End With

    Next

    dgr.Columns.Item(sColonna).ValueItems.Translate = True

  End Sub

  ''' <summary>
  ''' The table must have columns named ID, used as the stored value, and Descrizione, used as the
  ''' shown text.
  ''' </summary>
  Public Sub CaricaC1DataGridDaDataTable(ByVal sColonna As String, _
                         ByVal dtDataTable As DataTable, _
                         ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)

    Dim z As Integer
    Dim vValueItem As New C1.Win.C1TrueDBGrid.ValueItem

    For z = 0 To dtDataTable.Rows.Count - 1

      With dgr.Columns.Item(sColonna).ValueItems
        vValueItem = New C1.Win.C1TrueDBGrid.ValueItem
        vValueItem.Value = dtDataTable.Rows(z).Item("ID")
        vValueItem.DisplayValue = dtDataTable.Rows(z).Item("Descrizione")
        .Values.Add(vValueItem)
      End With

    Next

    dgr.Columns.Item(sColonna).ValueItems.Translate = True

  End Sub

  ''' <summary>
  ''' Walks rows in table order and stops at the first gap of more than one day. It returns the day
  ''' after the last date of that unbroken run. Rows 1, 2, 3 and 5 March give 4 March; a fully
  ''' contiguous table gives the day after its last row. An empty table returns the default date
  ''' plus one day.
  ''' </summary>
  Public Function DetDataSuccessiva(ByVal dtCartellino As dsD_Cartellino.D_CartellinoDataTable) As Date

    ' Restituisce la data oppure il primo giorno della settimana 
    ' di lavoro successiva ...
    Dim z As Integer = 0
    Dim dDataCorrente As Date
    Dim dDataSucc As Date
    Dim iGiorniDispari As Integer

    While z < dtCartellino.Rows.Count

      dDataCorrente = dtCartellino.Rows(z).Item("Data")
      dDataSucc = dDataCorrente

      z = z + 1
      If z >= dtCartellino.Rows.Count Then
        Exit While
      End If

      iGiorniDispari = DateDiff(DateInterval.Day, dDataCorrente, _
                                dtCartellino.Rows(z).Item("Data"), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
      If iGiorniDispari > 1 Then
        Exit While
      End If

    End While

    DetDataSuccessiva = DateAdd(DateInterval.Day, 1, dDataSucc)

  End Function

  ''' <summary>
  ''' The view keeps only rows dated before dDataCorrente, sorted by Data, so the last view row is
  ''' the latest earlier shift.
  ''' </summary>
  Public Function DetTurnoSuccessivo(ByVal iIDConteggio As Integer, ByVal dtCartellino As dsD_Cartellino.D_CartellinoDataTable, ByVal dDataCorrente As Date) As Integer
    Dim dvCartellino As New DataView
    Dim dDataPrec As Date
    Dim iTurnoPrec As Integer
    Dim iTurnoSucc As Integer
    Dim iTurnoPrecPrec As Integer

    dvCartellino.Table = dtCartellino
    ' DataView filter literals between # are read month first, so the date is formatted
    ' MM/dd/yyyy.
    dvCartellino.RowFilter = "Data < #" & Format(dDataCorrente, "MM/dd/yyyy") & "#"
    dvCartellino.Sort = "Data"

    Select Case iIDConteggio
      Case 9
        If dvCartellino.Count > 0 Then

          dDataPrec = dvCartellino(dvCartellino.Count - 1).Item("Data")
          iTurnoPrec = dvCartellino(dvCartellino.Count - 1).Item("Turno")

          ' Advances the previous shift by the days elapsed, modulo 5. Shift 2 three days earlier
          ' gives 5, and shift 4 one day earlier gives 0, which becomes Turno.Riposo below.
          iTurnoSucc = (iTurnoPrec + DateDiff(DateInterval.Day, dDataPrec, dDataCorrente, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) Mod 5

          iTurnoSucc = IIf(iTurnoSucc = 0, ModVarGlobaliApp.Turno.Riposo, iTurnoSucc)
        Else

          iTurnoSucc = 1

        End If
      Case 14
        If dvCartellino.Count > 0 Then

          dDataPrec = dvCartellino(dvCartellino.Count - 1).Item("Data")
          iTurnoPrec = dvCartellino(dvCartellino.Count - 1).Item("Turno")
          iTurnoSucc = (iTurnoPrec + DateDiff(DateInterval.Day, dDataPrec, dDataCorrente, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) Mod 5

          ' The override needs at least two earlier rows; with a single row only the modulo result
          ' applies.
          If dvCartellino.Count > 1 Then
            iTurnoPrecPrec = dvCartellino(dvCartellino.Count - 2).Item("Turno")
            If iTurnoPrec = 1 AndAlso iTurnoPrecPrec = 5 Then
              ' Ho 2 Notti consecutive (5-1) e inizio un nuovo Giro sempre di notte (1) ...
              iTurnoSucc = 1
            End If
          End If

          iTurnoSucc = IIf(iTurnoSucc = 0, ModVarGlobaliApp.Turno.Riposo, iTurnoSucc)
        Else

          iTurnoSucc = 1

        End If
      ' These counting codes, any other code, and the case with no earlier rows all give shift 1.
      Case 10, 12, 13
        iTurnoSucc = 1
      Case Else
        iTurnoSucc = 1
    End Select

    dvCartellino.Dispose()
    DetTurnoSuccessivo = iTurnoSucc

  End Function

End Module
