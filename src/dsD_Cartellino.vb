' Typed DataSet for the table D_Cartellino (daily timesheet), in place of the missing designer-generated class.
Public Class dsD_Cartellino
    Inherits DataSetTipizzato

    Public Sub New()
        MyBase.New("dsD_Cartellino", New D_CartellinoDataTable)
    End Sub

    Public ReadOnly Property D_Cartellino() As D_CartellinoDataTable
        Get
            Return CType(Tables("D_Cartellino"), D_CartellinoDataTable)
        End Get
    End Property

    Public Class D_CartellinoDataTable
        Inherits TabellaTipizzata

        Public Sub New()
            ' ID is the key that counts down, while IDDipendente is a plain column with no
            ' uniqueness, so the table can hold any number of rows for the same IDDipendente.
            MyBase.New("D_Cartellino", "ID")
            AddColumns(GetType(Integer), "IDDipendente")
            AddColumns(GetType(Date), "Data")
            AddColumns(GetType(Integer), "IDSchemaLavoro", "IDAssenza1", "IDPermesso", "IDMansione1")
            AddColumns(GetType(Boolean), "Automatico")
            AddColumns(GetType(Byte), "Turno")
            AddColumns(GetType(String), "Note", "Ind_Art44", "Ind_SalAcc", "Ind_Altre", "Ind_Altre1")
            ' The _Dalle and _Alle times are String columns, not Date, so the table checks nothing
            ' about their form and whatever reads them must parse the text itself.
            AddColumns(GetType(String), "Permesso_Dalle", "Permesso_Alle", "Guardia_Dalle", "Guardia_Alle", "Rep_Dalle", "Rep_Alle", "RecuperoMP_Dalle", "RecuperoMP_Alle")
            AddColumns(GetType(String), "StrFer_I", "StrFer_G", "StrFer_R", "StrFoN_I", "StrFoN_G", "StrFoN_R", "StrFen_I", "StrFen_G", "StrFen_R")
            ' The Tot* values are text as well, so any sum over them needs a conversion first; in
            ' this table only Data is a Date.
            AddColumns(GetType(String), "TotOreServizio", "TotOreDovute", "TotOreEffettuate", "TotOrePausaPranzo", "TotOrePermessoNDR", "TotOreDaDareDSE", "TotOreDaDareDSR")
            AddColumns(GetType(String), "TotOreDaDarePDR", "TotOreRecuperoMAT", "TotOreRecuperoMP", "TotOreRecuperoMP_CNG")
        End Sub
    End Class

End Class
