' Fills one day's timesheet row with overtime values and allowance flags, and converts raw clock
' punch download files into the output file named by a clock's row. AssegnaStrIndGiornaliere
' writes into the first row of the given DataView and calls SetIndennitaGiornaliere once per
' allowance group, so each group is stored as a fixed-order string of "1"/"0" characters. The
' three conversion routines follow one path: find the source file in the download folder, copy it
' to Timbrate.txt in the server folder, delete the source, filter its lines into the output file,
' then delete the temporary copy. They depend on the module-level drive and path strings for both
' folders.
Imports System.Data
Imports System.Data.Odbc
Imports System
Imports Microsoft.VisualBasic
Imports System.IO

Partial Module ModFunzioniUtili

#Region " Assegna Valori"

	Public Sub AssegnaStrIndGiornaliere( _
	ByVal sTotOreRecuperoMAT As String, _
	ByVal aStraordinario As Array, _
	ByVal aInd_Art44 As Array, _
	ByVal aInd_SalAcc As Array, _
	ByVal aInd_Altre As Array, _
	ByVal aInd_Altre1 As Array, _
	ByRef dvD_Cartellino As DataView)

		Dim sStr(37) As Object

		sStr(0) = ""	' Table
		sStr(1) = ""	' Matricola
		sStr(2) = ""	' CodDitta
		sStr(3) = ""	' Progressivo
		sStr(4) = ""	' Data
		sStr(5) = ""	' Ind_Orario
		sStr(6) = ""	' Ind_Buoni
		sStr(7) = ""	' Ind_Acc
		sStr(8) = ""	' Causale
		sStr(9) = ""	' TotOreRecuperoMAT

		' Ind_Art44
		' solo il Flag CoDip_3 puo' essere attivo 
		' se e' attivo bisogna inserire anche un CoDip_1 o CoDip_4
		sStr(10) = False	' CoDip_3
		sStr(11) = False	' CoDip_4
		sStr(12) = False	' CoDip_5 
		sStr(13) = False	' CoDip_6ab 
		sStr(14) = False	' CoDip_6c 
		sStr(15) = False	' CoDip_7
		sStr(16) = False	' CoDip_8
		sStr(17) = False	' CoDip_11
		sStr(18) = False	' CoDip_12a
		sStr(19) = False	' CoDip_12b

		' Ind_SalAcc
		sStr(20) = False	' B
		sStr(21) = False	' CCo4
		sStr(22) = False	' CCo1 
		sStr(23) = False	' CCo1b 
		sStr(24) = False	' CCo1c 
		sStr(25) = False	' CCoTA 
		sStr(26) = False	' CCo2 
		sStr(27) = False	' CCoTP 
		sStr(28) = False	' CCoT5
		' Ind_Altre
		sStr(29) = False	' IndMec 
		sStr(30) = False	' RG 
		sStr(31) = False	' BuonoPasto 
		sStr(32) = False	' Incentivo 
		sStr(33) = False	' Pomeriggio
		' Ind_Altre1
		sStr(34) = False	' Notte
		sStr(35) = False	' Rep1
		sStr(36) = False	' Rep1_5
		sStr(37) = False	' Rep2 

		' Every write targets row 0 of the view as currently filtered, so the view must hold at
		' least one row or the indexing throws.
		dvD_Cartellino(0)("TotOreRecuperoMAT") = sTotOreRecuperoMAT

		' Nine overtime slots are copied unchanged, indexed by Straordinario members: feriale,
		' festivo and festivo notturno for each of the I, G and R prefixes.
		dvD_Cartellino(0)("StrFer_I") = aStraordinario(Straordinario.I_Feriale)
		dvD_Cartellino(0)("StrFoN_I") = aStraordinario(Straordinario.I_Festivo)
		dvD_Cartellino(0)("StrFeN_I") = aStraordinario(Straordinario.I_FestivoNotturno)
		dvD_Cartellino(0)("StrFer_G") = aStraordinario(Straordinario.G_Feriale)
		dvD_Cartellino(0)("StrFoN_G") = aStraordinario(Straordinario.G_Festivo)
		dvD_Cartellino(0)("StrFeN_G") = aStraordinario(Straordinario.G_FestivoNotturno)
		dvD_Cartellino(0)("StrFer_R") = aStraordinario(Straordinario.R_Feriale)
		dvD_Cartellino(0)("StrFoN_R") = aStraordinario(Straordinario.R_Festivo)
		dvD_Cartellino(0)("StrFeN_R") = aStraordinario(Straordinario.R_FestivoNotturno)

		dvD_Cartellino(0)("Ind_Art44") = SetIndennitaGiornaliere("Ind_Art44", aInd_Art44)
		dvD_Cartellino(0)("Ind_SalAcc") = SetIndennitaGiornaliere("Ind_SalAcc", aInd_SalAcc)
		dvD_Cartellino(0)("Ind_Altre") = SetIndennitaGiornaliere("Ind_Altre", aInd_Altre)
		dvD_Cartellino(0)("Ind_Altre1") = SetIndennitaGiornaliere("Ind_Altre1", aInd_Altre1)

	End Sub

	''' <summary>
	''' Appends one character per flag in a fixed order, so each position in the result always means
	''' the same flag. A group name matching no Case returns Nothing, because strInd is never
	''' assigned.
	''' </summary>
	Public Function SetIndennitaGiornaliere(ByVal sGruppo As String, ByVal aInd As Array) As String

		Dim strInd As String

		Select Case sGruppo

			Case "Ind_Art44"

				' solo il Flag CoDip_3 puo' essere attivo 
				' se e' attivo bisogna inserire anche un CoDip_1 o CoDip_4

				strInd += IIf(aInd(Ind_Art44.Co3), "1", "0")
				' The Ind_Art44 string is ten characters, starting with Co3 and then Co4 through
				' Co12b.
				strInd += IIf(aInd(Ind_Art44.Co4), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co5), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co6ab), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co6c), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co7), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co8), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co11), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co12a), "1", "0")
				strInd += IIf(aInd(Ind_Art44.Co12b), "1", "0")

			Case "Ind_SalAcc"

				' Nine characters, from B to CCoT5.
				strInd += IIf(aInd(Ind_SalAcc.B), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCo4), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCo1), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCo1b), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCo1c), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCoTA), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCo2), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCoTP), "1", "0")
				strInd += IIf(aInd(Ind_SalAcc.CCoT5), "1", "0")

			Case "Ind_Altre"

				strInd += IIf(aInd(Ind_Altre.IndMec), "1", "0")
				strInd += IIf(aInd(Ind_Altre.RG), "1", "0")
				strInd += IIf(aInd(Ind_Altre.BuonoPasto), "1", "0")
				strInd += IIf(aInd(Ind_Altre.Incentivo), "1", "0")
				strInd += IIf(aInd(Ind_Altre.Pomeriggio), "1", "0")
				' The constant "0" pads Ind_Altre to six characters; with IndMec and BuonoPasto
				' set the result is "101000".
				strInd += "0"

			Case "Ind_Altre1"

				' Four characters, for example "1000" when only Notte is set.
				strInd += IIf(aInd(Ind_Altre1.Notte), "1", "0")
				strInd += IIf(aInd(Ind_Altre1.Rep1), "1", "0")
				strInd += IIf(aInd(Ind_Altre1.Rep1_5), "1", "0")
				strInd += IIf(aInd(Ind_Altre1.Rep2), "1", "0")

		End Select

		Return strInd

	End Function

#End Region

#Region " Conversione File di Scarico Timbrature "

	Public Sub ConvertiFileScarico_DorravioStatistica(ByVal drP_Orologio As DataRow)

		' File.Copy has no overwrite flag here, so an existing Timbrate.txt makes it throw;
		' Teco.dat is then not deleted and the error goes to the message box.
		Try

			' verifica se esiste il file " TECO.DAT "
			If File.Exists(sDriveScaricoTimb & sPathScaricoTimb & "\Teco.dat") Then

				' copia file " TECO.DAT " in " Timbrate.txt "
				File.Copy(sDriveScaricoTimb & sPathScaricoTimb & "\Teco.dat", sDriveServer & sPathServer & "\Timbrate.txt")

				' cancella file File " TECO.DAT "
				File.Delete(sDriveScaricoTimb & sPathScaricoTimb & "\Teco.dat")

				Dim myFile As New StreamReader(File.OpenRead(sDriveServer & sPathServer & "\Timbrate.txt"))
				Dim strLine As String
				' The output path comes from the clock row's NomeFileScarico column, and
				' StreamWriter replaces any existing file there.
				Dim outFile As New StreamWriter(DirectCast(drP_Orologio.Item("NomeFileScarico"), String))
				Do While myFile.Peek <> -1

					strLine = myFile.ReadLine()

					' Only lines of 55, 56 or 57 characters are kept, and the record start moves
					' by one per extra character. The record is always the last 32 characters: for
					' a 56-character line, characters 24–25 must be "31" and characters 24–55 are
					' written. Lines of any other length are dropped.
					If strLine.Length = 55 Then
						If strLine.Substring(23, 2) = "31" Then outFile.WriteLine(strLine.Substring(23, 32))
					ElseIf strLine.Length = 56 Then
						If strLine.Substring(24, 2) = "31" Then outFile.WriteLine(strLine.Substring(24, 32))
					ElseIf strLine.Length = 57 Then
						If strLine.Substring(25, 2) = "31" Then outFile.WriteLine(strLine.Substring(25, 32))
					End If

				Loop

				' chiude file 
				myFile.Close()
				' Closing the writer flushes the filtered records before the temporary copy is
				' deleted.
				outFile.Close()

				' cancella file File " TECO" 
				File.Delete(sDriveServer & sPathServer & "\Timbrate.txt")

			End If

		Catch ex As Exception

			' Failures are only shown to the user. A source file already deleted stays deleted.
			MessageBox.Show(ex.Message)

		End Try

	End Sub

	Public Sub ConvertiFileScarico_DorravioElettrica(ByVal drP_Orologio As DataRow)

		Try

			' verifica se esiste il file " TECO.DAT "
			If File.Exists(sDriveScaricoTimb & sPathScaricoTimb & "\Teco.dat") Then

				' copia file " TECO.DAT " in " Timbrate.txt "
				File.Copy(sDriveScaricoTimb & sPathScaricoTimb & "\Teco.dat", sDriveServer & sPathServer & "\Timbrate.txt")

				' cancella file File " TECO.DAT "
				File.Delete(sDriveScaricoTimb & sPathScaricoTimb & "\Teco.dat")

				Dim myFile As New StreamReader(File.OpenRead(sDriveServer & sPathServer & "\Timbrate.txt"))
				Dim strLine As String
				Dim outFile As New StreamWriter(DirectCast(drP_Orologio.Item("NomeFileScarico"), String))
				Do While myFile.Peek <> -1

					strLine = myFile.ReadLine()

					' Accepts 54- or 55-character lines. The 32 characters taken end one before
					' the last character: for a 54-character line that is indexes 21–52, kept only
					' when indexes 21–22 are "31".
					If strLine.Length = 54 Then
						If strLine.Substring(21, 2) = "31" Then outFile.WriteLine(strLine.Substring(21, 32))
					ElseIf strLine.Length = 55 Then
						If strLine.Substring(22, 2) = "31" Then outFile.WriteLine(strLine.Substring(22, 32))
					End If

				Loop

				' chiude file 
				myFile.Close()
				outFile.Close()

				' cancella file File " TECO" 
				File.Delete(sDriveServer & sPathServer & "\Timbrate.txt")

			End If

		Catch ex As Exception

			MessageBox.Show(ex.Message)

		End Try

	End Sub

	''' <summary>
	''' Unlike the other two routines, the copy passes True, so an existing Timbrate.txt is
	''' overwritten instead of causing an error.
	''' </summary>
	Public Sub ConvertiFileScarico_DorravioConnect(ByVal drP_Orologio As DataRow)

		Try

			' verifica se esiste il file " TIMBRA.DAT "
			If File.Exists(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat") Then

				' copia file " TIMBRA.DAT " in " Timbrate.txt "
				File.Copy(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat", sDriveServer & sPathServer & "\Timbrate.txt", True)

				' cancella file File " TIMBRA.DAT "
				File.Delete(sDriveScaricoTimb & sPathScaricoTimb & "\Timbra.dat")

				' The Using blocks close both files even when the loop throws.
				Using myFile As New StreamReader(File.OpenRead(sDriveServer & sPathServer & "\Timbrate.txt"))
				Dim strLine As String
				Using outFile As New StreamWriter(DirectCast(drP_Orologio.Item("NomeFileScarico"), String))

				Do While myFile.Peek <> -1

					strLine = myFile.ReadLine()
					' Whole lines are copied unless the characters at indexes 28–29 are "01". A
					' line shorter than 30 characters makes Substring throw, which ends the
					' conversion and leaves Timbrate.txt on disk.
					If strLine.Substring(28, 2) <> "01" Then
						outFile.WriteLine(strLine)
					End If

				Loop

				' chiude file 
				myFile.Close()
				outFile.Close()
				End Using
				End Using

				' cancella file File " TIMBRA" 
				File.Delete(sDriveServer & sPathServer & "\Timbrate.txt")

			End If

		Catch ex As Exception

			MessageBox.Show(ex.Message)

		End Try

	End Sub

#End Region

End Module
