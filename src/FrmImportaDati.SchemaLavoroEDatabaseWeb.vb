' Brings data in from external sources. ImportDatiSchemaLavoro copies one employee's work
' schedules from a second database (dc2) into the main one (dc), then repoints dc2's linked
' time-filter and timecard rows to the new schedule IDs. It uses a temporary sign flip so that a
' remap cannot be matched twice. The download button first opens a transfer form for remote zip
' archives, then extracts every archive found in the local Import folder and deletes each archive
' afterwards.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Input
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports Compona.CMenu
Imports Compona.CFrame
Imports Compona.CDockContent
Imports Compona.CoreLib.Utilities
Imports Compona.CoreLib.Security
Imports System.Data.OleDb
Imports System.IO
Imports C1.C1Zip

Imports System.Windows.Forms

Partial Public Class FrmImportaDati

    Inherits System.Windows.Forms.Form

#Region " Codice generato dalla Finestra di Progettazione Windows Form "

#End Region

#Region " Eventi del Form "

#End Region

#Region " Routine "

#Region " Import SchemaLavoro "

    ''' <summary>
    ''' Copies the employee's schedules from dc2 into dc under the new employee ID, then points
    ''' dc2's linked rows at the new IDs. Errors go on to the caller, which stops the import; rows
    ''' handled before a failure stay written.
    ''' </summary>
    Private Sub ImportDatiSchemaLavoro(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal dc2 As System.Data.OleDb.OleDbConnection, ByVal iIDDipendenteOld As Integer, ByVal iIDDipendente2 As Integer, ByVal iIDDipendenteNew As Integer)

        Try

            ' The progress bar advances once per call, and DoEvents lets the form repaint during a
            ' long import.
            pgrImportazioneParziale.Value += 1
            Application.DoEvents()

            'Pulizia table
            Dim cmdTemp As New OleDbCommand("DELETE FROM D_SchemaLavoro WHERE IDDipendente = " & iIDDipendenteOld, dc)
            ' Removes the target's existing schedules for the old employee ID, so running the
            ' import again does not leave earlier copies next to the new ones.
            cmdTemp.ExecuteNonQuery()

            Dim cmdInsertGiornoTemp As OleDbCommand
            Dim dsD_SchemaLavoro As DataSet
            Dim drD_SchemaLavoro As DataRow
            Dim intIDSchemaLavoro As Integer

            dsD_SchemaLavoro = New DataSet

            'Precarico la table di ritorno
            ModManagerDataSet.LoadDataSet(daD_SchemaLavoro, dsD_SchemaLavoro)

            Dim dad_SchemaLavoro_2 = New OleDbDataAdapter("SELECT * FROM D_SchemaLavoro WHERE IDDipendente = " & iIDDipendente2, dc2)
            Dim dsD_SchemaLavoro_2 As New DataSet
            dad_SchemaLavoro_2.Fill(dsD_SchemaLavoro_2)

            ' Each source row is copied and remapped in turn; with no source rows, only the sign
            ' restore below runs.
            For j As Integer = 0 To dsD_SchemaLavoro_2.Tables(0).Rows.Count - 1

                Dim iID As Integer
                ' The source ID is kept to find the rows in dc2 that still point at this schedule.
                iID = CInt(dsD_SchemaLavoro_2.Tables(0).Rows(j).Item("ID"))

                'Aggiungo una riga al dataset di primo livello
                drD_SchemaLavoro = dsD_SchemaLavoro.Tables(0).NewRow
                For k As Integer = 0 To dsD_SchemaLavoro_2.Tables(0).Columns.Count - 1
                    ' Only columns present in both tables are copied, so source-only columns are
                    ' dropped.
                    If dsD_SchemaLavoro.Tables(0).Columns.IndexOf(dsD_SchemaLavoro_2.Tables(0).Columns(k).ColumnName) >= 0 Then
                        If dsD_SchemaLavoro_2.Tables(0).Columns(k).ColumnName = "IDDipendente" Then
                            'Assegno un valore fittizio
                            drD_SchemaLavoro(dsD_SchemaLavoro_2.Tables(0).Columns(k).ColumnName) = iIDDipendenteNew
                        Else
                            drD_SchemaLavoro(dsD_SchemaLavoro_2.Tables(0).Columns(k).ColumnName) = dsD_SchemaLavoro_2.Tables(0).Rows(j).Item(dsD_SchemaLavoro_2.Tables(0).Columns(k).ColumnName)
                        End If
                    End If
                Next
                dsD_SchemaLavoro.Tables(0).Rows.Add(drD_SchemaLavoro)

                'Aggiorno il dataset
                '-------------------------------------------------------------------------------------------------------
                ModManagerDataSet.UpdateDataSet(daD_SchemaLavoro, dsD_SchemaLavoro, BindingContext(dsD_SchemaLavoro, "D_SchemaLavoro"))

                cmdInsertGiornoTemp = New OleDbCommand("SELECT @@IDENTITY", dc)
                intIDSchemaLavoro = CInt(cmdInsertGiornoTemp.ExecuteScalar())

                ' Example: source ID 5 becomes new ID 12, so linked rows get -12, and a later
                ' source row with ID 12 will not match them.
                cmdInsertGiornoTemp = New OleDbCommand("UPDATE D_FiltraggioOrario SET IDSchemaLavoro = " & (-intIDSchemaLavoro) & " WHERE IDSchemaLavoro = " & iID, dc2)
                cmdInsertGiornoTemp.ExecuteNonQuery()

                ' Uses the same negation as D_FiltraggioOrario so that the final restore covers
                ' both tables.
                cmdInsertGiornoTemp = New OleDbCommand("UPDATE D_Cartellino SET IDSchemaLavoro = " & (-intIDSchemaLavoro) & " WHERE IDSchemaLavoro = " & iID, dc2)
                cmdInsertGiornoTemp.ExecuteNonQuery()

            Next

            ' Linked rows were marked with the negated new ID so that a new ID equal to a later
            ' source ID is not matched again; the sign is restored here.
            cmdInsertGiornoTemp = New OleDbCommand("UPDATE D_FiltraggioOrario SET IDSchemaLavoro = -IDSchemaLavoro WHERE IDSchemaLavoro < 0", dc2)
            ' Any row in dc2 that was already negative before the import is flipped as well.
            cmdInsertGiornoTemp.ExecuteNonQuery()

            cmdInsertGiornoTemp = New OleDbCommand("UPDATE D_Cartellino SET IDSchemaLavoro = -IDSchemaLavoro WHERE IDSchemaLavoro < 0", dc2)
            cmdInsertGiornoTemp.ExecuteNonQuery()

        Catch ex As Exception
            ' Rethrows the error unchanged, and nothing written so far is undone.
            Throw
        End Try

    End Sub

#End Region

#End Region

#Region " Eventi Controlli "

    Private Sub btnWebGetDataBase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebGetDataBase.Click

        Dim bFileTrovato As Boolean

        Try

            ' These settings are passed to the transfer form before it is shown modally.
            Dim frm As New FrmWebPubblicazioneFTP

            frm.bAvvioAutomatico = False
            frm.sModalita = "GET"
            frm.slblTipoFile = "File remoti"
            frm.slblTipoDirectory = "Directory locale:"
            frm.bBtnCompattaDBVisible = False
            frm.sWildCard = sPreferenzeUtente_Web_RemoteDir & "/DBOverTimeT*.zip"
            frm.sRemoteDir = sDriveServer & sPathServer & "\Import"

            frm.ShowDialog()

            'Estrazione dei file

            Dim zf As New C1ZipFile
            ' Extraction runs after the dialog closes and covers every zip in the Import folder,
            ' not only those just transferred.
            Dim di As New DirectoryInfo(sDriveServer & sPathServer & "\Import")
            ' The full path with exactly one trailing separator keeps the prefix check below from
            ' accepting a sibling folder such as "Import2".
            Dim sCartellaImport As String = Path.GetFullPath(di.FullName).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
            For Each fi As FileInfo In di.GetFiles("*.zip")
                bFileTrovato = True

                zf.Open(fi.FullName)
                For Each entry As C1ZipEntry In zf.Entries
                    ' Resolving the entry name against the folder exposes names like "..\x" that
                    ' would land outside it.
                    Dim sDestinazione As String = Path.GetFullPath(Path.Combine(sCartellaImport, entry.FileName))
                    If Not sDestinazione.StartsWith(sCartellaImport, StringComparison.OrdinalIgnoreCase) Then
                        Continue For
                    End If
                    zf.Entries.Extract(entry.FileName)
                Next
                ' Deleting the archive keeps a later run from extracting it again.
                File.Delete(fi.FullName)
            Next

            ' The success message appears only if at least one archive was found; otherwise
            ' nothing is shown.
            If bFileTrovato Then
                MessageBox.Show("Importazione terminata con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Errors are only shown to the user, and any archives extracted before the failure
            ' stay in place.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

End Class
