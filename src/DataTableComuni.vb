Imports System.Data.OleDb

''' <summary>
''' Builds every shared lookup table once in its constructor, either from SQL queries or from
''' in-memory arrays, as two-column ID/Descrizione DataTables named "Table1".
''' </summary>
Public Class DataTableComuni

    ''' <summary>
    ''' Public fields filled only by the constructor; each is Nothing until construction finishes.
    ''' </summary>
    Public dtLTApicale, dtLTCausaleGiornata, dtLTCausalePermesso, dtLTCausaleTimbratura, dtLTCausaleWebMovMed, dtLTConteggio As DataTable
    Public dtLTContratto, dtLTCoordinatore, dtLTCR_ReportDescrizione, dtLTEnte, dtLTExport, dtLTExportREG, dtLTExportUNI, dtLTExportTo As DataTable
    Public dtLTFasciaOrariaFiltraggio, dtLTFasciaOrariaLavoro, dtLTFiltraggioOrario, dtLTGestione, dtLTInserimentoTimbratura As DataTable
    Public dtLTMansione, dtLTMotivoFineServ, dtLTOrarioServizio, dtLTPartTime, dtLTProfessione As DataTable
    Public dtLTQualificaREG, dtLTQualificaUNI, dtLTRegione, dtLTServizio, dtLTSchemaLavoro, dtLTStampa, dtLTStatoCivile As DataTable
    Public dtLTStatoLavorativo, dtLTStruttura, dtLTTitoloStudio, dtLTTurno, dtLTVersoTimbratura As DataTable

    ''' <summary>
    ''' dc serves every database-backed table except dtLTCausaleWebMovMed, which is read through
    ''' dcWebMovMed_I; both connections must be usable for the constructor to complete.
    ''' </summary>
    Sub New(ByVal dc As OleDbConnection, ByVal dcWebMovMed_I As OleDbConnection)

        '//LookUp Table riferita ad un database
        dtLTApicale = Me.SetLookUpTableDB(dc, "Select D_Anagrafica.IDDipendente As ID,Cognome +' '+ Nome AS Descrizione From D_Anagrafica, D_Amministrazione Where D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND D_Amministrazione.Apicale = True Order By Cognome,Nome")
        ' The same LTCausale table is split by its Permesso flag: False rows here, True rows in
        ' dtLTCausalePermesso. The query's aliases must yield ID and Descrizione to match the two
        ' predefined columns; the extra selected columns go to LoadLTDB along with the query.
        dtLTCausaleGiornata = SetLookUpTableDB(dc, "Select ID,Codice + ' - ' + Descrizione AS Descrizione, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codice2_Ente2, Codice3_Ente1, GiornoDovuto, InseriscoInGNL  From LTCausale Where Permesso = False Order By Codice,Descrizione")
        dtLTCausalePermesso = SetLookUpTableDB(dc, "Select ID,Codice + ' - ' + Descrizione AS Descrizione, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codice2_Ente2, Codice3_Ente1, OreDaRecuperare, InseriscoInGNL From LTCausale Where Permesso = True Order By Codice,Descrizione")
        ' Array-backed tables come from ModVarGlobaliApp arrays; passing "Int" makes the ID column
        ' Integer.
        dtLTCausaleTimbratura = Me.SetLookUpTable(ModVarGlobaliApp.aLTCausaleTimbratura, "Int")
        dtLTCausaleWebMovMed = SetLookUpTableDB(dcWebMovMed_I, "Select ID,Codice,Codice + ' - ' + Descrizione AS Descrizione, TotOre From LTCausale Order By Codice,Descrizione")
        dtLTConteggio = Me.SetLookUpTable(ModVarGlobaliApp.aLTConteggio, "Int")
        dtLTContratto = Me.SetLookUpTable(ModVarGlobaliApp.aLTContratto, "Int")
        dtLTCoordinatore = SetLookUpTableDB(dc, "Select D_Anagrafica.IDDipendente As ID,Cognome + ' ' + Nome AS Descrizione From D_Anagrafica, D_Amministrazione Where D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND D_Amministrazione.Coordinatore = True Order By Cognome,Nome")
        dtLTCR_ReportDescrizione = Me.SetLookUpTable(ModVarGlobaliApp.aLTCR_ReportDescrizione, "Int")
        dtLTEnte = Me.SetLookUpTable(ModVarGlobaliApp.aLTEnte, "Int")
        dtLTExport = SetLookUpTableDB(dc, "Select ID, Descrizione From LTExport Order By Descrizione")
        ' LTExport rows are split by IDExport: 2 feeds dtLTExportREG and 1 feeds dtLTExportUNI,
        ' while dtLTExport holds all rows.
        dtLTExportREG = SetLookUpTableDB(dc, "Select ID, Descrizione From LTExport Where IDExport = 2 Order By Descrizione")
        dtLTExportUNI = SetLookUpTableDB(dc, "Select ID, Descrizione From LTExport Where IDExport = 1 Order By Descrizione")
        dtLTExportTo = Me.SetLookUpTable(ModVarGlobaliApp.aLTExportTo, "Int")
        dtLTFasciaOrariaFiltraggio = Me.SetLookUpTable(ModVarGlobaliApp.aLTFasciaOrariaFiltraggio, "Int")
        dtLTFasciaOrariaLavoro = Me.SetLookUpTable(ModVarGlobaliApp.aLTFasciaOrariaLavoro, "Int")
        dtLTFiltraggioOrario = SetLookUpTableDB(dc, "Select ID, Descrizione From LTFiltraggioOrario Order By Descrizione")
        dtLTGestione = Me.SetLookUpTable(ModVarGlobaliApp.aLTGestione, "Int")
        ' "String" is the only value that gives a String ID column; it is used here and for
        ' dtLTVersoTimbratura.
        dtLTInserimentoTimbratura = Me.SetLookUpTable(ModVarGlobaliApp.aLTInserimentoTimbratura, "String")
        dtLTMansione = Me.SetLookUpTable(ModVarGlobaliApp.aLTMansione, "Int")
        dtLTMotivoFineServ = Me.SetLookUpTable(ModVarGlobaliApp.aLTMotivoFineServ, "Int")
        dtLTPartTime = Me.SetLookUpTable(ModVarGlobaliApp.aLTPartTime, "Int")
        dtLTProfessione = Me.SetLookUpTable(ModVarGlobaliApp.aLTProfessione, "Int")
        ' LTQualifica is filtered by IDEnte2 for the REG table and by IDEnte1 for the UNI table,
        ' so a row flagged for both appears in both.
        dtLTQualificaREG = SetLookUpTableDB(dc, "Select ID,Codice + ' - ' + Descrizione As Descrizione From LTQualifica Where IDEnte2 = True Order By Descrizione")
        dtLTQualificaUNI = SetLookUpTableDB(dc, "Select ID,Codice + ' - ' + Descrizione As Descrizione From LTQualifica Where IDEnte1 = True Order By Descrizione")
        dtLTRegione = Me.SetLookUpTable(ModVarGlobaliApp.aLTRegione, "Int")
        dtLTOrarioServizio = SetLookUpTableDB(dc, "Select ID, Descrizione From LTOrarioServizio Order By Descrizione")
        dtLTServizio = SetLookUpTableDB(dc, "Select ID,Codice + ' - ' + Descrizione AS Descrizione From LTServizio Order By Codice,Descrizione")
        dtLTSchemaLavoro = SetLookUpTableDB(dc, "Select ID, Descrizione From LTSchemaLavoro Order By Descrizione")
        dtLTStampa = SetLookUpTableDB(dc, "Select ID, Descrizione From LTStampa Order By Descrizione")
        dtLTStatoCivile = Me.SetLookUpTable(ModVarGlobaliApp.aLTStatoCivile, "Int")
        dtLTStatoLavorativo = Me.SetLookUpTable(ModVarGlobaliApp.aLTStatoLavorativo, "Int")
        dtLTStruttura = SetLookUpTableDB(dc, "Select ID,Codice,Descrizione From LTStruttura Order By Descrizione")
        dtLTTitoloStudio = Me.SetLookUpTable(ModVarGlobaliApp.aLTTitoloStudio, "Int")
        dtLTTurno = Me.SetLookUpTable(ModVarGlobaliApp.aLTTurno, "Int")
        dtLTVersoTimbratura = Me.SetLookUpTable(ModVarGlobaliApp.aLTVersoTimbratura, "String")

        ' Set only after every table has loaded; if any load throws, this line is skipped and the
        ' flag keeps its earlier value.
        ModVarGlobaliApp.lDataTableComuniCaricati = True

    End Sub

    ''' <summary>
    ''' Builds an empty two-column table and fills it from the array through LoadLookUpTable.
    ''' </summary>
    Public Function SetLookUpTable(ByVal aLookUpTable As Array, ByVal sTipoID As String) As DataTable

        Dim dt As DataTable
        Dim LTID, LTDescrizione As DataColumn

        dt = New DataTable()
        LTID = New DataColumn()
        LTDescrizione = New DataColumn()

        ' The columns are added unnamed and untyped, then named and typed afterwards; this works
        ' because the same DataColumn objects are changed while the table still has no rows.
        dt.Columns.AddRange(New DataColumn() {LTID, LTDescrizione})

        'Table name
        dt.TableName = "Table1"

        'ID Column
        LTID.ColumnName = "ID"
        ' The comparison is exact and case-sensitive: "String" gives String IDs, while "Int",
        ' "string" or any other text gives Integer IDs.
        If sTipoID = "String" Then LTID.DataType = GetType(String) Else LTID.DataType = GetType(Integer)

        'Descrizione Column
        LTDescrizione.ColumnName = "Descrizione"
        LTDescrizione.DataType = GetType(String)

        'Load LookUpTable
        LoadLookUpTable(dt, aLookUpTable, False)

        Return dt
    End Function

    ''' <summary>
    ''' Same two-column layout as SetLookUpTable, but ID is always Integer, so the query must return
    ''' integer-compatible IDs in a column named ID.
    ''' </summary>
    Public Function SetLookUpTableDB(ByVal dc As OleDbConnection, ByVal sSQL As String) As DataTable

        Dim dt As DataTable
        Dim LTID, LTDescrizione As DataColumn

        dt = New DataTable()
        LTID = New DataColumn()
        LTDescrizione = New DataColumn()

        dt.Columns.AddRange(New DataColumn() {LTID, LTDescrizione})

        'Table name
        dt.TableName = "Table1"

        'ID Column
        LTID.ColumnName = "ID"
        LTID.DataType = GetType(Integer)

        'Descrizione Column
        LTDescrizione.ColumnName = "Descrizione"
        LTDescrizione.DataType = GetType(String)

        'Load LookUpTable
        LoadLTDB(dc, dt, sSQL, False, False)

        Return dt
    End Function

End Class


''' <summary>
''' IComparer for sorting ListView items on one column, meant to be assigned as a ListView's item
''' sorter.
''' </summary>
Friend Class ListViewItemComparer
    Implements IComparer

    ''' <summary>
    ''' Index of the subitem compared; it must exist in every item being sorted, or SubItems
    ''' indexing throws.
    ''' </summary>
    Private iCol As Integer
    Private iOrder As SortOrder

    Public Sub New()
        iCol = 0
        iOrder = SortOrder.Ascending
    End Sub

    Public Sub New(ByVal iColumn As Integer, ByVal iOrder As SortOrder)
        iCol = iColumn
        Me.iOrder = iOrder
    End Sub

    ''' <summary>
    ''' If both cell texts parse as dates, they are compared chronologically; otherwise they are
    ''' compared as plain strings. For example, "1/2/2020" and "12/1/2019" are ordered by date value
    ''' under the current culture, not by their characters.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim dateX As DateTime
        Dim dateY As DateTime
        Dim ReturnVal As Integer
        If Microsoft.VisualBasic.IsDate(CType(x, ListViewItem).SubItems(iCol).Text) AndAlso _
           Microsoft.VisualBasic.IsDate(CType(y, ListViewItem).SubItems(iCol).Text) Then
            dateX = CDate(CType(x, ListViewItem).SubItems(iCol).Text)
            dateY = CDate(CType(y, ListViewItem).SubItems(iCol).Text)
            ReturnVal = DateTime.Compare(dateX, dateY)
        Else
            ' If the items are not dates then compare as a string data type.
            ReturnVal = String.Compare(CType(x, ListViewItem).SubItems(iCol).Text, _
                CType(y, ListViewItem).SubItems(iCol).Text)
        End If
        ' If the order is reversed, reverse the result.
        If iOrder = SortOrder.Descending Then
            ' Only Descending flips the sign; Ascending and None both keep the natural order, so a
            ' compare result of 1 becomes -1.
            ReturnVal *= -1
        End If
        Return ReturnVal

    End Function

End Class


''' <summary>
''' Simple ID/description pair; because ToString returns Descrizione, list controls that display
''' items through ToString show the description while the ID stays available on the object.
''' </summary>
Public Class LookUpTable
    Public ID As Integer
    Public Descrizione As String

    Public Sub New(ByVal iID As Integer, ByVal sDescrizione As String)
        ID = iID
        Descrizione = sDescrizione
    End Sub

    Public Overrides Function ToString() As String
        Return Descrizione
    End Function

End Class
