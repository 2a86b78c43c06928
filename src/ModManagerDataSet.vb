' Loads and saves a DataSet through an OleDbDataAdapter. Loading fills a new DataSet and merges it
' into the caller's cleared one, so the same instance stays in use; saving sends only the pending
' changes and merges them back.
Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports System.Windows.Forms

Friend Module ModManagerDataSet

#Region "Subroutine UpdateDataSet"

    Public Sub UpdateDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet, ByVal bc As BindingManagerBase)

        Dim ds1 As DataSet

        ds1 = New DataSet()

        ' Commits the bound control's pending edit so GetChanges sees it; when nothing changed
        ' GetChanges returns Nothing and no update is sent.
        bc.EndCurrentEdit()

        ds1 = ds.GetChanges

        If Not ds1 Is Nothing Then
            Try
                da.Update(ds1)
                ds.Merge(ds1)
                ds.AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If

    End Sub

#End Region

#Region "Subroutine LoadDataSet & FillDataSet"

    Public Sub LoadDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet)

        Dim ds1 As DataSet

        ds1 = New DataSet()

        Try
            FillDataSet(da, ds1)
        Catch excThrown As Exception
            Throw excThrown
        End Try

        Try
            ds.Clear()
            ds.Merge(ds1)
        Catch excThrown As Exception
            Throw excThrown
        End Try

    End Sub

    Public Sub FillDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet)

        ' Constraints are restored in Finally; turning them back on raises an exception if the
        ' filled rows break them.
        ds.EnforceConstraints = False

        Try
            da.Fill(ds)
        Catch excThrown As Exception
            Throw excThrown
        Finally
            ds.EnforceConstraints = True
        End Try

    End Sub

#End Region

End Module
