' Imports legacy work-schedule rows from an ODBC source table into the D_SchemaLavoro and
' D_FiltraggioOrario tables, reached through the form's OleDb connection dcDBOverTime. Source rows
' are read in Nominativo order, and any row whose Nominativo is null is skipped. For every other
' row, the name is resolved to an employee ID, and the source columns decide a count type
' (Conteggio) and a shift option (Turno). One schema row is inserted first, then one filtering row
' linked to it through the identity value the first insert generated. Both INSERT commands are
' built once with positional parameters and refilled for every row. Form checkboxes adjust some
' values, a label shows progress, and any exception stops the import with a message box.
#Region " Imports "

Imports System.Data.OleDb
Imports Microsoft.Data.Odbc
Imports C1.Common
Imports C1.Win.C1Input

#End Region

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

#Region " Importazione Schemi di Lavoro 'old-style' "

    ''' <summary>
    ''' Converts every row of the source table named by sTabella. The name is concatenated straight
    ''' into the SELECT, so it must be an existing table in the ODBC source that has the columns
    ''' read below (Nominativo, TipoCalcol, CCoT5, RP_*, OrarioLavO/M, PausaPranz, the M_/P_/N_
    ''' ranges and others). The exact value "Medico" switches the Conteggio and indicator logic to
    ''' the medical branches. The method returns nothing; its effect is the inserted rows and the
    ''' progress label.
    ''' </summary>
    Private Sub ImportSchemiLavoro(ByVal sTabella As String)

        ' dbOverTime is local to this method and is the source side. dcDBOverTime is the
        ' form-level target connection, shared by every OleDb command built here, including the
        ' identity lookup.
        Dim dbOverTime As OdbcConnection
        ' cmd and cmdFiltra are created once before the loop and reused for every source row.
        ' cmdValidità is created again for each row.
        Dim cmd, cmdValidità, cmdFiltra As System.Data.OleDb.OleDbCommand
        Dim cmdAccess As OdbcCommand
        Dim drSchemi As OdbcDataReader
        Dim drAmministrazione As OleDbDataReader
        ' Contatore counts only the rows that were actually converted, meaning those with a
        ' non-null Nominativo. Its value is what lblAvanzamento shows.
        Dim Contatore As Integer
        ' Turno ends up in OpzioneNS and in several indicator letters. Conteggio ends up in
        ' IDConteggio and chooses the schema data and several branches. Both are reset at the
        ' start of each row.
        Dim Turno As Byte, Conteggio As Integer

        Try

            'opera su database access
            Dim dbAccess As String = "DSN=MS xBase Personal;"
            ' The source connection is opened before the target. If either Open fails, Catch shows
            ' the message and Finally still closes whatever was assigned.
            dbOverTime = New OdbcConnection(dbAccess)
            dbOverTime.Open()

            'opera su database Sql Server
            dcDBOverTime.Open()

            'apre le query per gli schemi di lavoro
            Dim SqlStr As String = "SELECT * FROM " & sTabella & " ORDER BY Nominativo"
            ' The source reader stays open on dbOverTime for the whole loop, while every write
            ' goes through dcDBOverTime. Because of ORDER BY Nominativo, rows are inserted in name
            ' order.
            cmdAccess = New OdbcCommand(SqlStr, dbOverTime)
            drSchemi = cmdAccess.ExecuteReader

            'insert query per D_SchemaLavoro
            SqlStr = "INSERT INTO D_SchemaLavoro(Categoria, F1_ApplicaGiorno, F1_ApplicaTurno, F1_Entrata, " & _
                                "F1_OreDovute, F1_Uscita, F2_ApplicaGiorno, F2_ApplicaTurno, F2_Entrata, F2_OreDovute, " & _
                                "F2_Uscita, F3_ApplicaGiorno, F3_ApplicaTurno, F3_Entrata, F3_OreDovute, " & _
                                "F3_Uscita, F4_ApplicaGiorno, F4_ApplicaTurno, F4_Entrata, F4_OreDovute, " & _
                                "F4_Uscita, Guardia_EntrataDF, Guardia_EntrataLS, Guardia_UscitaDF, " & _
                                "Guardia_UscitaLS, IDConteggio, IDContratto, IDDipendente, Ind_Altre, " & _
                                "Ind_Art44, Ind_SalAcc, OpzioneNS, PartTime, PP_Minima, PP_TogliDopo, " & _
                                "PP_Totale, REMP_ApplicaGiorno, Reperibilita_EntrataDF, " & _
                                "Reperibilita_EntrataLV, Reperibilita_EntrataS, Reperibilita_UscitaDF, " & _
                                "Reperibilita_UscitaLV, Reperibilita_UscitaS, RX, StrInRecAutoM, " & _
                                "StrInRecCompNegG, StrInRecCompNegM, StrMaxGiornaliero, StrMaxMensile_G, " & _
                                "StrMaxMensile_I, StrMaxMensile_R, StrMaxRecuperabile_G, StrMaxRecuperabile_I, " & _
                                "StrMaxRecuperabile_R, StrMinGiornaliero, StrMMaxRecAuto, StrMMinRecAuto, " & _
                                "StrOffSetRecupero_G, StrOffSetRecupero_I, StrOffSetRecupero_R, Valido_Al, " & _
                                "Valido_Dal) " & _
                            "VALUES (" & _
                                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                "?, ?)"
            ' OleDb binds "?" placeholders by position, not by name. The 62 Parameters.Add calls
            ' below must therefore stay in the same order as the 62 columns in the INSERT list.
            ' The names are used only for the Parameters("...") lookups inside the loop. A new
            ' column has to be added at the same position in the column list, the VALUES list and
            ' these calls.
            cmd = New OleDbCommand(SqlStr, dcDBOverTime)
            'parametri merge schemi
            cmd.Parameters.Add(New OleDbParameter("Categoria", OleDbType.VarWChar, 5, "Categoria")) '1
            ' The VarWChar sizes match the strings built in the loop: 7 characters for
            ' ApplicaGiorno (one letter per weekday), 10 for Ind_Art44, 9 for Ind_SalAcc, 6 for
            ' Ind_Altre, and 5 for hh:mm times.
            cmd.Parameters.Add(New OleDbParameter("F1_ApplicaGiorno", OleDbType.VarWChar, 7, "F1_ApplicaGiorno")) 'DEFAULT('DDDDDDD')
            cmd.Parameters.Add(New OleDbParameter("F1_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("F1_Entrata", OleDbType.VarWChar, 5, "F1_Entrata"))
            cmd.Parameters.Add(New OleDbParameter("F1_OreDovute", OleDbType.VarWChar, 5, "F1_OreDovute"))
            cmd.Parameters.Add(New OleDbParameter("F1_Uscita", OleDbType.VarWChar, 5, "F1_Uscita"))
            cmd.Parameters.Add(New OleDbParameter("F2_ApplicaGiorno", OleDbType.VarWChar, 7, "F2_ApplicaGiorno")) 'DEFAULT('DDDDDDD')
            cmd.Parameters.Add(New OleDbParameter("F2_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("F2_Entrata", OleDbType.VarWChar, 5, "F2_Entrata"))
            cmd.Parameters.Add(New OleDbParameter("F2_OreDovute", OleDbType.VarWChar, 5, "F2_OreDovute"))
            cmd.Parameters.Add(New OleDbParameter("F2_Uscita", OleDbType.VarWChar, 5, "F2_Uscita"))
            cmd.Parameters.Add(New OleDbParameter("F3_ApplicaGiorno", OleDbType.VarWChar, 7, "F3_ApplicaGiorno")) 'DEFAULT('DDDDDDD')
            cmd.Parameters.Add(New OleDbParameter("F3_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("F3_Entrata", OleDbType.VarWChar, 5, "F3_Entrata"))
            cmd.Parameters.Add(New OleDbParameter("F3_OreDovute", OleDbType.VarWChar, 5, "F3_OreDovute"))
            cmd.Parameters.Add(New OleDbParameter("F3_Uscita", OleDbType.VarWChar, 5, "F3_Uscita"))
            cmd.Parameters.Add(New OleDbParameter("F4_ApplicaGiorno", OleDbType.VarWChar, 7, "F4_ApplicaGiorno")) 'DEFAULT('DDDDDDD')
            cmd.Parameters.Add(New OleDbParameter("F4_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("F4_Entrata", OleDbType.VarWChar, 5, "F4_Entrata"))
            cmd.Parameters.Add(New OleDbParameter("F4_OreDovute", OleDbType.VarWChar, 5, "F4_OreDovute")) '20
            cmd.Parameters.Add(New OleDbParameter("F4_Uscita", OleDbType.VarWChar, 5, "F4_Uscita"))
            cmd.Parameters.Add(New OleDbParameter("Guardia_EntrataDF", OleDbType.VarWChar, 5, "Guardia_EntrataDF")) 'DEFAULT('')
            cmd.Parameters.Add(New OleDbParameter("Guardia_EntrataLS", OleDbType.VarWChar, 5, "Guardia_EntrataLS")) 'DEFAULT('')
            cmd.Parameters.Add(New OleDbParameter("Guardia_UscitaDF", OleDbType.VarWChar, 5, "Guardia_UscitaDF")) 'DEFAULT('')
            cmd.Parameters.Add(New OleDbParameter("Guardia_UscitaLS", OleDbType.VarWChar, 5, "Guardia_UscitaLS")) 'DEFAULT('')
            ' IDConteggio receives Conteggio and IDContratto receives the contract chosen from
            ' Gruppo. IDDipendente receives the ID resolved from the name.
            cmd.Parameters.Add(New OleDbParameter("IDConteggio", OleDbType.Integer, 0, "IDConteggio"))
            cmd.Parameters.Add(New OleDbParameter("IDContratto", OleDbType.UnsignedTinyInt, 0, "IDContratto"))
            cmd.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmd.Parameters.Add(New OleDbParameter("Ind_Altre", OleDbType.VarWChar, 6, "Ind_Altre")) 'DEFAULT('DDDDDD')
            cmd.Parameters.Add(New OleDbParameter("Ind_Art44", OleDbType.VarWChar, 10, "Ind_Art44")) 'DEFAULT('DDDDDDDDDD')
            cmd.Parameters.Add(New OleDbParameter("Ind_SalAcc", OleDbType.VarWChar, 9, "Ind_SalAcc")) 'DEFAULT('DDDDDDDDD')
            cmd.Parameters.Add(New OleDbParameter("OpzioneNS", OleDbType.UnsignedTinyInt, 0, "OpzioneNS"))
            cmd.Parameters.Add(New OleDbParameter("PartTime", OleDbType.UnsignedTinyInt, 0, "PartTime"))
            cmd.Parameters.Add(New OleDbParameter("PP_Minima", OleDbType.VarWChar, 5, "PP_Minima"))
            cmd.Parameters.Add(New OleDbParameter("PP_TogliDopo", OleDbType.VarWChar, 5, "PP_TogliDopo"))
            cmd.Parameters.Add(New OleDbParameter("PP_Totale", OleDbType.VarWChar, 5, "PP_Totale"))
            cmd.Parameters.Add(New OleDbParameter("REMP_ApplicaGiorno", OleDbType.VarWChar, 7, "REMP_ApplicaGiorno"))
            cmd.Parameters.Add(New OleDbParameter("Reperibilita_EntrataDF", OleDbType.VarWChar, 5, "Reperibilita_EntrataDF"))
            cmd.Parameters.Add(New OleDbParameter("Reperibilita_EntrataLV", OleDbType.VarWChar, 5, "Reperibilita_EntrataLV"))
            cmd.Parameters.Add(New OleDbParameter("Reperibilita_EntrataS", OleDbType.VarWChar, 5, "Reperibilita_EntrataS"))
            cmd.Parameters.Add(New OleDbParameter("Reperibilita_UscitaDF", OleDbType.VarWChar, 5, "Reperibilita_UscitaDF"))
            cmd.Parameters.Add(New OleDbParameter("Reperibilita_UscitaLV", OleDbType.VarWChar, 5, "Reperibilita_UscitaLV"))
            cmd.Parameters.Add(New OleDbParameter("Reperibilita_UscitaS", OleDbType.VarWChar, 5, "Reperibilita_UscitaS"))
            cmd.Parameters.Add(New OleDbParameter("RX", OleDbType.VarWChar, 5, "RX"))
            ' Each Boolean flag is filled from the DetDatiSchemaLavoro result (Schema(42), 43, 53,
            ' 54, 55) or, for StrMMinRecAuto, forced to True by chkStrMinGiornaliero.
            cmd.Parameters.Add(New OleDbParameter("StrInRecAutoM", OleDbType.Boolean, 2, "StrInRecAutoM"))
            cmd.Parameters.Add(New OleDbParameter("StrInRecCompNegG", OleDbType.Boolean, 2, "StrInRecCompNegG"))
            cmd.Parameters.Add(New OleDbParameter("StrInRecCompNegM", OleDbType.Boolean, 2, "StrInRecCompNegM"))
            cmd.Parameters.Add(New OleDbParameter("StrMaxGiornaliero", OleDbType.VarWChar, 5, "StrMaxGiornaliero"))
            ' These UnsignedTinyInt values must fit 0 to 255. StrMaxMensile_I takes Strautoriz as
            ' is, and StrMaxRecuperabile_I takes twice that value.
            cmd.Parameters.Add(New OleDbParameter("StrMaxMensile_G", OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_G")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrMaxMensile_I", OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_I")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrMaxMensile_R", OleDbType.UnsignedTinyInt, 0, "StrMaxMensile_R")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrMaxRecuperabile_G", OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_G")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrMaxRecuperabile_I", OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_I")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrMaxRecuperabile_R", OleDbType.UnsignedTinyInt, 0, "StrMaxRecuperabile_R")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrMinGiornaliero", OleDbType.VarWChar, 5, "StrMinGiornaliero"))
            cmd.Parameters.Add(New OleDbParameter("StrMMaxRecAuto", OleDbType.Boolean, 2, "StrMMaxRecAuto")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrMMinRecAuto", OleDbType.Boolean, 2, "StrMMinRecAuto")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrOffSetRecupero_G", OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_G")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrOffSetRecupero_I", OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_I")) 'DEFAULT(0)
            cmd.Parameters.Add(New OleDbParameter("StrOffSetRecupero_R", OleDbType.UnsignedTinyInt, 0, "StrOffSetRecupero_R")) 'DEFAULT(0)
            ' Both dates are filled with DateSerial values in the loop.
            cmd.Parameters.Add(New OleDbParameter("Valido_Al", OleDbType.DBDate, 0, "Valido_Al"))
            cmd.Parameters.Add(New OleDbParameter("Valido_Dal", OleDbType.DBDate, 0, "Valido_Dal"))

            'insert query per D_FiltraggioOrario
            SqlStr = "INSERT INTO D_FiltraggioOrario(F1_ApplicaMansione, F1_ApplicaTurno, F1_Entrata1, " & _
                               "F1_Entrata2, F1_EntrataAuto, F1_EntrataFiltrata, F1_Totale1, " & _
                               "F1_Totale2, F1_TotaleFiltrato, F1_Uscita1, F1_Uscita2, " & _
                               "F1_UscitaAuto, F1_UscitaFiltrata, F2_ApplicaMansione, F2_ApplicaTurno, " & _
                               "F2_Entrata1, F2_Entrata2, F2_EntrataAuto, F2_EntrataFiltrata, " & _
                               "F2_Totale1, F2_Totale2, F2_TotaleFiltrato, F2_Uscita1, F2_Uscita2, " & _
                               "F2_UscitaAuto, F2_UscitaFiltrata, F3_ApplicaMansione, F3_ApplicaTurno, " & _
                               "F3_Entrata1, F3_Entrata2, F3_EntrataAuto, F3_EntrataFiltrata, " & _
                               "F3_Totale1, F3_Totale2, F3_TotaleFiltrato, F3_Uscita1, F3_Uscita2, " & _
                               "F3_UscitaAuto, F3_UscitaFiltrata, F4_ApplicaMansione, F4_ApplicaTurno, " & _
                               "F4_Entrata1, F4_Entrata2, F4_EntrataAuto, F4_EntrataFiltrata, " & _
                               "F4_Totale1, F4_Totale2, F4_TotaleFiltrato, F4_Uscita1, F4_Uscita2, " & _
                               "F4_UscitaAuto, F4_UscitaFiltrata, IDDipendente, IDSchemaLavoro) " & _
                "VALUES (" & _
                       "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                       "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                       "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                       "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                       "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                       "?, ?, ?, ?)"
            ' The same positional rule applies here. There are 54 placeholders and 54 parameters,
            ' made of four blocks of 13 (F1 to F4) followed by IDDipendente and IDSchemaLavoro.
            cmdFiltra = New OleDbCommand(SqlStr, dcDBOverTime)
            'parametri merge schemi
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_ApplicaMansione", OleDbType.UnsignedTinyInt, 0, "F1_ApplicaMansione"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F1_ApplicaTurno"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_Entrata1", OleDbType.VarWChar, 5, "F1_Entrata1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_Entrata2", OleDbType.VarWChar, 5, "F1_Entrata2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_EntrataAuto", OleDbType.VarWChar, 5, "F1_EntrataAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_EntrataFiltrata", OleDbType.VarWChar, 5, "F1_EntrataFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_Totale1", OleDbType.VarWChar, 5, "F1_Totale1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_Totale2", OleDbType.VarWChar, 5, "F1_Totale2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_TotaleFiltrato", OleDbType.VarWChar, 5, "F1_TotaleFiltrato"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_Uscita1", OleDbType.VarWChar, 5, "F1_Uscita1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_Uscita2", OleDbType.VarWChar, 5, "F1_Uscita2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_UscitaAuto", OleDbType.VarWChar, 5, "F1_UscitaAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F1_UscitaFiltrata", OleDbType.VarWChar, 5, "F1_UscitaFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_ApplicaMansione", OleDbType.UnsignedTinyInt, 0, "F2_ApplicaMansione"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F2_ApplicaTurno"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_Entrata1", OleDbType.VarWChar, 5, "F2_Entrata1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_Entrata2", OleDbType.VarWChar, 5, "F2_Entrata2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_EntrataAuto", OleDbType.VarWChar, 5, "F2_EntrataAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_EntrataFiltrata", OleDbType.VarWChar, 5, "F2_EntrataFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_Totale1", OleDbType.VarWChar, 5, "F2_Totale1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_Totale2", OleDbType.VarWChar, 5, "F2_Totale2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_TotaleFiltrato", OleDbType.VarWChar, 5, "F2_TotaleFiltrato"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_Uscita1", OleDbType.VarWChar, 5, "F2_Uscita1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_Uscita2", OleDbType.VarWChar, 5, "F2_Uscita2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_UscitaAuto", OleDbType.VarWChar, 5, "F2_UscitaAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F2_UscitaFiltrata", OleDbType.VarWChar, 5, "F2_UscitaFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_ApplicaMansione", OleDbType.UnsignedTinyInt, 0, "F3_ApplicaMansione"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F3_ApplicaTurno"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_Entrata1", OleDbType.VarWChar, 5, "F3_Entrata1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_Entrata2", OleDbType.VarWChar, 5, "F3_Entrata2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_EntrataAuto", OleDbType.VarWChar, 5, "F3_EntrataAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_EntrataFiltrata", OleDbType.VarWChar, 5, "F3_EntrataFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_Totale1", OleDbType.VarWChar, 5, "F3_Totale1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_Totale2", OleDbType.VarWChar, 5, "F3_Totale2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_TotaleFiltrato", OleDbType.VarWChar, 5, "F3_TotaleFiltrato"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_Uscita1", OleDbType.VarWChar, 5, "F3_Uscita1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_Uscita2", OleDbType.VarWChar, 5, "F3_Uscita2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_UscitaAuto", OleDbType.VarWChar, 5, "F3_UscitaAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F3_UscitaFiltrata", OleDbType.VarWChar, 5, "F3_UscitaFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_ApplicaMansione", OleDbType.UnsignedTinyInt, 0, "F4_ApplicaMansione"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_ApplicaTurno", OleDbType.UnsignedTinyInt, 0, "F4_ApplicaTurno"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_Entrata1", OleDbType.VarWChar, 5, "F4_Entrata1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_Entrata2", OleDbType.VarWChar, 5, "F4_Entrata2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_EntrataAuto", OleDbType.VarWChar, 5, "F4_EntrataAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_EntrataFiltrata", OleDbType.VarWChar, 5, "F4_EntrataFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_Totale1", OleDbType.VarWChar, 5, "F4_Totale1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_Totale2", OleDbType.VarWChar, 5, "F4_Totale2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_TotaleFiltrato", OleDbType.VarWChar, 5, "F4_TotaleFiltrato"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_Uscita1", OleDbType.VarWChar, 5, "F4_Uscita1"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_Uscita2", OleDbType.VarWChar, 5, "F4_Uscita2"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_UscitaAuto", OleDbType.VarWChar, 5, "F4_UscitaAuto"))
            cmdFiltra.Parameters.Add(New OleDbParameter("F4_UscitaFiltrata", OleDbType.VarWChar, 5, "F4_UscitaFiltrata"))
            cmdFiltra.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmdFiltra.Parameters.Add(New OleDbParameter("IDSchemaLavoro", OleDbType.Integer, 0, "IDSchemaLavoro"))

            ' Contatore starts at 0 for each call, so the label counts only this import.
            Contatore = 0
            ' Each Read moves to the next source row. When a row's Nominativo is null, nothing is
            ' inserted for it and it is not counted.
            While drSchemi.Read

                'prepara indice e nominativo dipendente
                If drSchemi("Nominativo") IsNot DBNull.Value Then

                    ' Nominativo must contain a space. The split is at the first space: the text
                    ' before it becomes the surname and the rest the first name. For "A B C" that
                    ' gives surname "a" and name "b c" before InizialeMaiuscola. Without a space,
                    ' the whole value is the surname and the first name is empty.
                    Dim Pos As Integer = DirectCast(drSchemi("Nominativo"), String).IndexOf(" ")
                    Dim CognDipendente As String = If(Pos >= 0, DirectCast(drSchemi("Nominativo"), String).Substring(0, Pos), DirectCast(drSchemi("Nominativo"), String)).ToLower

                    CognDipendente = InizialeMaiuscola(CognDipendente)

                    ' A trailing space, as in "ROSSI ", gives Pos at the last character.
                    ' Substring(Pos + 1) is then empty, so the empty-name check below skips
                    ' InizialeMaiuscola.
                    Dim NomeDipendente As String = If(Pos >= 0, DirectCast(drSchemi("Nominativo"), String).Substring(Pos + 1), "").ToLower

                    If NomeDipendente <> "" Then NomeDipendente = InizialeMaiuscola(NomeDipendente)

                    ' IDDip, found from surname and name in the target database, is the key for
                    ' the D_Amministrazione lookup and for the IDDipendente column of both
                    ' inserts.
                    Dim IDDip As Integer = DetNominativoToIDDipendente(dcDBOverTime, CognDipendente, NomeDipendente)

                    'determina Turno (VarGlobaliApp) + NS(per schemi AggNS)
                    Turno = 0
                    Conteggio = 0

                    ' The day masks are built here only for Conteggio 3, 4 and 5; every other
                    ' Conteggio takes them from Schema. The six F4 times stay empty unless
                    ' TipoCalcol is "T.S".
                    Dim GiorniF2 As String = ""
                    Dim GiorniF1 As String = ""
                    Dim F4EntrataLV As String = ""
                    Dim F4EntrataS As String = ""
                    Dim F4EntrataDF As String = ""
                    Dim F4UscitaLV As String = ""
                    Dim F4UscitaS As String = ""
                    Dim F4UscitaDF As String = ""
                    'determina gruppo conteggio su assunzione
                    cmdValidità = New OleDbCommand("SELECT * From D_Amministrazione Where IDDipendente = ?", _
                                dcDBOverTime)
                    cmdValidità.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer)).Value = IDDip
                    drAmministrazione = cmdValidità.ExecuteReader
                    drAmministrazione.Read()
                    ' Gruppo comes from IDProfessione of that first row. Its only use is choosing
                    ' IDContratto further down.
                    Dim Gruppo As Byte = drAmministrazione("IDProfessione")
                    ' The reader is closed right after the single value is taken, before the
                    ' inserts run on the same connection.
                    drAmministrazione.Close()

                    ' Conteggio is declared outside the loop and only the branches below assign
                    ' it. A TipoCalcol not listed here leaves it at 0. Turno and Conteggio are
                    ' reset to 0 above, so they do not carry
                    ' over.
                    If sTabella <> "Medico" Then
                        'imposta automaticamente il conteggio in base al tipo di calcolo
                        If drSchemi("TipoCalcol") Is DBNull.Value Then
                            'CALCOLO ORDINARIO
                            If drSchemi("CCoT5") Is DBNull.Value Then
                                ' For the first five TipoCalcol cases (null, "INF", "AG.", "T.S",
                                ' "MEO"), a null CCoT5 gives 1, 9, 8, 1 and 10 respectively. A
                                ' non-null CCoT5 gives 4 in all five. These cases leave Turno at
                                ' 0.
                                Conteggio = 1
                            Else
                                Conteggio = 4
                            End If
                        ElseIf drSchemi("TipoCalcol") = "INF" Then
                            'CALCOLO INFERMIERI AOE 1 GUARDIA 2,5 GIORNI 1
                            If drSchemi("CCoT5") Is DBNull.Value Then
                                Conteggio = 9
                            Else
                                Conteggio = 4
                            End If
                        ElseIf drSchemi("TipoCalcol") = "AG." Then
                            'AOE AGGIUNTIVA
                            If drSchemi("CCoT5") Is DBNull.Value Then
                                Conteggio = 8
                            Else
                                Conteggio = 4
                            End If
                        ElseIf drSchemi("TipoCalcol") = "T.S" Then
                            'ORDINARIO + GUARDIA SEGUITA 1 GIORNO
                            If drSchemi("CCoT5") Is DBNull.Value Then
                                Conteggio = 1
                            Else
                                Conteggio = 4
                            End If
                            ' "T.S" is the only branch that fills the reperibility times. They go
                            ' to the Reperibilita_* columns, and a non-empty F4EntrataLV later
                            ' sets StrMaxMensile_R to 100.
                            F4EntrataLV = "19:00" : F4UscitaLV = "07:00"
                            F4EntrataS = "13:00" : F4UscitaS = "07:00"
                            F4EntrataDF = "07:01" : F4UscitaDF = "07:00"
                        ElseIf drSchemi("TipoCalcol") = "MEO" Then
                            'MEDICO SPECIALIZZANDO AOE
                            If drSchemi("CCoT5") Is DBNull.Value Then
                                Conteggio = 10
                            Else
                                Conteggio = 4
                            End If
                        ElseIf drSchemi("TipoCalcol") = "NS1" Then
                            'NS1
                            Conteggio = 1
                            ' Each NS branch sets Turno to the digit in its code (NS1 gives 1, NS8
                            ' gives 8) and does not look at CCoT5. The Conteggio values are 1, 3,
                            ' 2 or 7, 4, 5 and 3 for NS1, NS2, NS3, NS4, NS5 and NS8.
                            Turno = 1
                        ElseIf drSchemi("TipoCalcol") = "NS2" Then
                            'NS2
                            Conteggio = 3
                            Turno = 2
                        ElseIf drSchemi("TipoCalcol") = "NS3" Then
                            'NS3
                            If drSchemi("CCo2") Is DBNull.Value Then
                                ' NS3 looks at CCo2 instead. A null CCo2 gives 2 and a non-null
                                ' one gives 7. Conteggio 7 with Turno 3 later turns the fifth
                                ' letter of Ind_Altre into "A".
                                Conteggio = 2
                            Else
                                Conteggio = 7
                            End If
                            Turno = 3
                        ElseIf drSchemi("TipoCalcol") = "NS4" Then
                            'NS4
                            Conteggio = 4
                            Turno = 4
                        ElseIf drSchemi("TipoCalcol") = "NS5" Then
                            'NS5
                            Conteggio = 5
                            Turno = 5
                        ElseIf drSchemi("TipoCalcol") = "NS8" Then
                            'NS8
                            Conteggio = 3
                            Turno = 8
                        End If
                    Else
                        ' In the Medico branch, Turno stays 0. Conteggio is 11 only when Qualifica
                        ' starts with "SPEC"; a null or any other Qualifica gives 10.
                        If drSchemi("Qualifica") Is DBNull.Value Then
                            'Medico interno/Contratto determinato
                            Conteggio = 10
                        ElseIf Strings.Left(drSchemi("Qualifica"), 4) = "SPEC" Then
                            'Medico borsista
                            Conteggio = 11
                        Else
                            'Medico interno
                            Conteggio = 10
                        End If
                    End If

                    ' Every one of cmd's 62 parameters is assigned on each pass between here and
                    ' the insert, so no value from the previous row survives. A new parameter must
                    ' likewise be set on every path.
                    cmd.Parameters("IDDipendente").Value = IDDip

                    'setta validità schema 1/1/1993 -> 31/12/10 anni
                    cmd.Parameters("Valido_Dal").Value = DateSerial(1993, 1, 1)
                    ' Valido_Dal is a fixed DateSerial value. Valido_Al is 31 December ten years
                    ' after the current year, so a run in year Y gives 31 December of Y+10.
                    cmd.Parameters("Valido_Al").Value = DateSerial(Now.Year + 10, 12, 31)

                    'setta contratto e conteggio
                    cmd.Parameters("IDContratto").Value = _
                        IIf(Gruppo = 1, ModVarGlobaliApp.Contratto.Docente_TP, _
                                        IIf(Gruppo = 2, ModVarGlobaliApp.Contratto.NonDocente_Fisso, _
                                                        ModVarGlobaliApp.Contratto.Specializzando_Borsa))

                    ' IDContratto above depends only on Gruppo: 1 gives Docente_TP, 2 gives
                    ' NonDocente_Fisso, and any other value gives Specializzando_Borsa.
                    ' IDConteggio takes Conteggio directly, which is 0 when TipoCalcol matched no
                    ' branch.
                    cmd.Parameters("IDConteggio").Value = Conteggio

                    'setta opzione NS predefinita nello schema
                    cmd.Parameters("OpzioneNS").Value = Turno

                    'setta schema lavoro a parte
                    Dim Schema As Object() = DetDatiSchemaLavoro(Conteggio, Turno)

                    ' Schema holds what DetDatiSchemaLavoro(Conteggio, Turno) returned. As read
                    ' below, indices 0 to 19 are four bands of five values each (entry, exit,
                    ' hours due, shift, day mask), and indices 21, 41, 42, 43, 53, 54 and 55 are
                    ' also read. The array therefore needs at least 56 elements.
                    Select Case Conteggio
                        ' A weekday whose RP_ column is "S" gets "A" in GiorniF2 and "D" in
                        ' GiorniF1. Any other value, including null, gives the reverse. For
                        ' example, RP_Lun = "S" with every other day not "S" gives GiorniF2
                        ' "ADDDDDD" and GiorniF1 "DAAAADD". Saturday and Sunday are "D" in both
                        ' masks, and both masks always have 7 letters.
                        Case 3, 4, 5
                            'SET F1_ApplicaGiorno, F2_ApplicaGiorno

                            If drSchemi("RP_Lun") IsNot DBNull.Value Then
                                If drSchemi("RP_Lun") = "S" Then
                                    GiorniF2 = GiorniF2 & "A"
                                    GiorniF1 = GiorniF1 & "D"
                                Else
                                    GiorniF2 = GiorniF2 & "D"
                                    GiorniF1 = GiorniF1 & "A"
                                End If
                            Else
                                GiorniF2 = GiorniF2 & "D"
                                GiorniF1 = GiorniF1 & "A"
                            End If

                            If drSchemi("RP_Mar") IsNot DBNull.Value Then
                                If drSchemi("RP_Mar") = "S" Then
                                    GiorniF2 = GiorniF2 & "A"
                                    GiorniF1 = GiorniF1 & "D"
                                Else
                                    GiorniF2 = GiorniF2 & "D"
                                    GiorniF1 = GiorniF1 & "A"
                                End If
                            Else
                                GiorniF2 = GiorniF2 & "D"
                                GiorniF1 = GiorniF1 & "A"
                            End If

                            If drSchemi("RP_Mer") IsNot DBNull.Value Then
                                If drSchemi("RP_Mer") = "S" Then
                                    GiorniF2 = GiorniF2 & "A"
                                    GiorniF1 = GiorniF1 & "D"
                                Else
                                    GiorniF2 = GiorniF2 & "D"
                                    GiorniF1 = GiorniF1 & "A"
                                End If
                            Else
                                GiorniF2 = GiorniF2 & "D"
                                GiorniF1 = GiorniF1 & "A"
                            End If

                            If drSchemi("RP_Gio") IsNot DBNull.Value Then
                                If drSchemi("RP_Gio") = "S" Then
                                    GiorniF2 = GiorniF2 & "A"
                                    GiorniF1 = GiorniF1 & "D"
                                Else
                                    GiorniF2 = GiorniF2 & "D"
                                    GiorniF1 = GiorniF1 & "A"
                                End If
                            Else
                                GiorniF2 = GiorniF2 & "D"
                                GiorniF1 = GiorniF1 & "A"
                            End If

                            If drSchemi("RP_Ven") IsNot DBNull.Value Then
                                If drSchemi("RP_Ven") = "S" Then
                                    GiorniF2 = GiorniF2 & "A"
                                    GiorniF1 = GiorniF1 & "D"
                                Else
                                    GiorniF2 = GiorniF2 & "D"
                                    GiorniF1 = GiorniF1 & "A"
                                End If
                            Else
                                GiorniF2 = GiorniF2 & "D"
                                GiorniF1 = GiorniF1 & "A"
                            End If

                            'sabato e domenica
                            GiorniF2 = GiorniF2 & "DD" : GiorniF1 = GiorniF1 & "DD"

                        ' For every other Conteggio, the F1 and F2 day masks come unchanged from
                        ' Schema(4) and Schema(9).
                        Case Else
                            GiorniF1 = Schema(4) : GiorniF2 = Schema(9)

                    End Select

                    Dim OraEntrata As String, OraUscita As String, OreDovute As String
                    ' Entry, exit and hours come from the source only for Conteggio 1, 2 and 10,
                    ' and only when the daily time is not exactly 6 h 00. For example, OrarioLavO
                    ' 7 and OrarioLavM 12 give MinTotDomanda 432, a fixed entry of "08:00", an
                    ' exit computed from 480 + 432 = 912 minutes, and OreDovute "07:12".
                    If Conteggio = 1 OrElse Conteggio = 2 OrElse _
                            Conteggio = 10 Then
                        If drSchemi("OrarioLavO") <> 6 OrElse drSchemi("OrarioLavM") <> 0 Then
                            Dim MinTotDomanda As Integer = drSchemi("OrarioLavO") * 60 + drSchemi("OrarioLavM")
                            OraEntrata = "08:00"
                            OraUscita = ConvertiMinutiToOre(480 + MinTotDomanda, True)
                            OreDovute = CType(drSchemi("OrarioLavO"), String).PadLeft(2, "0"c) & ":" & _
                                        CType(drSchemi("OrarioLavM"), String).PadLeft(2, "0"c)
                            'Meglio sovrascrivere qui ed evitare giri strani dopo.
                            If DirectCast(Schema(7), String).Trim.Length = 5 Then
                                Schema(7) = OreDovute
                            End If
                        Else
                            ' Exactly 6 h 00 falls through to the Schema values, the same as every
                            ' other Conteggio.
                            OraEntrata = Schema(0)
                            OraUscita = Schema(1)
                            OreDovute = Schema(2)
                        End If
                    Else
                        OraEntrata = Schema(0)
                        OraUscita = Schema(1)
                        OreDovute = Schema(2)
                    End If

                    ' Only F1 uses the times computed above. F2 to F4 read theirs straight from
                    ' Schema. The F1 and F2 day masks come from GiorniF1 and GiorniF2, while F3
                    ' and F4 always take Schema(14) and Schema(19).
                    cmd.Parameters("F1_Entrata").Value = OraEntrata
                    cmd.Parameters("F1_Uscita").Value = OraUscita
                    cmd.Parameters("F1_OreDovute").Value = OreDovute
                    cmd.Parameters("F1_ApplicaTurno").Value = Schema(3)
                    cmd.Parameters("F1_ApplicaGiorno").Value = GiorniF1

                    cmd.Parameters("F2_Entrata").Value = Schema(5)
                    cmd.Parameters("F2_Uscita").Value = Schema(6)
                    cmd.Parameters("F2_OreDovute").Value = Schema(7)
                    cmd.Parameters("F2_ApplicaTurno").Value = Schema(8)
                    cmd.Parameters("F2_ApplicaGiorno").Value = GiorniF2

                    cmd.Parameters("F3_Entrata").Value = Schema(10)
                    cmd.Parameters("F3_Uscita").Value = Schema(11)
                    cmd.Parameters("F3_OreDovute").Value = Schema(12)
                    cmd.Parameters("F3_ApplicaTurno").Value = Schema(13)
                    cmd.Parameters("F3_ApplicaGiorno").Value = Schema(14)

                    cmd.Parameters("F4_Entrata").Value = Schema(15)
                    cmd.Parameters("F4_Uscita").Value = Schema(16)
                    cmd.Parameters("F4_OreDovute").Value = Schema(17)
                    cmd.Parameters("F4_ApplicaTurno").Value = Schema(18)
                    cmd.Parameters("F4_ApplicaGiorno").Value = Schema(19)

                    ' PartTime is always 0. REMP_ApplicaGiorno is taken from Schema(21).
                    cmd.Parameters("PartTime").Value = 0
                    cmd.Parameters("REMP_ApplicaGiorno").Value = Schema(21)

                    ' chkPP_Minima is read for each row. Because DoEvents runs at the end of each
                    ' pass, a change to the checkbox during the import applies to the rows that
                    ' follow.
                    If drSchemi("PausaPranz") Is DBNull.Value Then
                        If chkPP_Minima.Checked Then
                            cmd.Parameters("PP_Totale").Value = "00:30"
                            cmd.Parameters("PP_Minima").Value = "00:30"
                            cmd.Parameters("PP_TogliDopo").Value = ""
                        Else
                            cmd.Parameters("PP_Totale").Value = ""
                            cmd.Parameters("PP_Minima").Value = ""
                            cmd.Parameters("PP_TogliDopo").Value = ""
                        End If
                    Else
                        'Gestione orario particolare pause pranzo
                        If DirectCast(drSchemi("PausaPranz"), String).Trim.Length = 5 Then
                            cmd.Parameters("PP_Totale").Value = "00:30"
                            cmd.Parameters("PP_Minima").Value = IIf(chkPP_Minima.Checked, "00:30", "")
                            cmd.Parameters("PP_TogliDopo").Value = IIf(chkPP_Minima.Checked, "", drSchemi("PausaPranz"))
                        Else
                            If chkPP_Minima.Checked Then
                                cmd.Parameters("PP_Totale").Value = "00:30"
                                cmd.Parameters("PP_Minima").Value = "00:30"
                                cmd.Parameters("PP_TogliDopo").Value = ""
                            Else
                                cmd.Parameters("PP_Totale").Value = ""
                                cmd.Parameters("PP_Minima").Value = ""
                                cmd.Parameters("PP_TogliDopo").Value = ""
                            End If
                        End If
                    End If

                    ' The guard times are always empty for imported rows.
                    cmd.Parameters("Guardia_EntrataLS").Value = ""
                    cmd.Parameters("Guardia_UscitaLS").Value = ""
                    cmd.Parameters("Guardia_EntrataDF").Value = ""
                    cmd.Parameters("Guardia_UscitaDF").Value = ""

                    ' The six reperibility columns are non-empty only for "T.S" rows; for every
                    ' other row they are empty strings.
                    cmd.Parameters("Reperibilita_EntrataLV").Value = F4EntrataLV
                    cmd.Parameters("Reperibilita_UscitaLV").Value = F4UscitaLV
                    cmd.Parameters("Reperibilita_EntrataS").Value = F4EntrataS
                    cmd.Parameters("Reperibilita_UscitaS").Value = F4UscitaS
                    cmd.Parameters("Reperibilita_EntrataDF").Value = F4EntrataDF
                    cmd.Parameters("Reperibilita_UscitaDF").Value = F4UscitaDF

                    'imposta indicativi per diverso utilizzo (Art.44, Salario Accessorio, Altre)
                    If sTabella = "Medico" Then
                        cmd.Parameters("Ind_Art44").Value = "DDDDDDDDDD"
                        cmd.Parameters("Ind_SalAcc").Value = "DDDDDDDDD"
                        If drSchemi("Gettoni") Is DBNull.Value Then
                            cmd.Parameters("Ind_Altre").Value = "DDDDDD"
                        Else
                            cmd.Parameters("Ind_Altre").Value = "DDDDDA"
                        End If
                    Else
                        'art.44
                        Dim Art44 As String = IIf(Not IsDBNull(drSchemi("Art44Co3")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co4")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co5")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co6")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co6c")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co7")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co8")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co11")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co12a")), "A", "D")
                        Art44 = Art44 & _
                                IIf(Not IsDBNull(drSchemi("Art44Co12b")), "A", "D")
                        'salario accessorio e dotazione B e CCo per incentivo B+CCo
                        Dim SalAcc As String = IIf(Not IsDBNull(drSchemi("B")), "A", "D")
                        SalAcc = SalAcc & IIf(Not IsDBNull(drSchemi("CCo4")), "A", "D")
                        SalAcc = SalAcc & IIf(Conteggio = 9, "A", "D")
                        SalAcc = SalAcc & IIf(Not IsDBNull(drSchemi("CCo1b")), "A", "D")
                        SalAcc = SalAcc & IIf(Not IsDBNull(drSchemi("CCo1c")), "A", "D")
                        SalAcc = SalAcc & IIf(Not IsDBNull(drSchemi("CCoTA")), "A", "D")

                        ' The seventh and ninth letters also require Turno = 0, so NS rows always
                        ' get "D" there even when CCo2 or CCoT5 is present.
                        SalAcc = SalAcc & _
                                IIf(Not IsDBNull(drSchemi("CCo2")), IIf(Turno = 0, "A", "D"), "D")

                        SalAcc = SalAcc & IIf(Not IsDBNull(drSchemi("CCoTP")), "A", "D")
                        SalAcc = SalAcc & _
                                IIf(Not IsDBNull(drSchemi("CCoT5")), IIf(Turno = 0, "A", "D"), "D")
                        'INDICATIVO MECCANOGRAFICA
                        Dim Altre As String
                        ' Altre gets 6 letters: IndMec = "S", RG = "S", any Turno above 0, the
                        ' qualification rule, NS3 with Conteggio 7, and a constant "D". For
                        ' example, NS3 with CCo2 set, IndMec "S", RG null and Qualifica null gives
                        ' "ADADAD".
                        If CType(Not IsDBNull(drSchemi("IndMec")), Boolean) Then
                            Altre = IIf(drSchemi("IndMec") = "S", "A", "D")
                        Else
                            Altre = "D"
                        End If
                        'RISCHIO GENERICO
                        If CType(Not IsDBNull(drSchemi("RG")), Boolean) Then
                            Altre = Altre & IIf(drSchemi("RG") = "S", "A", "D")
                        Else
                            Altre = Altre & "D"
                        End If
                        Altre = Altre & IIf(CType(Turno > 0, Boolean), "A", "D")
                        'qualifica
                        If drSchemi("Qualifica") Is DBNull.Value Then
                            Altre = Altre & IIf(CType((Turno > 0) AndAlso _
                                                                (Turno <> 1) AndAlso (Turno <> 3), Boolean), "A", "D")
                        ElseIf Strings.Left(drSchemi("Qualifica"), 2) = "EP" OrElse _
                            Strings.Left(drSchemi("Qualifica"), 4) = "E.P." Then
                            Altre = Altre & "D"
                        Else
                            'Medico interno ed Altro
                            Altre = Altre & IIf(CType((Turno > 0) AndAlso _
                                                                (Turno <> 1) AndAlso (Turno <> 3), Boolean), "A", "D")
                        End If
                        ' The fifth letter is "A" only when Turno is 3 and Conteggio is 7, which
                        ' is NS3 with a non-null CCo2.
                        Altre = Altre & _
                                IIf(CType(Turno > 0 AndAlso Turno = 3 AndAlso Conteggio = 7, Boolean), "A", "D")
                        Altre = Altre & "D"
                        cmd.Parameters("Ind_Art44").Value = Art44
                        cmd.Parameters("Ind_SalAcc").Value = SalAcc
                        cmd.Parameters("Ind_Altre").Value = Altre
                    End If


                    'setta altri campi aggiuntivi
                    cmd.Parameters("Categoria").Value = IIf(Not IsDBNull(drSchemi("Categoria")), drSchemi("Categoria"), "")
                    ' A null Categoria or RX becomes an empty string. Both parameters allow up to
                    ' 5 characters.
                    cmd.Parameters("RX").Value = IIf(Not IsDBNull(drSchemi("RX")), drSchemi("RX"), "")

                    'setta caratteristiche
                    cmd.Parameters("StrMinGiornaliero").Value = _
                                IIf(chkStrMinGiornaliero.Checked, "00:29", "")
                    ' A checked chkStrMinGiornaliero writes "00:29" to StrMinGiornaliero and also
                    ' forces StrMMinRecAuto to True. Unchecked, StrMinGiornaliero is empty and
                    ' StrMMinRecAuto takes Schema(42).
                    cmd.Parameters("StrMaxGiornaliero").Value = Schema(41)

                    cmd.Parameters("StrMMinRecAuto").Value = _
                            IIf(chkStrMinGiornaliero.Checked, True, Schema(42))

                    cmd.Parameters("StrMMaxRecAuto").Value = Schema(43)

                    ' A null Strautoriz gives 0. Otherwise its value goes to StrMaxMensile_I, and
                    ' twice that value goes to StrMaxRecuperabile_I below: 20 gives 20 and 40.
                    ' Both must stay within 0 to 255.
                    If drSchemi("Strautoriz") Is DBNull.Value Then
                        cmd.Parameters("StrMaxMensile_I").Value = 0
                    Else
                        cmd.Parameters("StrMaxMensile_I").Value = drSchemi("Strautoriz")
                    End If
                    cmd.Parameters("StrMaxMensile_G").Value = 0
                    ' StrMaxMensile_R is 100 only when F4EntrataLV was set, which happens only for
                    ' "T.S" rows.
                    cmd.Parameters("StrMaxMensile_R").Value = IIf(Not (F4EntrataLV = ""), 100, 0)

                    ' All three recovery offsets and the G and R maxima are always 0 for imported
                    ' rows.
                    cmd.Parameters("StrOffSetRecupero_I").Value = 0
                    cmd.Parameters("StrOffSetRecupero_G").Value = 0
                    cmd.Parameters("StrOffSetRecupero_R").Value = 0

                    If drSchemi("Strautoriz") Is DBNull.Value Then
                        cmd.Parameters("StrMaxRecuperabile_I").Value = 0
                    Else
                        cmd.Parameters("StrMaxRecuperabile_I").Value = drSchemi("Strautoriz") * 2
                    End If
                    cmd.Parameters("StrMaxRecuperabile_G").Value = 0
                    cmd.Parameters("StrMaxRecuperabile_R").Value = 0

                    cmd.Parameters("StrInRecCompNegG").Value = Schema(53)
                    cmd.Parameters("StrInRecCompNegM").Value = Schema(54)
                    cmd.Parameters("StrInRecAutoM").Value = Schema(55)

                    ' This insert must run before the identity lookup below. The filtering row
                    ' needs the IDSchemaLavoro it generates.
                    cmd.ExecuteNonQuery()

                    'recupera IDSchemaLavoro generato da D_SchemaLavoro, servirà
                    'per i sottoschemi
                    Dim cmdFindIDSchema As New OleDbCommand("SELECT @@IDENTITY", dcDBOverTime)
                    ' SELECT @@IDENTITY on the same connection returns the last identity value
                    ' generated in that session. That value is the new D_SchemaLavoro row's ID,
                    ' which links the D_FiltraggioOrario row to it.
                    Dim IdSchemaLavoro As Integer = CInt(cmdFindIDSchema.ExecuteScalar())

                    'INSERISCO SOTTOSCHEMI D_FILTRAGGIOORARIO PER IL CONTEGGIO
                    cmdFiltra.Parameters("IDDipendente").Value = IDDip
                    ' Like cmd, every one of cmdFiltra's 54 parameters is assigned on each pass
                    ' before it executes.
                    cmdFiltra.Parameters("IDSchemaLavoro").Value = IdSchemaLavoro

                    'passa dati all'oggetto di aggiornamento
                    cmdFiltra.Parameters("F1_Entrata1").Value = _
                        IIf(Not IsDBNull(drSchemi("M_ERange1")), drSchemi("M_ERange1"), "")
                    ' The F1 band is filled from the M_ columns, with null becoming an empty
                    ' string. Both Auto columns are always empty.
                    cmdFiltra.Parameters("F1_Entrata2").Value = _
                        IIf(Not IsDBNull(drSchemi("M_ERange2")), drSchemi("M_ERange2"), "")
                    cmdFiltra.Parameters("F1_EntrataFiltrata").Value = _
                        IIf(Not IsDBNull(drSchemi("M_EStandar")), drSchemi("M_EStandar"), "")
                    cmdFiltra.Parameters("F1_EntrataAuto").Value = ""
                    cmdFiltra.Parameters("F1_Uscita1").Value = _
                        IIf(Not IsDBNull(drSchemi("M_URange1")), drSchemi("M_URange1"), "")
                    cmdFiltra.Parameters("F1_Uscita2").Value = _
                        IIf(Not IsDBNull(drSchemi("M_URange2")), drSchemi("M_URange2"), "")
                    cmdFiltra.Parameters("F1_UscitaFiltrata").Value = _
                        IIf(Not IsDBNull(drSchemi("M_UStandar")), drSchemi("M_UStandar"), "")
                    cmdFiltra.Parameters("F1_UscitaAuto").Value = ""
                    cmdFiltra.Parameters("F1_Totale1").Value = _
                        IIf(Not IsDBNull(drSchemi("M_TRange1")), drSchemi("M_TRange1"), "")
                    cmdFiltra.Parameters("F1_Totale2").Value = _
                        IIf(Not IsDBNull(drSchemi("M_TRange2")), drSchemi("M_TRange2"), "")
                    cmdFiltra.Parameters("F1_TotaleFiltrato").Value = _
                        IIf(Not IsDBNull(drSchemi("M_TLimita")), drSchemi("M_TLimita"), "")
                    'F1_ApplicaTurno -> Mattino
                    cmdFiltra.Parameters("F1_ApplicaTurno").Value = _
                            IIf(Not IsDBNull(drSchemi("M_ERange1")), ModVarGlobaliApp.Turno.Mattina, 0)
                    ' F1_ApplicaTurno above is Mattina only when M_ERange1 is not null, and 0
                    ' otherwise. The presence of ERange1 decides whether each band's shift is
                    ' applied.
                    cmdFiltra.Parameters("F1_ApplicaMansione").Value = Mansione.Nessuna
                    'Parte relativa al pomeriggio
                    If Conteggio = 3 OrElse Conteggio = 4 OrElse Conteggio _
                        = 5 Then
                        'uso il rientro pomeridiano con gli orari del mattino
                        cmdFiltra.Parameters("F2_Entrata1").Value = _
                            IIf(Not IsDBNull(drSchemi("M_ERange1")), drSchemi("M_ERange1"), "")
                        ' For Conteggio 3, 4 and 5 (the same rows that got RP_-based day masks),
                        ' F2 copies the morning M_ ranges. When M_ERange1 is present it uses shift
                        ' Mattina and mansione RientroPomeridiano; otherwise both are 0.
                        cmdFiltra.Parameters("F2_Entrata2").Value = _
                            IIf(Not IsDBNull(drSchemi("M_ERange2")), drSchemi("M_ERange2"), "")
                        cmdFiltra.Parameters("F2_EntrataFiltrata").Value = _
                            IIf(Not IsDBNull(drSchemi("M_EStandar")), drSchemi("M_EStandar"), "")
                        cmdFiltra.Parameters("F2_EntrataAuto").Value = ""
                        cmdFiltra.Parameters("F2_Uscita1").Value = _
                            IIf(Not IsDBNull(drSchemi("M_URange1")), drSchemi("M_URange1"), "")
                        cmdFiltra.Parameters("F2_Uscita2").Value = _
                            IIf(Not IsDBNull(drSchemi("M_URange2")), drSchemi("M_URange2"), "")
                        cmdFiltra.Parameters("F2_UscitaFiltrata").Value = _
                            IIf(Not IsDBNull(drSchemi("M_UStandar")), drSchemi("M_UStandar"), "")
                        cmdFiltra.Parameters("F2_UscitaAuto").Value = ""
                        cmdFiltra.Parameters("F2_Totale1").Value = _
                            IIf(Not IsDBNull(drSchemi("M_TRange1")), drSchemi("M_TRange1"), "")
                        cmdFiltra.Parameters("F2_Totale2").Value = _
                            IIf(Not IsDBNull(drSchemi("M_TRange2")), drSchemi("M_TRange2"), "")
                        cmdFiltra.Parameters("F2_TotaleFiltrato").Value = _
                            IIf(Not IsDBNull(drSchemi("M_TLimita")), drSchemi("M_TLimita"), "")
                        'F2_ApplicaTurno -> Mattino
                        cmdFiltra.Parameters("F2_ApplicaTurno").Value = _
                            IIf(Not IsDBNull(drSchemi("M_ERange1")), ModVarGlobaliApp.Turno.Mattina, 0)
                        cmdFiltra.Parameters("F2_ApplicaMansione").Value = IIf(Not IsDBNull(drSchemi("M_ERange1")), Mansione.RientroPomeridiano, 0)
                    Else
                        'Gli altri usano il turno pomeriggio diurno
                        cmdFiltra.Parameters("F2_Entrata1").Value = _
                            IIf(Not IsDBNull(drSchemi("P_ERange1")), drSchemi("P_ERange1"), "")
                        ' All other Conteggio values fill F2 from the P_ columns. They use shift
                        ' Pomeriggio when P_ERange1 is present and mansione Nessuna.
                        cmdFiltra.Parameters("F2_Entrata2").Value = _
                            IIf(Not IsDBNull(drSchemi("P_ERange2")), drSchemi("P_ERange2"), "")
                        cmdFiltra.Parameters("F2_EntrataFiltrata").Value = _
                            IIf(Not IsDBNull(drSchemi("P_EStandar")), drSchemi("P_EStandar"), "")
                        cmdFiltra.Parameters("F2_EntrataAuto").Value = ""
                        cmdFiltra.Parameters("F2_Uscita1").Value = _
                            IIf(Not IsDBNull(drSchemi("P_URange1")), drSchemi("P_URange1"), "")
                        cmdFiltra.Parameters("F2_Uscita2").Value = _
                            IIf(Not IsDBNull(drSchemi("P_URange2")), drSchemi("P_URange2"), "")
                        cmdFiltra.Parameters("F2_UscitaFiltrata").Value = _
                            IIf(Not IsDBNull(drSchemi("P_UStandar")), drSchemi("P_UStandar"), "")
                        cmdFiltra.Parameters("F2_UscitaAuto").Value = ""
                        cmdFiltra.Parameters("F2_Totale1").Value = _
                            IIf(Not IsDBNull(drSchemi("P_TRange1")), drSchemi("P_TRange1"), "")
                        cmdFiltra.Parameters("F2_Totale2").Value = _
                            IIf(Not IsDBNull(drSchemi("P_TRange2")), drSchemi("P_TRange2"), "")
                        cmdFiltra.Parameters("F2_TotaleFiltrato").Value = _
                            IIf(Not IsDBNull(drSchemi("P_TLimita")), drSchemi("P_TLimita"), "")
                        'F2_ApplicaTurno -> Pomeriggio
                        cmdFiltra.Parameters("F2_ApplicaTurno").Value = _
                            IIf(Not IsDBNull(drSchemi("P_ERange1")), ModVarGlobaliApp.Turno.Pomeriggio, 0)
                        cmdFiltra.Parameters("F2_ApplicaMansione").Value = Mansione.Nessuna
                    End If
                    'Parte relativa alla notte normale
                    cmdFiltra.Parameters("F3_Entrata1").Value = _
                        IIf(Not IsDBNull(drSchemi("N_ERange1")), drSchemi("N_ERange1"), "")
                    ' F3 always comes from the N_ columns, with shift Notte when N_ERange1 is
                    ' present and 0 otherwise.
                    cmdFiltra.Parameters("F3_Entrata2").Value = _
                        IIf(Not IsDBNull(drSchemi("N_ERange2")), drSchemi("N_ERange2"), "")
                    cmdFiltra.Parameters("F3_EntrataFiltrata").Value = _
                        IIf(Not IsDBNull(drSchemi("N_EStandar")), drSchemi("N_EStandar"), "")
                    cmdFiltra.Parameters("F3_EntrataAuto").Value = ""
                    cmdFiltra.Parameters("F3_Uscita1").Value = _
                        IIf(Not IsDBNull(drSchemi("N_URange1")), drSchemi("N_URange1"), "")
                    cmdFiltra.Parameters("F3_Uscita2").Value = _
                        IIf(Not IsDBNull(drSchemi("N_URange2")), drSchemi("N_URange2"), "")
                    cmdFiltra.Parameters("F3_UscitaFiltrata").Value = _
                        IIf(Not IsDBNull(drSchemi("N_UStandar")), drSchemi("N_UStandar"), "")
                    cmdFiltra.Parameters("F3_UscitaAuto").Value = ""
                    cmdFiltra.Parameters("F3_Totale1").Value = _
                        IIf(Not IsDBNull(drSchemi("N_TRange1")), drSchemi("N_TRange1"), "")
                    cmdFiltra.Parameters("F3_Totale2").Value = _
                        IIf(Not IsDBNull(drSchemi("N_TRange2")), drSchemi("N_TRange2"), "")
                    cmdFiltra.Parameters("F3_TotaleFiltrato").Value = _
                        IIf(Not IsDBNull(drSchemi("N_TLimita")), drSchemi("N_TLimita"), "")
                    'F3_ApplicaTurno -> Notte
                    cmdFiltra.Parameters("F3_ApplicaTurno").Value = _
                        IIf(Not IsDBNull(drSchemi("N_ERange1")), ModVarGlobaliApp.Turno.Notte, 0)
                    cmdFiltra.Parameters("F3_ApplicaMansione").Value = Mansione.Nessuna

                    'NON GESTITO AL MOMENTO
                    cmdFiltra.Parameters("F4_Entrata1").Value = ""
                    ' The F4 entry and exit columns are always empty.
                    cmdFiltra.Parameters("F4_Entrata2").Value = ""
                    cmdFiltra.Parameters("F4_EntrataFiltrata").Value = ""
                    cmdFiltra.Parameters("F4_EntrataAuto").Value = ""
                    cmdFiltra.Parameters("F4_Uscita1").Value = ""
                    cmdFiltra.Parameters("F4_Uscita2").Value = ""
                    cmdFiltra.Parameters("F4_UscitaFiltrata").Value = ""
                    cmdFiltra.Parameters("F4_UscitaAuto").Value = ""
                    ' Only Conteggio 9 gives F4 content: totals "00:00", "01:00" and "00:00" with
                    ' shift CambioTurno. Every other Conteggio gets blank totals and shift 0.
                    If Conteggio = 9 Then
                        cmdFiltra.Parameters("F4_Totale1").Value = "00:00"
                        cmdFiltra.Parameters("F4_Totale2").Value = "01:00"
                        cmdFiltra.Parameters("F4_TotaleFiltrato").Value = "00:00"
                        cmdFiltra.Parameters("F4_ApplicaTurno").Value = ModVarGlobaliApp.Turno.CambioTurno
                    Else
                        cmdFiltra.Parameters("F4_Totale1").Value = ""
                        cmdFiltra.Parameters("F4_Totale2").Value = ""
                        cmdFiltra.Parameters("F4_TotaleFiltrato").Value = ""
                        cmdFiltra.Parameters("F4_ApplicaTurno").Value = 0
                    End If
                    cmdFiltra.Parameters("F4_ApplicaMansione").Value = ModVarGlobaliApp.Mansione.Nessuna
                    ' Each converted source row yields exactly one schema row and one filtering
                    ' row. If this insert throws, the D_SchemaLavoro row just inserted and all
                    ' earlier rows stay in place, and the loop ends in Catch.
                    cmdFiltra.ExecuteNonQuery()

                    'incrementa contatore e visualizza avanzamento completamento item
                    Contatore = Contatore + 1
                    ' The label shows the count of converted rows, not the number of source rows
                    ' read.
                    lblAvanzamento.Text = "Elaborati: " & Contatore
                    ' DoEvents processes pending window messages, so the label repaints during the
                    ' loop and form events can run between rows.
                    Application.DoEvents()

                End If 'controllo dipendente Null

            End While

            ' On the normal path, the source reader and connection are closed here. Finally closes
            ' them again and also closes the target connection.
            drSchemi.Close()
            dbOverTime.Close()

        Catch Ex As Exception

            ' Any exception from any row ends the whole import at that row, and only the message
            ' text is shown. Rows inserted before it remain.
            MessageBox.Show(Ex.Message)

        Finally

            ' drSchemi and dbOverTime are Nothing if the failure came before they were assigned,
            ' which is why both are checked first. On the normal path, these Close calls repeat
            ' the earlier ones.
            If drSchemi IsNot Nothing Then drSchemi.Close()
            If dbOverTime IsNot Nothing Then dbOverTime.Close()
            ' dcDBOverTime is opened by this method and is closed on every exit path.
            dcDBOverTime.Close()

        End Try

    End Sub


#End Region


End Class
