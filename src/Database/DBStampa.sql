-- DBStampa.mdb: the database the Crystal Reports files log on to (FrmStampa sets LogOnInfo.ServerName).
-- The report stand-in reads no table from it, so the file is an empty valid database.
PRAGMA user_version = 1;
