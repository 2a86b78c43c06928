Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Web
Imports System.Web.Services


Imports System.Web.Mail

Partial Public Class FrmImportaDati
    Inherits System.Windows.Forms.Form
	
#Region " Windows Form Designer generated code "

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
    OleDbDeleteCommand14.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'OleDbInsertCommand14
    '
    OleDbInsertCommand14.CommandText = "INSERT INTO LTCausale(Codice, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codic" & _
"e2_Ente2, Codice3_Ente1, Descrizione, GiornoDovuto, IDProfessione1, IDProfession" & _
"e2, IDProfessione3, InseriscoInGNL, Modificabile, OreDaRecuperare, Permesso) VALU" & _
"ES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
    OleDbInsertCommand14.Connection = dcDBOverTime
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 5, "Codice"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice1_Ente1", OleDb.OleDbType.VarWChar, 5, "Codice1_Ente1"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice1_Ente2", OleDb.OleDbType.VarWChar, 5, "Codice1_Ente2"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice2_Ente1", OleDb.OleDbType.VarWChar, 5, "Codice2_Ente1"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice2_Ente2", OleDb.OleDbType.VarWChar, 5, "Codice2_Ente2"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice3_Ente1", OleDb.OleDbType.VarWChar, 5, "Codice3_Ente1"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 50, "Descrizione"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("GiornoDovuto", OleDb.OleDbType.[Boolean], 2, "GiornoDovuto"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("IDProfessione1", OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("IDProfessione2", OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("IDProfessione3", OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("InseriscoInGNL", OleDb.OleDbType.[Boolean], 2, "InseriscoInGNL"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Modificabile", OleDb.OleDbType.[Boolean], 2, "Modificabile"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("OreDaRecuperare", OleDb.OleDbType.[Boolean], 2, "OreDaRecuperare"))
    OleDbInsertCommand14.Parameters.Add(New OleDb.OleDbParameter("Permesso", OleDb.OleDbType.[Boolean], 2, "Permesso"))
    '
    'OleDbSelectCommand14
    '
    OleDbSelectCommand14.CommandText = "SELECT Codice, Codice1_Ente1, Codice1_Ente2, Codice2_Ente1, Codice2_Ente2, Codic" & _
"e3_Ente1, Descrizione, GiornoDovuto, ID, IDProfessione1, IDProfessione2, IDProfe" & _
"ssione3, InseriscoInGNL, Modificabile, OreDaRecuperare, Permesso FROM LTCausale"
    OleDbSelectCommand14.Connection = dcDBOverTime
    '
    'OleDbUpdateCommand14
    '
    OleDbUpdateCommand14.CommandText = "UPDATE LTCausale SET Codice = ?, Codice1_Ente1 = ?, Codice1_Ente2 = ?, Codice2_E" & _
"nte1 = ?, Codice2_Ente2 = ?, Codice3_Ente1 = ?, Descrizione = ?, GiornoDovuto = " & _
"?, IDProfessione1 = ?, IDProfessione2 = ?, IDProfessione3 = ?, InseriscoInGNL = " & _
"?, Modificabile = ?, OreDaRecuperare = ?, Permesso = ? WHERE (ID = ?)"
    OleDbUpdateCommand14.Connection = dcDBOverTime
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 5, "Codice"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice1_Ente1", OleDb.OleDbType.VarWChar, 5, "Codice1_Ente1"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice1_Ente2", OleDb.OleDbType.VarWChar, 5, "Codice1_Ente2"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice2_Ente1", OleDb.OleDbType.VarWChar, 5, "Codice2_Ente1"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice2_Ente2", OleDb.OleDbType.VarWChar, 5, "Codice2_Ente2"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Codice3_Ente1", OleDb.OleDbType.VarWChar, 5, "Codice3_Ente1"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 50, "Descrizione"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("GiornoDovuto", OleDb.OleDbType.[Boolean], 2, "GiornoDovuto"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("IDProfessione1", OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("IDProfessione2", OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("IDProfessione3", OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("InseriscoInGNL", OleDb.OleDbType.[Boolean], 2, "InseriscoInGNL"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Modificabile", OleDb.OleDbType.[Boolean], 2, "Modificabile"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("OreDaRecuperare", OleDb.OleDbType.[Boolean], 2, "OreDaRecuperare"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Permesso", OleDb.OleDbType.[Boolean], 2, "Permesso"))
    OleDbUpdateCommand14.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'daLTExport
    '
    daLTExport.DeleteCommand = OleDbDeleteCommand15
    daLTExport.InsertCommand = OleDbInsertCommand15
    daLTExport.SelectCommand = OleDbSelectCommand15
    daLTExport.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTExport", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDExport", "IDExport")})})
    daLTExport.UpdateCommand = OleDbUpdateCommand15
    '
    'OleDbDeleteCommand15
    '
    OleDbDeleteCommand15.CommandText = "DELETE FROM LTExport WHERE (ID = ?)"
    OleDbDeleteCommand15.Connection = dcDBOverTime
    OleDbDeleteCommand15.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'OleDbInsertCommand15
    '
    OleDbInsertCommand15.CommandText = "INSERT INTO LTExport(Descrizione, IDExport) VALUES (?, ?)"
    OleDbInsertCommand15.Connection = dcDBOverTime
    OleDbInsertCommand15.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 50, "Descrizione"))
    OleDbInsertCommand15.Parameters.Add(New OleDb.OleDbParameter("IDExport", OleDb.OleDbType.UnsignedTinyInt, 0, "IDExport"))
    '
    'OleDbSelectCommand15
    '
    OleDbSelectCommand15.CommandText = "SELECT Descrizione, ID, IDExport FROM LTExport"
    OleDbSelectCommand15.Connection = dcDBOverTime
    '
    'OleDbUpdateCommand15
    '
    OleDbUpdateCommand15.CommandText = "UPDATE LTExport SET Descrizione = ?, IDExport = ? WHERE (ID = ?)"
    OleDbUpdateCommand15.Connection = dcDBOverTime
    OleDbUpdateCommand15.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 50, "Descrizione"))
    OleDbUpdateCommand15.Parameters.Add(New OleDb.OleDbParameter("IDExport", OleDb.OleDbType.UnsignedTinyInt, 0, "IDExport"))
    OleDbUpdateCommand15.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'daLTQualifica
    '
    daLTQualifica.DeleteCommand = OleDbDeleteCommand16
    daLTQualifica.InsertCommand = OleDbInsertCommand16
    daLTQualifica.SelectCommand = OleDbSelectCommand16
    daLTQualifica.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTQualifica", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDEnte1", "IDEnte1"), New System.Data.Common.DataColumnMapping("IDEnte2", "IDEnte2"), New System.Data.Common.DataColumnMapping("IDProfessione1", "IDProfessione1"), New System.Data.Common.DataColumnMapping("IDProfessione2", "IDProfessione2"), New System.Data.Common.DataColumnMapping("IDProfessione3", "IDProfessione3")})})
    daLTQualifica.UpdateCommand = OleDbUpdateCommand16
    '
    'OleDbDeleteCommand16
    '
    OleDbDeleteCommand16.CommandText = "DELETE FROM LTQualifica WHERE (ID = ?)"
    OleDbDeleteCommand16.Connection = dcDBOverTime
    OleDbDeleteCommand16.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'OleDbInsertCommand16
    '
    OleDbInsertCommand16.CommandText = "INSERT INTO LTQualifica(Codice, Descrizione, IDEnte1, IDEnte2, IDProfessione1, ID" & _
"Professione2, IDProfessione3) VALUES (?, ?, ?, ?, ?, ?, ?)"
    OleDbInsertCommand16.Connection = dcDBOverTime
    OleDbInsertCommand16.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 10, "Codice"))
    OleDbInsertCommand16.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 30, "Descrizione"))
    OleDbInsertCommand16.Parameters.Add(New OleDb.OleDbParameter("IDEnte1", OleDb.OleDbType.[Boolean], 2, "IDEnte1"))
    OleDbInsertCommand16.Parameters.Add(New OleDb.OleDbParameter("IDEnte2", OleDb.OleDbType.[Boolean], 2, "IDEnte2"))
    OleDbInsertCommand16.Parameters.Add(New OleDb.OleDbParameter("IDProfessione1", OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
    OleDbInsertCommand16.Parameters.Add(New OleDb.OleDbParameter("IDProfessione2", OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
    OleDbInsertCommand16.Parameters.Add(New OleDb.OleDbParameter("IDProfessione3", OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
    '
    'OleDbSelectCommand16
    '
    OleDbSelectCommand16.CommandText = "SELECT Codice, Descrizione, ID, IDEnte1, IDEnte2, IDProfessione1, IDProfessione2" & _
", IDProfessione3 FROM LTQualifica"
    OleDbSelectCommand16.Connection = dcDBOverTime
    '
    'OleDbUpdateCommand16
    '
    OleDbUpdateCommand16.CommandText = "UPDATE LTQualifica SET Codice = ?, Descrizione = ?, IDEnte1 = ?, IDEnte2 = ?, IDP" & _
"rofessione1 = ?, IDProfessione2 = ?, IDProfessione3 = ? WHERE (ID = ?)"
    OleDbUpdateCommand16.Connection = dcDBOverTime
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 10, "Codice"))
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 30, "Descrizione"))
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("IDEnte1", OleDb.OleDbType.[Boolean], 2, "IDEnte1"))
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("IDEnte2", OleDb.OleDbType.[Boolean], 2, "IDEnte2"))
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("IDProfessione1", OleDb.OleDbType.[Boolean], 2, "IDProfessione1"))
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("IDProfessione2", OleDb.OleDbType.[Boolean], 2, "IDProfessione2"))
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("IDProfessione3", OleDb.OleDbType.[Boolean], 2, "IDProfessione3"))
    OleDbUpdateCommand16.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'daLTServizio
    '
    daLTServizio.DeleteCommand = OleDbDeleteCommand17
    daLTServizio.InsertCommand = OleDbInsertCommand17
    daLTServizio.SelectCommand = OleDbSelectCommand17
    daLTServizio.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTServizio", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("Fax", "Fax"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDStruttura", "IDStruttura"), New System.Data.Common.DataColumnMapping("Telefono1", "Telefono1"), New System.Data.Common.DataColumnMapping("Telefono2", "Telefono2"), New System.Data.Common.DataColumnMapping("Telefono3", "Telefono3"), New System.Data.Common.DataColumnMapping("Ubicazione", "Ubicazione")})})
    daLTServizio.UpdateCommand = OleDbUpdateCommand17
    '
    'OleDbDeleteCommand17
    '
    OleDbDeleteCommand17.CommandText = "DELETE FROM LTServizio WHERE (ID = ?)"
    OleDbDeleteCommand17.Connection = dcDBOverTime
    OleDbDeleteCommand17.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'OleDbInsertCommand17
    '
    OleDbInsertCommand17.CommandText = "INSERT INTO LTServizio(Codice, Descrizione, Fax, IDStruttura, Telefono1, Telefono" & _
"2, Telefono3, Ubicazione) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
    OleDbInsertCommand17.Connection = dcDBOverTime
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 20, "Codice"))
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 50, "Descrizione"))
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("Fax", OleDb.OleDbType.VarWChar, 15, "Fax"))
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("IDStruttura", OleDb.OleDbType.[Integer], 0, "IDStruttura"))
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("Telefono1", OleDb.OleDbType.VarWChar, 15, "Telefono1"))
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("Telefono2", OleDb.OleDbType.VarWChar, 15, "Telefono2"))
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("Telefono3", OleDb.OleDbType.VarWChar, 15, "Telefono3"))
    OleDbInsertCommand17.Parameters.Add(New OleDb.OleDbParameter("Ubicazione", OleDb.OleDbType.VarWChar, 30, "Ubicazione"))
    '
    'OleDbSelectCommand17
    '
    OleDbSelectCommand17.CommandText = "SELECT Codice, Descrizione, Fax, ID, IDStruttura, Telefono1, Telefono2, Telefono" & _
"3, Ubicazione FROM LTServizio"
    OleDbSelectCommand17.Connection = dcDBOverTime
    '
    'OleDbUpdateCommand17
    '
    OleDbUpdateCommand17.CommandText = "UPDATE LTServizio SET Codice = ?, Descrizione = ?, Fax = ?, IDStruttura = ?, Tele" & _
"fono1 = ?, Telefono2 = ?, Telefono3 = ?, Ubicazione = ? WHERE (ID = ?)"
    OleDbUpdateCommand17.Connection = dcDBOverTime
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 20, "Codice"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 50, "Descrizione"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Fax", OleDb.OleDbType.VarWChar, 15, "Fax"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("IDStruttura", OleDb.OleDbType.[Integer], 0, "IDStruttura"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Telefono1", OleDb.OleDbType.VarWChar, 15, "Telefono1"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Telefono2", OleDb.OleDbType.VarWChar, 15, "Telefono2"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Telefono3", OleDb.OleDbType.VarWChar, 15, "Telefono3"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Ubicazione", OleDb.OleDbType.VarWChar, 30, "Ubicazione"))
    OleDbUpdateCommand17.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'daLTStruttura
    '
    daLTStruttura.DeleteCommand = OleDbDeleteCommand18
    daLTStruttura.InsertCommand = OleDbInsertCommand18
    daLTStruttura.SelectCommand = OleDbSelectCommand18
    daLTStruttura.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTStruttura", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CAP", "CAP"), New System.Data.Common.DataColumnMapping("Citta", "Citta"), New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("Fax", "Fax"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Indirizzo", "Indirizzo"), New System.Data.Common.DataColumnMapping("Provincia", "Provincia"), New System.Data.Common.DataColumnMapping("Telefono1", "Telefono1"), New System.Data.Common.DataColumnMapping("Telefono2", "Telefono2"), New System.Data.Common.DataColumnMapping("Telefono3", "Telefono3")})})
    daLTStruttura.UpdateCommand = OleDbUpdateCommand18
    '
    'OleDbDeleteCommand18
    '
    OleDbDeleteCommand18.CommandText = "DELETE FROM LTStruttura WHERE (ID = ?)"
    OleDbDeleteCommand18.Connection = dcDBOverTime
    OleDbDeleteCommand18.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'OleDbInsertCommand18
    '
    OleDbInsertCommand18.CommandText = "INSERT INTO LTStruttura(CAP, Citta, Codice, Descrizione, Fax, Indirizzo, Provinci" & _
"a, Telefono1, Telefono2, Telefono3) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
    OleDbInsertCommand18.Connection = dcDBOverTime
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("CAP", OleDb.OleDbType.VarWChar, 5, "CAP"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Citta", OleDb.OleDbType.VarWChar, 30, "Citta"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 5, "Codice"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 100, "Descrizione"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Fax", OleDb.OleDbType.VarWChar, 15, "Fax"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Indirizzo", OleDb.OleDbType.VarWChar, 50, "Indirizzo"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Provincia", OleDb.OleDbType.VarWChar, 2, "Provincia"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Telefono1", OleDb.OleDbType.VarWChar, 15, "Telefono1"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Telefono2", OleDb.OleDbType.VarWChar, 15, "Telefono2"))
    OleDbInsertCommand18.Parameters.Add(New OleDb.OleDbParameter("Telefono3", OleDb.OleDbType.VarWChar, 15, "Telefono3"))
    '
    'OleDbSelectCommand18
    '
    OleDbSelectCommand18.CommandText = "SELECT CAP, Citta, Codice, Descrizione, Fax, ID, Indirizzo, Provincia, Telefono1" & _
", Telefono2, Telefono3 FROM LTStruttura"
    OleDbSelectCommand18.Connection = dcDBOverTime
    '
    'OleDbUpdateCommand18
    '
    OleDbUpdateCommand18.CommandText = "UPDATE LTStruttura SET CAP = ?, Citta = ?, Codice = ?, Descrizione = ?, Fax = ?," & _
" Indirizzo = ?, Provincia = ?, Telefono1 = ?, Telefono2 = ?, Telefono3 = ? WHERE " & _
"(ID = ?)"
    OleDbUpdateCommand18.Connection = dcDBOverTime
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("CAP", OleDb.OleDbType.VarWChar, 5, "CAP"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Citta", OleDb.OleDbType.VarWChar, 30, "Citta"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Codice", OleDb.OleDbType.VarWChar, 5, "Codice"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Descrizione", OleDb.OleDbType.VarWChar, 100, "Descrizione"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Fax", OleDb.OleDbType.VarWChar, 15, "Fax"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Indirizzo", OleDb.OleDbType.VarWChar, 50, "Indirizzo"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Provincia", OleDb.OleDbType.VarWChar, 2, "Provincia"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Telefono1", OleDb.OleDbType.VarWChar, 15, "Telefono1"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Telefono2", OleDb.OleDbType.VarWChar, 15, "Telefono2"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Telefono3", OleDb.OleDbType.VarWChar, 15, "Telefono3"))
    OleDbUpdateCommand18.Parameters.Add(New OleDb.OleDbParameter("Original_ID", OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
    '
    'GroupBox1
    '
    GroupBox1.Controls.Add(lblImportazioneTotale)
    GroupBox1.Controls.Add(lblImportazioneParziale)
    GroupBox1.Controls.Add(pgrImportazioneParziale)
    GroupBox1.Controls.Add(pgrImportazioneTotale)
    GroupBox1.ForeColor = System.Drawing.Color.Maroon
    GroupBox1.Location = New System.Drawing.Point(8, 80)
    GroupBox1.Name = "GroupBox1"
    GroupBox1.Size = New System.Drawing.Size(512, 100)
    GroupBox1.TabIndex = 5
    GroupBox1.TabStop = False
    GroupBox1.Text = "Stato importazione"
    '
    'btnEsci
    '
    btnEsci.ForeColor = System.Drawing.Color.Maroon
    btnEsci.Location = New System.Drawing.Point(400, 192)
    btnEsci.Name = "btnEsci"
    btnEsci.Size = New System.Drawing.Size(120, 23)
    btnEsci.TabIndex = 8
    btnEsci.Text = "Esci"
    '
    'btnWebGetDataBase
    '
    btnWebGetDataBase.ForeColor = System.Drawing.Color.Maroon
    btnWebGetDataBase.Location = New System.Drawing.Point(8, 192)
    btnWebGetDataBase.Name = "btnWebGetDataBase"
    btnWebGetDataBase.Size = New System.Drawing.Size(120, 23)
    btnWebGetDataBase.TabIndex = 6
    btnWebGetDataBase.Text = "Importa DB dal Web"
    '
    'OleDbSelectCommand12
    '
    OleDbSelectCommand12.CommandText = "SELECT CM_Presi, CM_Sto, COA_Inizio, COA_Ist, COA_Presi, COA_Sto, COAC_Inizio, CO" & _
"AC_Ist, COAC_Presi, COAC_ResiduoPAS, COAC_Sto, COAP_Inizio, COAP_Presi, COAP_Sto" & _
", CORX_Inizio, CORX_Ist, CORX_Presi, CORX_Sto, CP_Presi, CP_Sto, FSAC_Inizio, FSA" & _
"C_Ist, FSAC_Presi, FSAC_Sto, ID, IDDipendente, Infortunio_Presi, Infortunio_Sto," & _
" Malattia_Presi, Malattia_Sto, OreDaDare_Inizio, OreDaDare_Maturato, PBrevi_Ist, " & _
"PBrevi_Presi, PBrevi_Sto, PR_AggProf_Ist, PR_AggProf_Presi, PR_AggProf_Sto, PR_Co" & _
"ncEsame_Ist, PR_ConcEsame_Presi, PR_ConcEsame_Sto, PR_CorsoAgg_Ist, PR_CorsoAgg_P" & _
"resi, PR_CorsoAgg_Sto, PR_H150_Ist, PR_H150_Presi, PR_H150_Sto, PR_InfermitaConiu" & _
"ge_Ist, PR_InfermitaConiuge_Presi, PR_InfermitaConiuge_Sto, PR_L104_Ist, PR_L104" & _
"_Presi, PR_L104_Sto, PR_Lutto_Presi, PR_Lutto_Sto, PR_MalBambino03_Presi, PR_MalB" & _
"ambino03_Sto, PR_MalBambino48_Ist, PR_MalBambino48_Presi, PR_MalBambino48_Sto, P" & _
"R_Matrimonio_Presi, PR_Matrimonio_Sto, PR_NascPerso_Ist, PR_NascPerso_Presi, PR_N" & _
"ascPerso_Sto, PR_NascPersoHH_Ist, PR_NascPersoHH_Presi, PR_NascPersoHH_Sto, PR_Si" & _
"ndacale_Presi, PR_Sindacale_Sto, PR_Vari_Presi, PR_Vari_Sto, Recupero_Inizio, Rec" & _
"upero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, Straordina" & _
"rio_PresoCNA, Valido_Al, Valido_Dal, PR_InfermitaConiugeHH_Ist, PR_InfermitaConiu" & _
"geHH_Presi, PR_InfermitaConiugeHH_Sto, PR_L104S_Ist, PR_L104S_Presi, PR_L104S_Sto" & _
" FROM R_Contatori"
    OleDbSelectCommand12.Connection = dcDBOverTime
    '
    'OleDbInsertCommand12
    '
    OleDbInsertCommand12.CommandText = "INSERT INTO R_Contatori(CM_Presi, CM_Sto, COA_Inizio, COA_Ist, COA_Presi, COA_Sto" & _
", COAC_Inizio, COAC_Ist, COAC_Presi, COAC_ResiduoPAS, COAC_Sto, COAP_Inizio, COAP" & _
"_Presi, COAP_Sto, CORX_Inizio, CORX_Ist, CORX_Presi, CORX_Sto, CP_Presi, CP_Sto, " & _
"FSAC_Inizio, FSAC_Ist, FSAC_Presi, FSAC_Sto, IDDipendente, Infortunio_Presi, Info" & _
"rtunio_Sto, Malattia_Presi, Malattia_Sto, OreDaDare_Inizio, OreDaDare_Maturato, P" & _
"Brevi_Ist, PBrevi_Presi, PBrevi_Sto, PR_AggProf_Ist, PR_AggProf_Presi, PR_AggProf" & _
"_Sto, PR_ConcEsame_Ist, PR_ConcEsame_Presi, PR_ConcEsame_Sto, PR_CorsoAgg_Ist, PR" & _
"_CorsoAgg_Presi, PR_CorsoAgg_Sto, PR_H150_Ist, PR_H150_Presi, PR_H150_Sto, PR_Inf" & _
"ermitaConiuge_Ist, PR_InfermitaConiuge_Presi, PR_InfermitaConiuge_Sto, PR_L104_Is" & _
"t, PR_L104_Presi, PR_L104_Sto, PR_Lutto_Presi, PR_Lutto_Sto, PR_MalBambino03_Pres" & _
"i, PR_MalBambino03_Sto, PR_MalBambino48_Ist, PR_MalBambino48_Presi, PR_MalBambino" & _
"48_Sto, PR_Matrimonio_Presi, PR_Matrimonio_Sto, PR_NascPerso_Ist, PR_NascPerso_Pr" & _
"esi, PR_NascPerso_Sto, PR_NascPersoHH_Ist, PR_NascPersoHH_Presi, PR_NascPersoHH_S" & _
"to, PR_Sindacale_Presi, PR_Sindacale_Sto, PR_Vari_Presi, PR_Vari_Sto, Recupero_In" & _
"izio, Recupero_Maturato, Recupero_Preso, Recupero_PresoCNG, Recupero_PresoCNM, St" & _
"raordinario_PresoCNA, Valido_Al, Valido_Dal, PR_InfermitaConiugeHH_Ist, PR_Infermi" & _
"taConiugeHH_Presi, PR_InfermitaConiugeHH_Sto, PR_L104S_Ist, PR_L104S_Presi, PR_L1" & _
"04S_Sto) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
"?, ?, ?, ?, ?)"
    OleDbInsertCommand12.Connection = dcDBOverTime
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CM_Presi", OleDb.OleDbType.SmallInt, 0, "CM_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CM_Sto", OleDb.OleDbType.SmallInt, 0, "CM_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Inizio"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Inizio"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_ResiduoPAS", OleDb.OleDbType.[Boolean], 2, "COAC_ResiduoPAS"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAP_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Inizio"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAP_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("COAP_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CORX_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Inizio"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CORX_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CORX_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CORX_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CP_Presi", OleDb.OleDbType.SmallInt, 0, "CP_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("CP_Sto", OleDb.OleDbType.SmallInt, 0, "CP_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("FSAC_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Inizio"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("FSAC_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("FSAC_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("FSAC_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "FSAC_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("IDDipendente", OleDb.OleDbType.[Integer], 0, "IDDipendente"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Infortunio_Presi", OleDb.OleDbType.SmallInt, 0, "Infortunio_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Infortunio_Sto", OleDb.OleDbType.SmallInt, 0, "Infortunio_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Malattia_Presi", OleDb.OleDbType.SmallInt, 0, "Malattia_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Malattia_Sto", OleDb.OleDbType.SmallInt, 0, "Malattia_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("OreDaDare_Inizio", OleDb.OleDbType.VarWChar, 7, "OreDaDare_Inizio"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("OreDaDare_Maturato", OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PBrevi_Ist", OleDb.OleDbType.VarWChar, 5, "PBrevi_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PBrevi_Presi", OleDb.OleDbType.VarWChar, 5, "PBrevi_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PBrevi_Sto", OleDb.OleDbType.VarWChar, 5, "PBrevi_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_AggProf_Ist", OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_AggProf_Presi", OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_AggProf_Sto", OleDb.OleDbType.VarWChar, 6, "PR_AggProf_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_ConcEsame_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_ConcEsame_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_ConcEsame_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_ConcEsame_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_CorsoAgg_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_CorsoAgg_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_CorsoAgg_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_CorsoAgg_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_H150_Ist", OleDb.OleDbType.VarWChar, 6, "PR_H150_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_H150_Presi", OleDb.OleDbType.VarWChar, 6, "PR_H150_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_H150_Sto", OleDb.OleDbType.VarWChar, 6, "PR_H150_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_InfermitaConiuge_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_InfermitaConiuge_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_InfermitaConiuge_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_InfermitaConiuge_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_L104_Ist", OleDb.OleDbType.VarWChar, 6, "PR_L104_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_L104_Presi", OleDb.OleDbType.VarWChar, 6, "PR_L104_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_L104_Sto", OleDb.OleDbType.VarWChar, 6, "PR_L104_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Lutto_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Lutto_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Lutto_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_MalBambino03_Presi", OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_MalBambino03_Sto", OleDb.OleDbType.SmallInt, 0, "PR_MalBambino03_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_MalBambino48_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_MalBambino48_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_MalBambino48_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_MalBambino48_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Matrimonio_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Matrimonio_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_Matrimonio_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_NascPerso_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_NascPerso_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_NascPerso_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "PR_NascPerso_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_NascPersoHH_Ist", OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_NascPersoHH_Presi", OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_NascPersoHH_Sto", OleDb.OleDbType.VarWChar, 5, "PR_NascPersoHH_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Sindacale_Presi", OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Sindacale_Sto", OleDb.OleDbType.VarWChar, 6, "PR_Sindacale_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Vari_Presi", OleDb.OleDbType.VarWChar, 6, "PR_Vari_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_Vari_Sto", OleDb.OleDbType.VarWChar, 6, "PR_Vari_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Recupero_Inizio", OleDb.OleDbType.VarWChar, 7, "Recupero_Inizio"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Recupero_Maturato", OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Recupero_Preso", OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Recupero_PresoCNG", OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Recupero_PresoCNM", OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Straordinario_PresoCNA", OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Valido_Al", OleDb.OleDbType.DBDate, 0, "Valido_Al"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("Valido_Dal", OleDb.OleDbType.DBDate, 0, "Valido_Dal"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_InfermitaConiugeHH_Ist", OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_InfermitaConiugeHH_Presi", OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_InfermitaConiugeHH_Sto", OleDb.OleDbType.VarWChar, 6, "PR_InfermitaConiugeHH_Sto"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_L104S_Ist", OleDb.OleDbType.VarWChar, 6, "PR_L104S_Ist"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_L104S_Presi", OleDb.OleDbType.VarWChar, 6, "PR_L104S_Presi"))
    OleDbInsertCommand12.Parameters.Add(New OleDb.OleDbParameter("PR_L104S_Sto", OleDb.OleDbType.VarWChar, 6, "PR_L104S_Sto"))
    '
    'OleDbUpdateCommand12
    '
    OleDbUpdateCommand12.CommandText = "UPDATE R_Contatori SET CM_Presi = ?, CM_Sto = ?, COA_Inizio = ?, COA_Ist = ?, COA" & _
"_Presi = ?, COA_Sto = ?, COAC_Inizio = ?, COAC_Ist = ?, COAC_Presi = ?, COAC_Resi" & _
"duoPAS = ?, COAC_Sto = ?, COAP_Inizio = ?, COAP_Presi = ?, COAP_Sto = ?, CORX_Ini" & _
"zio = ?, CORX_Ist = ?, CORX_Presi = ?, CORX_Sto = ?, CP_Presi = ?, CP_Sto = ?, FS" & _
"AC_Inizio = ?, FSAC_Ist = ?, FSAC_Presi = ?, FSAC_Sto = ?, IDDipendente = ?, Infor" & _
"tunio_Presi = ?, Infortunio_Sto = ?, Malattia_Presi = ?, Malattia_Sto = ?, OreDaD" & _
"are_Inizio = ?, OreDaDare_Maturato = ?, PBrevi_Ist = ?, PBrevi_Presi = ?, PBrevi_" & _
"Sto = ?, PR_AggProf_Ist = ?, PR_AggProf_Presi = ?, PR_AggProf_Sto = ?, PR_ConcEsa" & _
"me_Ist = ?, PR_ConcEsame_Presi = ?, PR_ConcEsame_Sto = ?, PR_CorsoAgg_Ist = ?, PR" & _
"_CorsoAgg_Presi = ?, PR_CorsoAgg_Sto = ?, PR_H150_Ist = ?, PR_H150_Presi = ?, PR_H" & _
"150_Sto = ?, PR_InfermitaConiuge_Ist = ?, PR_InfermitaConiuge_Presi = ?, PR_Infer" & _
"mitaConiuge_Sto = ?, PR_L104_Ist = ?, PR_L104_Presi = ?, PR_L104_Sto = ?, PR_Lutt" & _
"o_Presi = ?, PR_Lutto_Sto = ?, PR_MalBambino03_Presi = ?, PR_MalBambino03_Sto = ?" & _
", PR_MalBambino48_Ist = ?, PR_MalBambino48_Presi = ?, PR_MalBambino48_Sto = ?, PR" & _
"_Matrimonio_Presi = ?, PR_Matrimonio_Sto = ?, PR_NascPerso_Ist = ?, PR_NascPerso_" & _
"Presi = ?, PR_NascPerso_Sto = ?, PR_NascPersoHH_Ist = ?, PR_NascPersoHH_Presi = ?" & _
", PR_NascPersoHH_Sto = ?, PR_Sindacale_Presi = ?, PR_Sindacale_Sto = ?, PR_Vari_P" & _
"resi = ?, PR_Vari_Sto = ?, Recupero_Inizio = ?, Recupero_Maturato = ?, Recupero_P" & _
"reso = ?, Recupero_PresoCNG = ?, Recupero_PresoCNM = ?, Straordinario_PresoCNA = " & _
"?, Valido_Al = ?, Valido_Dal = ?, PR_InfermitaConiugeHH_Ist = ?, PR_InfermitaConi" & _
"ugeHH_Presi = ?, PR_InfermitaConiugeHH_Sto = ?, PR_L104S_Ist = ?, PR_L104S_Presi " & _
"= ?, PR_L104S_Sto = ? WHERE (ID = ?)"
    OleDbUpdateCommand12.Connection = dcDBOverTime
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("CM_Presi", OleDb.OleDbType.SmallInt, 0, "CM_Presi"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("CM_Sto", OleDb.OleDbType.SmallInt, 0, "CM_Sto"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Inizio"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Ist"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Presi"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COA_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "COA_Sto"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Inizio"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Ist"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Presi"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_ResiduoPAS", OleDb.OleDbType.[Boolean], 2, "COAC_ResiduoPAS"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAC_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "COAC_Sto"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAP_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Inizio"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAP_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Presi"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("COAP_Sto", OleDb.OleDbType.UnsignedTinyInt, 0, "COAP_Sto"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("CORX_Inizio", OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Inizio"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("CORX_Ist", OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Ist"))
    OleDbUpdateCommand12.Parameters.Add(New OleDb.OleDbParameter("CORX_Presi", OleDb.OleDbType.UnsignedTinyInt, 0, "CORX_Presi"))
    End Sub

#End Region

End Class
