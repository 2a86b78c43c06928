Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Security.Cryptography
Imports C1.Win.C1TrueDBGrid

Partial Module ModFunzioniUtili

#Region "Stipendi Competenze Mensili e serie di Tabelle"

    ''' <summary>
    ''' aCompetenzeMensili is indexed late-bound as a jagged array, first by a CompetenzeMensili
    ''' member and then by a RiepConteggi, StraordinarioMensile or Ind_* member. Arrays are
    ''' reference types, so the Recupero_Maturato change made below is seen by the caller even
    ''' though the array is passed ByVal. The statement only updates an existing row; when no row
    ''' matches the employee, year and month, it changes nothing and the affected-row count is not
    ''' checked.
    ''' </summary>
    Public Sub CompetenzeMensili_Upd(ByVal dc As OleDb.OleDbConnection, ByVal iIDDipendente As Integer, ByVal iAnno As Integer, ByVal iMese As Byte, ByVal aCompetenzeMensili As Array)
        Dim dcCmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader
        Dim sQuery As String
        ' Holds the connection state on entry, so the method closes only a connection it opened
        ' itself, both on success and in Finally.
        Dim iStato As Integer
        ' Hours worked beyond the hours due and the accrued recovery hours. This is the surplus
        ' the capped overtime total is reconciled against.
        Dim iExInProprStraFer_I As Integer
        Dim iProprStraFer_I As Integer
        Dim iProprStraFer_G As Integer
        Dim iExOreMaturate As Integer
        Dim iExRecupPreso As Integer
        Dim iStraEffDisp As Integer

        Dim iStraFeN_I As Integer
        Dim iStraFoN_I As Integer
        Dim iStraFeN_G As Integer
        Dim iStraFoN_G As Integer
        Dim iStraFer_R As Integer
        Dim iStraFeN_R As Integer
        Dim iStraFoN_R As Integer
        ' The *_Ex variables hold whole-hour overtime per group and kind after capping and
        ' reconciliation, and are written to the *_IP/_GP/_RP columns. The matching iScarto*
        ' variables receive ArrotondaOre's second output, which nothing below reads.
        Dim iStraFer_I_Ex As Integer
        Dim iStraFeN_I_Ex As Integer
        Dim iStraFoN_I_Ex As Integer
        Dim iStraFer_G_Ex As Integer
        Dim iStraFeN_G_Ex As Integer
        Dim iStraFoN_G_Ex As Integer
        Dim iStraFer_R_Ex As Integer
        Dim iStraFeN_R_Ex As Integer
        Dim iStraFoN_R_Ex As Integer
        Dim iScartoFer_I As Integer
        Dim iScartoFeN_I As Integer
        Dim iScartoFoN_I As Integer
        Dim iScartoFer_G As Integer
        Dim iScartoFeN_G As Integer
        Dim iScartoFoN_G As Integer
        Dim iScartoFer_R As Integer
        Dim iScartoFeN_R As Integer
        Dim iScartoFoN_R As Integer
        Dim iStraTotEx_I As Integer
        Dim iStraTotEx As Integer
        Dim iStraMax As Integer
        ' Scratch value reused for several differences: room left under a cap, the surplus not yet
        ' counted as overtime, and the overtime hours that recovery must absorb.
        Dim iDiffOreInStraordinario As Integer
        Dim iExOreDaDare_Maturato As Integer
        Dim iExStr_PresoCNA As Integer
        Dim iScartoIndennita As Integer
        Dim iRestoIndennita As Integer

        Dim iIDProfessione As Byte
        Dim iIDServizio As Integer
        Dim iIDPesoQualifica As Byte

        Try
            ' Remember whether the caller passed an open connection before opening it here.
            iStato = dc.State
            If iStato = ConnectionState.Closed Then
                dc.Open()
            End If
            sQuery = "SELECT IDProfessione, IDServizio, IDPesoQualifica FROM D_Amministrazione WHERE IDDipendente = ?"
            dcCmd = New OleDb.OleDbCommand(sQuery, dc)
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("IDDipendente", OleDb.OleDbType.Integer, 0, "IDDipendente"))
            dcCmd.Parameters(0).Value = iIDDipendente
            dr = dcCmd.ExecuteReader
            ' The result of Read is not checked. With no D_Amministrazione row for the employee,
            ' the Item calls below raise, the Catch shows the message, and nothing is written.
            dr.Read()
            ' Option Strict is off here, so the database values are converted implicitly into the
            ' Byte and Integer locals.
            iIDProfessione = dr.Item("IDProfessione")
            iIDServizio = dr.Item("IDServizio")
            iIDPesoQualifica = dr.Item("IDPesoQualifica")
            dr.Close()

            Dim iOreLav, iOreLav30min, iOreDov, iOreDov30min, iOreDaDare_Maturato, iOreDaDare_Maturato30min, iOreDaDare_Preso As Integer
            ' OleDb binds '?' markers by position, not by name. The Parameters.Add calls below and
            ' the Parameters(n) assignments further down must follow exactly the order of the
            ' markers: 74 SET values (indexes 0–73), then the three WHERE keys (74–76). Adding or
            ' moving a column means shifting every later index.
            sQuery = "UPDATE D_Straordinario SET IDDipendente = ?,Anno = ?,Mese = ?,IDProfessione = ?,IDServizio = ?,IDPesoQualifica = ?,OreAutocertificate = ?,BonusMalusMinuti = ?,BonusMalusMinutiOL = ?,OreLavorate = ?,GiorniLavorati = ?,OreDovute = ?,GiorniDovuti = ?,OreDaDare_Maturato = ?,Recupero_Maturato = ?,Recupero_Preso = ?,Recupero_PresoCNG = ?,Recupero_PresoCNM = ?,Straordinario_PresoCNA = ?,StrFer_I = ?,StrFoN_I = ?,StrFeN_I = ?,StrMaxMensile_I = ?,StrFer_G = ?,StrFoN_G = ?,StrFeN_G = ?,StrMaxMensile_G = ?,StrFer_R = ?,StrFoN_R = ?,StrFeN_R = ?,StrMaxMensile_R = ?,StrFer_IP = ?,StrFoN_IP = ?,StrFeN_IP = ?,StrFer_GP = ?,StrFoN_GP = ?,StrFeN_GP = ?,StrFer_RP = ?,StrFoN_RP = ?,StrFeN_RP = ?,Art44_Co11 = ?,Art44_Co12a = ?,Art44_Co12b = ?,Art44_Co3 = ?,Art44_Co4 = ?,Art44_Co5 = ?,Art44_Co6ab = ?,Art44_Co6c = ?,Art44_Co7 = ?,Art44_Co8 = ?,B = ?,CCo1 = ?,CCo1b = ?,CCo1c = ?,CCoTA = ?,CCo2 = ?,CCoTP = ?,CCoT5 = ?,CCoT5_100 = ?,CCoT5_75 = ?,CCoT5_50 = ?,CCo4 = ?,IndMec = ?,RG = ?,Pomeriggi = ?,Incentivi = ?,BuoniPasto = ?,Gettoni = ?,NottiFatte = ?,NumReperibilita = ?,RX = ?,Categoria = ?,Turnetti = ?,Turno = ? WHERE IDDipendente = ? AND Anno = ? AND Mese = ?"
            dcCmd = New OleDb.OleDbCommand(sQuery, dc)
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("IDDipendente", OleDb.OleDbType.Integer, 0, "IDDipendente"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Anno", OleDb.OleDbType.Integer, 0, "Anno"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Mese", OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("IDProfessione", OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("IDServizio", OleDb.OleDbType.Integer, 0, "IDServizio"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("IDPesoQualifica", OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("OreAutocertificate", OleDb.OleDbType.UnsignedTinyInt, 0, "OreAutocertificate"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("BonusMalusMinuti", OleDb.OleDbType.Integer, 0, "BonusMalusMinuti"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("BonusMalusMinutiOL", OleDb.OleDbType.Integer, 0, "BonusMalusMinutiOL"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("OreLavorate", OleDb.OleDbType.Integer, 0, "OreLavorate"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("GiorniLavorati", OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniLavorati"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("OreDovute", OleDb.OleDbType.Integer, 0, "OreDovute"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("GiorniDovuti", OleDb.OleDbType.UnsignedTinyInt, 0, "GiorniDovuti"))
            ' The recovery and overtime-taken columns are text of at most 7 characters, filled
            ' below from ConvertiMinutiToOre rather than from raw minute counts.
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("OreDaDare_Maturato", OleDb.OleDbType.VarWChar, 7, "OreDaDare_Maturato"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Recupero_Maturato", OleDb.OleDbType.VarWChar, 7, "Recupero_Maturato"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Recupero_Preso", OleDb.OleDbType.VarWChar, 7, "Recupero_Preso"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Recupero_PresoCNG", OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNG"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Recupero_PresoCNM", OleDb.OleDbType.VarWChar, 7, "Recupero_PresoCNM"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Straordinario_PresoCNA", OleDb.OleDbType.VarWChar, 7, "Straordinario_PresoCNA"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFer_I", OleDb.OleDbType.Integer, 0, "StrFer_I"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFoN_I", OleDb.OleDbType.Integer, 0, "StrFoN_I"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFeN_I", OleDb.OleDbType.Integer, 0, "StrFeN_I"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrMaxMensile_I", OleDb.OleDbType.Integer, 0, "StrMaxMensile_I"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFer_G", OleDb.OleDbType.Integer, 0, "StrFer_G"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFoN_G", OleDb.OleDbType.Integer, 0, "StrFoN_G"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFeN_G", OleDb.OleDbType.Integer, 0, "StrFeN_G"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrMaxMensile_G", OleDb.OleDbType.Integer, 0, "StrMaxMensile_G"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFer_R", OleDb.OleDbType.Integer, 0, "StrFer_R"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFoN_R", OleDb.OleDbType.Integer, 0, "StrFoN_R"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFeN_R", OleDb.OleDbType.Integer, 0, "StrFeN_R"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrMaxMensile_R", OleDb.OleDbType.Integer, 0, "StrMaxMensile_R"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFer_IP", OleDb.OleDbType.Integer, 0, "StrFer_IP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFoN_IP", OleDb.OleDbType.Integer, 0, "StrFoN_IP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFeN_IP", OleDb.OleDbType.Integer, 0, "StrFeN_IP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFer_GP", OleDb.OleDbType.Integer, 0, "StrFer_GP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFoN_GP", OleDb.OleDbType.Integer, 0, "StrFoN_GP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFeN_GP", OleDb.OleDbType.Integer, 0, "StrFeN_GP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFer_RP", OleDb.OleDbType.Integer, 0, "StrFer_RP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFoN_RP", OleDb.OleDbType.Integer, 0, "StrFoN_RP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("StrFeN_RP", OleDb.OleDbType.Integer, 0, "StrFeN_RP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co11", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co11"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co12a", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12a"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co12b", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co12b"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co3", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co3"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co4", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co4"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co5", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co5"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co6ab", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6ab"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co6c", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co6c"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co7", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co7"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Art44_Co8", OleDb.OleDbType.UnsignedTinyInt, 0, "Art44_Co8"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("B", OleDb.OleDbType.UnsignedTinyInt, 0, "B"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCo1", OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCo1b", OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1b"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCo1c", OleDb.OleDbType.UnsignedTinyInt, 0, "CCo1c"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCoTA", OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTA"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCo2", OleDb.OleDbType.UnsignedTinyInt, 0, "CCo2"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCoTP", OleDb.OleDbType.UnsignedTinyInt, 0, "CCoTP"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCoT5", OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCoT5_100", OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_100"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCoT5_75", OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_75"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCoT5_50", OleDb.OleDbType.UnsignedTinyInt, 0, "CCoT5_50"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("CCo4", OleDb.OleDbType.UnsignedTinyInt, 0, "CCo4"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("IndMec", OleDb.OleDbType.UnsignedTinyInt, 0, "IndMec"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("RG", OleDb.OleDbType.UnsignedTinyInt, 0, "RG"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Pomeriggi", OleDb.OleDbType.UnsignedTinyInt, 0, "Pomeriggi"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Incentivi", OleDb.OleDbType.UnsignedTinyInt, 0, "Incentivi"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("BuoniPasto", OleDb.OleDbType.UnsignedTinyInt, 0, "BuoniPasto"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Gettoni", OleDb.OleDbType.UnsignedTinyInt, 0, "Gettoni"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("NottiFatte", OleDb.OleDbType.UnsignedTinyInt, 0, "NottiFatte"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("NumReperibilita", OleDb.OleDbType.UnsignedTinyInt, 0, "NumReperibilita"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("RX", OleDb.OleDbType.VarWChar, 5, "RX"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Categoria", OleDb.OleDbType.VarWChar, 5, "Categoria"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Turnetti", OleDb.OleDbType.UnsignedTinyInt, 0, "Turnetti"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("Turno", OleDb.OleDbType.UnsignedTinyInt, 0, "Turno"))
            ' The W_ parameters bind the WHERE clause. Their names differ from the SET ones only
            ' for readability, since binding is positional.
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("W_IDDipendente", OleDb.OleDbType.Integer, 0, "IDDipendente"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("W_Anno", OleDb.OleDbType.Integer, 0, "Anno"))
            dcCmd.Parameters.Add(New OleDb.OleDbParameter("W_Mese", OleDb.OleDbType.UnsignedTinyInt, 0, "Mese"))

            ' ArrotondaOre is called with 30 as its second argument, and its first output is used
            ' as hours later: it is compared with caps divided by 60, and scaled back to minutes
            ' with *60.
            ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.OreLavorate), 30, iOreLav, iOreLav30min)
            ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.OreDovute), 30, iOreDov, iOreDov30min)
            ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_Maturato), 30, iOreDaDare_Maturato, iOreDaDare_Maturato30min)
            iOreDaDare_Preso = aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_Maturato)
            ' Written to BonusMalusMinuti: the difference between the second outputs of the
            ' worked-hours and due-hours roundings.
            iExOreMaturate = iOreLav30min - iOreDov30min                            ' Ore Extra Maturate per Recuperare
            ' Written to BonusMalusMinutiOL, using only the worked-hours second output.
            iExRecupPreso = iOreLav30min                                            '"  " lavorate perché così si evita che a Fine Mese ci trovo delle Ore da Recup. in Negativo
            ' Worked example: 170 worked hours, 160 due and 4 accrued recovery hours give a
            ' surplus of 6. A negative surplus skips the whole overtime recalculation, leaving
            ' every *_Ex value at zero.
            iExInProprStraFer_I = iOreLav - iOreDov - iOreDaDare_Maturato          ' " Lav. in + da considerare Straord.
            ' The nine raw per-group values read here are written unchanged to the
            ' StrFer/StrFoN/StrFeN columns. Only iProprStraFer_I can change later.
            iProprStraFer_I = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_Feriale)       ' Preso Competenza
            iStraFeN_I = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_Festivo)
            iStraFoN_I = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_FestivoNotturno)

            iProprStraFer_G = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_Feriale)       ' Preso Competenza
            iStraFeN_G = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_Festivo)
            iStraFoN_G = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_FestivoNotturno)

            iStraFer_R = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_Feriale)
            iStraFeN_R = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_Festivo)
            iStraFoN_R = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_FestivoNotturno)

            ' Two RiepConteggi figures that decide how leftover surplus hours are handled in the
            ' branches below.
            iExOreDaDare_Maturato = aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.OreDaDare_Maturato)
            iExStr_PresoCNA = aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Straordinario_PresoCNA)

            If iExInProprStraFer_I >= 0 Then
                ' Each of the nine raw overtime values is converted to whole hours, giving the
                ' starting *_Ex figures that the caps and reconciliation then adjust.
                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_Feriale), 30, iStraFer_I_Ex, iScartoFer_I)
                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_Festivo), 30, iStraFeN_I_Ex, iScartoFeN_I)
                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_FestivoNotturno), 30, iStraFoN_I_Ex, iScartoFoN_I)

                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_Feriale), 30, iStraFer_G_Ex, iScartoFer_G)
                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_Festivo), 30, iStraFeN_G_Ex, iScartoFeN_G)
                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_FestivoNotturno), 30, iStraFoN_G_Ex, iScartoFoN_G)

                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_Feriale), 30, iStraFer_R_Ex, iScartoFer_R)
                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_Festivo), 30, iStraFeN_R_Ex, iScartoFeN_R)
                ArrotondaOre(aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_FestivoNotturno), 30, iStraFoN_R_Ex, iScartoFoN_R)

                ' The cap is stored in minutes. The / operator gives a Double, and the implicit
                ' conversion to Integer uses banker's rounding: 630 minutes gives 10.5, which
                ' becomes 10, while 690 gives 11.5, which becomes 12.
                iStraMax = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_StrMaxMensile) / 60      ' Straordinario Max
                iStraEffDisp = iStraMax                                                                     ' No qui io piglio tutto lo Strord. disponibile

                iStraTotEx_I = iStraFer_I_Ex + iStraFeN_I_Ex + iStraFoN_I_Ex                                ' Extra Preso
                iDiffOreInStraordinario = iStraMax - iStraTotEx_I                                           ' è rimasta campo in StraordinarioMax?
                If iDiffOreInStraordinario < 0 Then
                    ScalaOreDa(-iDiffOreInStraordinario, iStraFer_I_Ex, iStraFeN_I_Ex, iStraFoN_I_Ex)
                End If

                ' Same capping for the G group, now with its own cap in iStraMax.
                iStraMax = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_StrMaxMensile) / 60
                iDiffOreInStraordinario = iStraMax - (iStraFer_G_Ex + iStraFeN_G_Ex + iStraFoN_G_Ex)        ' è rimasta campo in StraordinarioMax?
                If iDiffOreInStraordinario < 0 Then
                    ScalaOreDa(-iDiffOreInStraordinario, iStraFer_G_Ex, iStraFeN_G_Ex, iStraFoN_G_Ex)
                End If

                ' Same capping for the R group.
                iStraMax = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_StrMaxMensile) / 60
                iDiffOreInStraordinario = iStraMax - (iStraFer_R_Ex + iStraFeN_R_Ex + iStraFoN_R_Ex)        ' è rimasta campo in StraordinarioMax?
                If iDiffOreInStraordinario < 0 Then
                    ScalaOreDa(-iDiffOreInStraordinario, iStraFer_R_Ex, iStraFeN_R_Ex, iStraFoN_R_Ex)
                End If
                ' Total overtime hours across all nine buckets after the three caps, to be
                ' compared with the surplus.
                iStraTotEx = iStraFer_I_Ex + iStraFeN_I_Ex + iStraFoN_I_Ex + iStraFer_G_Ex + iStraFeN_G_Ex + iStraFoN_G_Ex + iStraFer_R_Ex + iStraFeN_R_Ex + iStraFoN_R_Ex
                ' A positive result means some surplus hours are not counted as overtime yet. A
                ' negative result means the overtime exceeds the surplus and recovery has to cover
                ' it.
                iDiffOreInStraordinario = iExInProprStraFer_I - iStraTotEx


                ' The second test sends the case where iStraTotEx is zero (difference equal to the
                ' whole surplus) to the Else path, along with the case where the difference is
                ' zero or less.
                If iDiffOreInStraordinario > 0 AndAlso iDiffOreInStraordinario <> iExInProprStraFer_I Then   ' Rimane roba da sistemare
                    If iExStr_PresoCNA < iExOreDaDare_Maturato Then
                        ' Worked example: a surplus of 12, a total of 8 and iStraEffDisp of 10
                        ' give a leftover of 4. Since 8 + 4 = 12 exceeds 10, the next branch adds
                        ' only 10 − 8 = 2.
                        If iStraTotEx + iDiffOreInStraordinario <= iStraEffDisp Then
                            iStraFer_I_Ex += iDiffOreInStraordinario
                        Else
                            iStraFer_I_Ex += iStraEffDisp - iStraTotEx
                        End If
                    ElseIf iExStr_PresoCNA >= 0 AndAlso iExOreDaDare_Maturato = 0 Then
                        ' Reached only when no OreDaDare_Maturato is recorded. Overtime already
                        ' taken (CNA, in minutes) is converted to hours with banker's rounding and
                        ' subtracted from the leftover, with zero as the floor. Worked example: a
                        ' leftover of 5 and CNA of 120 minutes give 5 − 2 = 3 added hours.
                        If iDiffOreInStraordinario <= CInt(iExStr_PresoCNA / 60) Then
                            iDiffOreInStraordinario = 0
                        Else
                            iDiffOreInStraordinario -= CInt(iExStr_PresoCNA / 60)
                        End If
                        iStraFer_I_Ex += iDiffOreInStraordinario
                        iProprStraFer_I += iDiffOreInStraordinario * 60         ' Se poi devo riscalare il Recupero bisogna tener presente anche questo Pregresso
                        iStraTotEx_I = iStraFer_I_Ex + iStraFeN_I_Ex + iStraFoN_I_Ex                         ' Extra Preso
                        iDiffOreInStraordinario = iStraEffDisp - iStraTotEx_I                                ' è rimasta campo in StraordinarioMax?
                        If iDiffOreInStraordinario < 0 Then
                            ScalaOreDa(-iDiffOreInStraordinario, iStraFer_I_Ex, iStraFeN_I_Ex, iStraFoN_I_Ex)
                            ' Here the difference is negative, so this subtracts the excess
                            ' minutes again, mirroring the hours handed to ScalaOreDa.
                            iProprStraFer_I += iDiffOreInStraordinario * 60
                        End If
                    End If
                Else                                ' Significa che devo trattare il Recupero
                    '****** Adjust делаем, чтобы не было отрицательного RecuMaturato
                    iDiffOreInStraordinario = iDiffOreInStraordinario * -1
                    ' The sign has just been flipped, so a positive value is the number of
                    ' overtime hours above the surplus, which accrued recovery must absorb. When
                    ' no overtime was counted at all (a total of zero), the flipped value is
                    ' negative and this deduction is skipped.
                    If iDiffOreInStraordinario > 0 Then
                        ' Recovery is consumed in minutes inside the caller's array. This happens
                        ' before the parameters are filled, so the Recupero_Maturato written below
                        ' already reflects it.
                        If iOreDaDare_Maturato >= iDiffOreInStraordinario Then
                            ' Worked example: 4 excess hours against 5 accrued take 240 minutes
                            ' off Recupero_Maturato and leave nothing to scale.
                            aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_Maturato) = aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_Maturato) - (iDiffOreInStraordinario * 60)
                            iDiffOreInStraordinario = 0
                        Else
                            ' Worked example: 4 excess hours against 3 accrued leave 1 hour, and
                            ' recovery is set to zero rather than going negative.
                            iDiffOreInStraordinario = iDiffOreInStraordinario - iOreDaDare_Maturato
                            aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_Maturato) = 0

                        End If
                    End If
                    ' *****************************************************
                    ' Update Indennità, ecc.
                    If iExStr_PresoCNA >= 0 AndAlso iExOreDaDare_Maturato = 0 Then
                        ' With no OreDaDare_Maturato, the CNA minutes are passed through
                        ' ArrotondaOre and the first output is added to the hours to scale.
                        ' iRestoIndennita is not used afterwards.
                        ArrotondaOre(iExStr_PresoCNA, 30, iScartoIndennita, iRestoIndennita)     ' Sai volte il Recupero Maturato Aspetta solo di essere tolto
                        iDiffOreInStraordinario = iDiffOreInStraordinario + iScartoIndennita
                    End If
                    ' The same remaining hour count is passed to ScalaOreDa for each of the three
                    ' groups in turn.
                    ScalaOreDa(iDiffOreInStraordinario, iStraFer_I_Ex, iStraFeN_I_Ex, iStraFoN_I_Ex)                ' Maggiorazioni Ordinaria Recup.
                    ScalaOreDa(iDiffOreInStraordinario, iStraFer_G_Ex, iStraFeN_G_Ex, iStraFoN_G_Ex)                ' Maggiorazioni Giorno Recup.
                    ScalaOreDa(iDiffOreInStraordinario, iStraFer_R_Ex, iStraFeN_R_Ex, iStraFoN_R_Ex)                ' Maggiorazioni Reperibilita Recup.

                End If
            End If

            ' Values are assigned by index in the same order as the '?' markers in the UPDATE.
            dcCmd.Parameters(0).Value = iIDDipendente
            dcCmd.Parameters(1).Value = iAnno
            dcCmd.Parameters(2).Value = iMese
            dcCmd.Parameters(3).Value = iIDProfessione
            dcCmd.Parameters(4).Value = iIDServizio
            dcCmd.Parameters(5).Value = iIDPesoQualifica
            dcCmd.Parameters(6).Value = aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.OreAutocertificate)
            dcCmd.Parameters(7).Value = iExOreMaturate
            dcCmd.Parameters(8).Value = iExRecupPreso
            dcCmd.Parameters(9).Value = iOreLav
            dcCmd.Parameters(10).Value = aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.GiorniLavorati)
            dcCmd.Parameters(11).Value = iOreDov
            dcCmd.Parameters(12).Value = aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.GiorniDovuti)
            ' Parameters 13–18 are converted by ConvertiMinutiToOre for the 7-character text
            ' columns, reading the array after any Recupero_Maturato adjustment above.
            dcCmd.Parameters(13).Value = ConvertiMinutiToOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.OreDaDare_Maturato), True)
            dcCmd.Parameters(14).Value = ConvertiMinutiToOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_Maturato), True)
            dcCmd.Parameters(15).Value = ConvertiMinutiToOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_Preso), True)
            dcCmd.Parameters(16).Value = ConvertiMinutiToOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_PresoCNG), True)
            dcCmd.Parameters(17).Value = ConvertiMinutiToOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Recupero_PresoCNM), True)
            dcCmd.Parameters(18).Value = ConvertiMinutiToOre(aCompetenzeMensili(CompetenzeMensili.aRiepConteggi)(RiepConteggi.Straordinario_PresoCNA), True)
            ' Parameters 19–30 store the raw per-group values and the minute caps as received,
            ' except iProprStraFer_I.
            dcCmd.Parameters(19).Value = iProprStraFer_I
            dcCmd.Parameters(20).Value = iStraFeN_I
            dcCmd.Parameters(21).Value = iStraFoN_I
            dcCmd.Parameters(22).Value = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.I_StrMaxMensile)
            dcCmd.Parameters(23).Value = iProprStraFer_G
            dcCmd.Parameters(24).Value = iStraFeN_G
            dcCmd.Parameters(25).Value = iStraFoN_G
            dcCmd.Parameters(26).Value = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.G_StrMaxMensile)
            dcCmd.Parameters(27).Value = iStraFer_R
            dcCmd.Parameters(28).Value = iStraFeN_R
            dcCmd.Parameters(29).Value = iStraFoN_R
            dcCmd.Parameters(30).Value = aCompetenzeMensili(CompetenzeMensili.aStraordinario)(StraordinarioMensile.R_StrMaxMensile)

            ' Parameters 31–39 store the capped and reconciled whole-hour overtime per group.
            dcCmd.Parameters(31).Value = iStraFer_I_Ex
            dcCmd.Parameters(32).Value = iStraFeN_I_Ex
            dcCmd.Parameters(33).Value = iStraFoN_I_Ex
            dcCmd.Parameters(34).Value = iStraFer_G_Ex
            dcCmd.Parameters(35).Value = iStraFeN_G_Ex
            dcCmd.Parameters(36).Value = iStraFoN_G_Ex
            dcCmd.Parameters(37).Value = iStraFer_R_Ex
            dcCmd.Parameters(38).Value = iStraFeN_R_Ex
            dcCmd.Parameters(39).Value = iStraFoN_R_Ex

            ' Parameters 40–67 copy the allowance counts straight from the array's sub-arrays.
            dcCmd.Parameters(40).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co11)
            dcCmd.Parameters(41).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co12a)
            dcCmd.Parameters(42).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co12b)
            dcCmd.Parameters(43).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co3)
            dcCmd.Parameters(44).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co4)
            dcCmd.Parameters(45).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co5)
            dcCmd.Parameters(46).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co6ab)
            dcCmd.Parameters(47).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co6c)
            dcCmd.Parameters(48).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co7)
            dcCmd.Parameters(49).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Art44)(Ind_Art44.Co8)

            dcCmd.Parameters(50).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.B)
            dcCmd.Parameters(51).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCo1)
            dcCmd.Parameters(52).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCo1b)
            dcCmd.Parameters(53).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCo1c)
            dcCmd.Parameters(54).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCoTA)
            dcCmd.Parameters(55).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCo2)
            dcCmd.Parameters(56).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCoTP)
            dcCmd.Parameters(57).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCoT5)
            dcCmd.Parameters(58).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCoT5_100)
            dcCmd.Parameters(59).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCoT5_75)
            dcCmd.Parameters(60).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCoT5_50)
            dcCmd.Parameters(61).Value = aCompetenzeMensili(CompetenzeMensili.aInd_SalAcc)(Ind_SalAcc.CCo4)

            dcCmd.Parameters(62).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre)(Ind_Altre.IndMec)
            dcCmd.Parameters(63).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre)(Ind_Altre.RG)
            dcCmd.Parameters(64).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre)(Ind_Altre.Pomeriggio)
            dcCmd.Parameters(65).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre)(Ind_Altre.Incentivo)
            dcCmd.Parameters(66).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre)(Ind_Altre.BuonoPasto)
            dcCmd.Parameters(67).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre)(Ind_Altre.Gettoni)
            dcCmd.Parameters(68).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre1)(Ind_Altre1.Notte)
            ' NumReperibilita is the sum of the Rep1, Rep1_5 and Rep2 counts, which are not stored
            ' separately.
            dcCmd.Parameters(69).Value = aCompetenzeMensili(CompetenzeMensili.aInd_Altre1)(Ind_Altre1.Rep1) + aCompetenzeMensili(CompetenzeMensili.aInd_Altre1)(Ind_Altre1.Rep1_5) + aCompetenzeMensili(CompetenzeMensili.aInd_Altre1)(Ind_Altre1.Rep2)


            ' These four values are top-level elements of aCompetenzeMensili, not sub-arrays.
            dcCmd.Parameters(70).Value = aCompetenzeMensili(CompetenzeMensili.RX)
            dcCmd.Parameters(71).Value = aCompetenzeMensili(CompetenzeMensili.Categoria)
            dcCmd.Parameters(72).Value = aCompetenzeMensili(CompetenzeMensili.Turnetti)
            dcCmd.Parameters(73).Value = aCompetenzeMensili(CompetenzeMensili.Turno)

            ' The WHERE key repeats the values used in SET, so the row keeps its identity.
            dcCmd.Parameters(74).Value = iIDDipendente
            dcCmd.Parameters(75).Value = iAnno
            dcCmd.Parameters(76).Value = iMese

            dcCmd.ExecuteNonQuery()
            ' Closes only a connection that was closed on entry. Finally repeats this check for
            ' the exception path.
            If iStato = ConnectionState.Closed Then
                dc.Close()
            End If

        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown, so the caller gets no exception
            ' and no indication that the update failed.
            MessageBox.Show(ex.Message)
        Finally
            ' Closes the reader when an exception struck between ExecuteReader and the explicit
            ' Close.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            If dcCmd IsNot Nothing Then
                dcCmd.Dispose()
            End If
            ' Returns a connection opened here to the closed state, even if the exception happened
            ' after Open.
            If dc IsNot Nothing AndAlso iStato = ConnectionState.Closed AndAlso dc.State <> ConnectionState.Closed Then
                dc.Close()
            End If
        End Try
    End Sub

#End Region

End Module
