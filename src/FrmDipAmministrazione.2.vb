Imports OverTime.NET.CEnumerator
Imports OverTime.NET.CUtility
Imports OverTime.NET.CDBConnection
Imports Compona.CoreLib.Office.Outlook
Imports OverTime.NET.CDocument


Partial Public Class FrmDipAmministrazione
    Inherits System.Windows.Forms.Form

End Class
