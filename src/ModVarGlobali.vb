''' <summary>
''' Holds the program's global settings as shared module fields. They are filled once, in
''' declaration order, when any member of the module is first used. Most fields copy a raw string
''' from the appSettings section of the configuration file. A few are turned into a fraction or,
''' through ConvertiOreToMinuti, into an Integer. The drive and path settings are then joined with a
''' fixed Jet OLE DB prefix into connection strings for five server databases and one local folder,
''' and the trailing Integer fields stay at 0 until something assigns them.
''' </summary>
Friend Module ModVarGlobali

    ''' <summary>
    ''' AppSettings.Get returns Nothing for a key that is absent from the config file, so any of
    ''' these string settings can be Nothing rather than an empty string, and no default is supplied
    ''' here.
    ''' </summary>
    Public sDriveServer As String = System.Configuration.ConfigurationSettings.AppSettings.Get("DriveServer")
    Public sPathServer As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PathServer")

    Public sDriveLocale As String = System.Configuration.ConfigurationSettings.AppSettings.Get("DriveLocale")
    Public sPathLocale As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PathLocale")

    Public sPathBackupDB1 As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PathBackupDB1")
    Public sPathBackupDB2 As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PathBackupDB2")
    Public sPathBackupDB3 As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PathBackupDB3")

    ''' <summary>
    ''' Drive and path are kept as separate settings, like the server, local and backup pairs, and
    ''' nothing here inserts a separator between them.
    ''' </summary>
    Public sDriveScaricoTimb As String = System.Configuration.ConfigurationSettings.AppSettings.Get("DriveScaricoTimb")
    Public sPathScaricoTimb As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PathScaricoTimb")

    Public sDriveBackup As String = System.Configuration.ConfigurationSettings.AppSettings.Get("DriveBackup")
    Public sPathBackup As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PathBackup")

    Public sIDTerminale As String = System.Configuration.ConfigurationSettings.AppSettings.Get("IDTerminale")

    ''' <summary>
    ''' Option flags like these keep the exact configuration text with no conversion to Boolean, so
    ''' any test on them has to compare against that text as written.
    ''' </summary>
    Public sPreferenzeUtente_UbicazioneStruttura As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_UbicazioneStruttura")
    Public sPreferenzeUtente_RecapitoUffPresenze As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_RecapitoUffPresenze")
    Public sPreferenzeUtente_GestioneStd As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_GestioneStd")
    Public sPreferenzeUtente_GestioneEnb As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_GestioneEnb")
    Public sPreferenzeUtente_AttivaLogOperazioni As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_AttivaLogOperazioni")

    Public sPreferenzeUtente_DataFestivitaLocale As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_DataFestivitaLocale")
    Public sPreferenzeUtente_DescFestivitaLocale As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_DescFestivitaLocale")

    Public sPreferenzeUtente_GestioneRiposi_Turno2RipVar As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_GestioneRiposi_Turno2RipVar")

    Public sPreferenzeUtente_GestionePausaPranzo As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_GestionePausaPranzo")

    Public sPreferenzeUtente_GestioneSchemiLavoro As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_GestioneSchemiLavoro")

    ''' <summary>
    ''' The division implicitly converts the setting from String to Double, so a configured "25"
    ''' becomes 0.25. Text that cannot be converted throws during module initialization, and then
    ''' every member of the module becomes unusable through a TypeInitializationException.
    ''' </summary>
    Public dPreferenzeUtente_PercentualeIndRP As Double = (System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_PercentualeIndRP") / 100)

    ''' <summary>
    ''' Each BPOpzione value goes through ConvertiOreToMinuti once, at initialization, and only the
    ''' Integer result is kept. A failure inside that call breaks the whole module in the same way
    ''' as a bad percentage would.
    ''' </summary>
    Public iPreferenzeUtente_BPOpzione0 As Integer = ConvertiOreToMinuti(System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPOpzione0"))
    Public iPreferenzeUtente_BPOpzione2 As Integer = ConvertiOreToMinuti(System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPOpzione2"))
    ''' <summary>
    ''' The _Max5 companion, like _NoCorto further down, stays a plain string next to the converted
    ''' Integer option it goes with.
    ''' </summary>
    Public sPreferenzeUtente_BPOpzione2_Max5 As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPOpzione2_Max5")
    Public iPreferenzeUtente_BPOpzione3 As Integer = ConvertiOreToMinuti(System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPOpzione3"))
    Public iPreferenzeUtente_BPOpzione5 As Integer = ConvertiOreToMinuti(System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPOpzione5"))
    Public sPreferenzeUtente_BPOpzione5_NoCorto As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPOpzione5_NoCorto")
    Public iPreferenzeUtente_BPOpzioneAltre As Integer = ConvertiOreToMinuti(System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPOpzioneAltre"))

    Public iPreferenzeUtente_BPMinDopoPP As Integer = ConvertiOreToMinuti(System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_BPMinDopoPP"))

    ''' <summary>
    ''' The three header rows and the fax value come in parallel sets for the UNI, REG and UNI_NS
    ''' suffixes, which all have the same shape, so adding a variant means adding all four keys.
    ''' </summary>
    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI")
    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI")
    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI")
    Public sPreferenzeUtente_VisitaFiscale_FAX_UNI As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_FAX_UNI")

    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR1_REG As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR1_REG")
    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR2_REG As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR2_REG")
    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR3_REG As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR3_REG")
    Public sPreferenzeUtente_VisitaFiscale_FAX_REG As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_FAX_REG")

    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI_NS As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR1_UNI_NS")
    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI_NS As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR2_UNI_NS")
    Public sPreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI_NS As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_IntestazioneR3_UNI_NS")
    Public sPreferenzeUtente_VisitaFiscale_FAX_UNI_NS As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_VisitaFiscale_FAX_UNI_NS")

    Public sPreferenzeUtente_Export_EMailMittente As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Export_EMailMittente")

    ''' <summary>
    ''' The recipients are split by the same UNI, UNI_NS and REG suffixes as the fiscal visit
    ''' headers, plus an SRV recipient.
    ''' </summary>
    Public sPreferenzeUtente_Export_EMailDestinatarioUNI As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Export_EMailDestinatarioUNI")
    Public sPreferenzeUtente_Export_EMailDestinatarioUNI_NS As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Export_EMailDestinatarioUNI_NS")

    Public sPreferenzeUtente_Export_EMailDestinatarioREG As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Export_EMailDestinatarioREG")

    Public sPreferenzeUtente_Export_EMailDestinatarioSRV As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Export_EMailDestinatarioSRV")

    Public sPreferenzeUtente_EMail_SMTP As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_EMail_SMTP")
    Public sPreferenzeUtente_EMail_User As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_EMail_User")
    Public sPreferenzeUtente_EMail_Password As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_EMail_Password")

    Public sPreferenzeUtente_Web_Host As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Web_Host")
    Public sPreferenzeUtente_Web_User As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Web_User")
    Public sPreferenzeUtente_Web_Password As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Web_Password")
    Public sPreferenzeUtente_Web_RemoteDir As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_Web_RemoteDir")

    Public sPreferenzeUtente_StampaDF_UsaColore As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_StampaDF_UsaColore")
    Public sPreferenzeUtente_StampaDF_UsaGrassetto As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_StampaDF_UsaGrassetto")

    Public sPreferenzeUtente_StampaS_UsaColore As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_StampaS_UsaColore")
    Public sPreferenzeUtente_StampaS_UsaGrassetto As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_StampaS_UsaGrassetto")

    Public sPreferenzeUtente_StampaAssTutte_UsaGrassetto As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_StampaAssTutte_UsaGrassetto")
    Public sPreferenzeUtente_StampaAssCO_UsaGrassetto As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_StampaAssCO_UsaGrassetto")
    Public sPreferenzeUtente_StampaAssM_UsaGrassetto As String = System.Configuration.ConfigurationSettings.AppSettings.Get("PreferenzeUtente_StampaAssM_UsaGrassetto")

    ''' <summary>
    ''' The working directory is captured once, when the module initializes, so a later change of
    ''' the current directory is not reflected in this value.
    ''' </summary>
    Public sPathApplicazione As String = System.Environment.CurrentDirectory

    ''' <summary>
    ''' The prefix ends at "Data Source=", so whatever is appended next is read as the database file
    ''' path.
    ''' </summary>
    Public sDBProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="

    Public sDBPassword As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

    ''' <summary>
    ''' This depends on sDBProvider, sDriveServer, sPathServer and sDBPassword being declared above
    ''' it. Module initializers run in textual order, so moving this line higher would concatenate
    ''' Nothing, which adds no text, in place of those values. For example, with a drive of "X:" and
    ''' a path of "\Dati" the data source is X:\Dati\DBOverTime.mdb.
    ''' </summary>
    Public sConnectionStringDBServer As String = sDBProvider & sDriveServer & sPathServer & "\DBOverTime.mdb; " & sDBPassword

    ''' <summary>
    ''' The maintenance and log databases sit in the same server folder and use the same password
    ''' clause; only the file name differs.
    ''' </summary>
    Public sConnectionStringDBServerMnt As String = sDBProvider & sDriveServer & sPathServer & "\DBOverTimeMnt.mdb; " & sDBPassword

    Public sConnectionStringDBServerLog As String = sDBProvider & sDriveServer & sPathServer & "\DBOverTimeLog.mdb; " & sDBPassword

    ''' <summary>
    ''' Unlike the server strings, this one stops at a folder path ending in "\Database\", with no
    ''' file name and no password clause, so a database file name has to be appended before it can
    ''' open anything.
    ''' </summary>
    Public sConnectionStringDBLocale As String = sDBProvider & sDriveLocale & sPathLocale & "\Database\"

    ''' <summary>
    ''' The two WebMovMed databases are also taken from the server drive and path, not from the
    ''' local ones.
    ''' </summary>
    Public sConnectionStringDBWebMovMed As String = sDBProvider & sDriveServer & sPathServer & "\DBWebMovMed.mdb; " & sDBPassword
    Public sConnectionStringDBWebMovMed_I As String = sDBProvider & sDriveServer & sPathServer & "\DBWebMovMed_I.mdb; " & sDBPassword

    ''' <summary>
    ''' These fields have no initializer and are never assigned in this module, so they read 0 until
    ''' other code sets them, despite the s prefix used for the string settings.
    ''' </summary>
    Public sArt44_Co4_Reg As Integer
    Public sArt44_Co4_Uni As Integer
    Public sSalAcc_TP_LimMax_Reg As Integer
    Public sSalAcc_TP_LimMax_Uni As Integer
    Public sSalAcc_TP_LimMinFC As Integer

    Public sSalAcc_TP_RifEntrata As Integer
    Public sSalAcc_TP_RifUscita As Integer

    Public sRiep_StrIndVillaPrirarix As Integer
    Public sRiep_AssenzePermessi As Integer

End Module
