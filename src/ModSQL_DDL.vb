' Builds OleDb commands: it copies or rebinds an adapter's insert, update and delete commands, and
' creates Access queries that count D_Cartellino rows for one IDDipendente between two dates. The
' count queries take bracketed parameters by position, in the order @IDDipendente, @Data1, @Data2
' and, where used, @SuperFestivi, so the caller must add them in that order. Weekday uses Access's
' default week, 1 for Sunday and 7 for Saturday. Hours are read as Val(Left(TotOreServizio,2)),
' e.g. "08:30" gives 8.
Option Strict On
Option Explicit On

Imports System.Data.OleDb

Friend Module ModSQL_DDL

#Region "Stored Procedure Calendario"

#Region "Definizione SP spInsert"

    ' spNonPrevisto
    Public Function SQLDef_spInsert(ByVal dcSQL As OleDbConnection, _
                                    ByVal daSQL As OleDbDataAdapter) As OleDbCommand

        Dim sSQL As String
        Dim dcmSQL As OleDbCommand
        Dim i As Integer
        Dim prmInsert As OleDbParameter

        ' A new command bound to dcSQL gets the insert text and a new parameter for each original,
        ' with its name, OleDbType, size and source column; the adapter's own InsertCommand is not
        ' rebound.
        sSQL = daSQL.InsertCommand.CommandText

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        For i = 0 To daSQL.InsertCommand.Parameters.Count - 1
            prmInsert = daSQL.InsertCommand.Parameters(i)
            dcmSQL.Parameters.Add(New OleDbParameter(prmInsert.ParameterName, prmInsert.OleDbType, prmInsert.Size, prmInsert.SourceColumn))
        Next

        Return dcmSQL

    End Function

#End Region

#Region "Definizione SP spUpdate"

    ' spAggiornaDipendente
    Public Function SQLDef_spUpdate(ByVal dcSQL As OleDbConnection, ByVal daSQL As OleDbDataAdapter) As OleDbCommand

        Dim dcmSQL As OleDbCommand

        ' This is the adapter's own UpdateCommand, not a copy, so pointing it at dcSQL also
        ' changes the adapter.
        dcmSQL = daSQL.UpdateCommand
        dcmSQL.Connection = dcSQL

        Return dcmSQL

    End Function

#End Region

#Region "Definizione SP spDelete"

    ' spCancellaDipendente
    Public Function SQLDef_spDelete(ByVal dcSQL As OleDbConnection, ByVal daSQL As OleDbDataAdapter) As OleDbCommand

        Dim dcmSQL As OleDbCommand

        ' As with the update, the adapter's DeleteCommand itself is rebound to dcSQL and returned.
        dcmSQL = daSQL.DeleteCommand
        dcmSQL.Connection = dcSQL

        Return dcmSQL

    End Function

#End Region

#End Region

#Region "Stored Procedure Indennita"

    Public Function SQLDef_spGuardieFestive(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Counts Sundays, without looking at @SuperFestivi, where IDMansione1 is 0 or 2 with at
        ' least 3 hours, or 3 with at least 15. E.g. a Sunday row with "04:00" counts for
        ' IDMansione1 2 but not for 3.
        sSQL =  "SELECT Count(*) AS Totale FROM(D_Cartellino) " & _
                "WHERE IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "Weekday([Data])=1 And " & _
                "(((IDMansione1=0 Or IDMansione1=2) And Val(Left(TotOreServizio,2))>=3) Or " & _
                    "(IDMansione1=3 And Val(Left(TotOreServizio,2))>=15));"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spGuardieSuperFestive(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' A date counts as listed when CStr([Data]) occurs anywhere in the @SuperFestivi string;
        ' Sundays are excluded. IDMansione1 other than 3 needs at least 3 hours, 3 needs at least
        ' 15.
        sSQL =  "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))>0 And Weekday([Data])<>1 And " & _
                "((IDMansione1<>3 And Val(Left(TotOreServizio,2))>=3) Or " & _
                    "(IDMansione1=3 And Val(Left(TotOreServizio,2))>=15));"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spNottiFeriali(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Rows with IDMansione1 3 and at least 3 hours on days that are neither Sunday nor listed
        ' in @SuperFestivi; Saturdays are included.
        sSQL =  "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))=0 And Weekday([Data])<>1 And " & _
                "IDMansione1=3 And Val(Left(TotOreServizio,2))>=3;"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spNottiFestive(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Sunday rows with IDMansione1 3 and at least 3 hours; @SuperFestivi is not used, so this
        ' query takes only three parameters.
        sSQL = "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "Weekday([Data])=1 And " & _
                "IDMansione1=3 And Val(Left(TotOreServizio,2))>=3;"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spNottiSuperFestive(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Same test as the weekday nights query, but for dates listed in @SuperFestivi, still
        ' excluding Sundays.
        sSQL = "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))>0 And Weekday([Data])<>1 And " & _
                "IDMansione1=3 And Val(Left(TotOreServizio,2))>=3;"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    ' Calcolo SuperCat

    Public Function SQLDef_spGuardieFestiveSC_Intere(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Full count: Sundays not listed in @SuperFestivi, where IDMansione1 0 or 2 needs at least
        ' 7 hours and 3 needs at least 15.
        sSQL = "SELECT Count(*) AS Totale FROM(D_Cartellino) " & _
                    "WHERE IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                    "Weekday([Data])=1 And " & _
                    "InStr([@SuperFestivi],CStr([Data]))=0 And " & _
                    "(((IDMansione1=0 Or IDMansione1=2) And Val(Left(TotOreServizio,2))>=7) Or " & _
                        "(IDMansione1=3 And Val(Left(TotOreServizio,2))>=15));"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spGuardieFestiveSC_Mezze(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Half count on the same Sundays: IDMansione1 0 or 2 with 3 to 6 hours, so a row is
        ' counted here or by the full query, never both; IDMansione1 3 has no half case.
        sSQL =  "SELECT Count(*) AS Totale FROM(D_Cartellino) " & _
                    "WHERE IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                    "Weekday([Data])=1 And " & _
                    "InStr([@SuperFestivi],CStr([Data]))=0 And " & _
                    "(((IDMansione1=0 Or IDMansione1=2) And Val(Left(TotOreServizio,2))>=3 And Val(Left(TotOreServizio,2))<7));"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spGuardieSuperFestiveSC_Intere(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Unlike the super-holiday query above, Sundays are not excluded: any listed date counts,
        ' with IDMansione1 other than 3 needing 7 hours and 3 needing 15.
        sSQL =  "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))>0 And " & _
                "((IDMansione1<>3 And Val(Left(TotOreServizio,2))>=7) Or " & _
                    "(IDMansione1=3 And Val(Left(TotOreServizio,2))>=15));"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spGuardieSuperFestiveSC_Mezze(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Half count for listed dates: IDMansione1 other than 3 with 3 to 6 hours, e.g. "05:00"
        ' counts here and "07:00" in the full query.
        sSQL = "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))>0 And " & _
                "((IDMansione1<>3 And Val(Left(TotOreServizio,2))>=3 And Val(Left(TotOreServizio,2))<7));"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spNottiFerialiSC(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Excludes Sunday (1) and Saturday (7), which are counted separately by the next two
        ' queries.
        sSQL = "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))=0 And " & _
                "Weekday([Data])<>1 And Weekday([Data])<>7 And " & _
                "IDMansione1=3 And Val(Left(TotOreServizio,2))>=3;"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spNottiSabatoSC(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        sSQL = "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))=0 And " & _
                "Weekday([Data])=7 And " & _
                "IDMansione1=3 And Val(Left(TotOreServizio,2))>=3;"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spNottiFestiveSC(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        sSQL = "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))=0 And " & _
                "Weekday([Data])=1 And " & _
                "IDMansione1=3 And Val(Left(TotOreServizio,2))>=3;"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

    Public Function SQLDef_spNottiSuperFestiveSC(ByVal dcSQL As OleDbConnection) As OleDbCommand

        Dim dcmSQL As OleDbCommand
        Dim sSQL As String

        ' Any date listed in @SuperFestivi, whatever the weekday, so a listed Saturday or Sunday
        ' is counted here and left out of the three queries above.
        sSQL =  "SELECT Count(*) AS Totale FROM D_Cartellino WHERE " & _
                "IDDipendente=[@IDDipendente] And Data>=[@Data1] And Data<=[@Data2] And " & _
                "InStr([@SuperFestivi],CStr([Data]))>0 And " & _
                "IDMansione1=3 And Val(Left(TotOreServizio,2))>=3;"

        dcmSQL = New OleDbCommand(sSQL, dcSQL)

        Return dcmSQL

    End Function

#End Region

End Module
