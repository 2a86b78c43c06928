Imports System
Imports System.Data.OleDb

Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Code that touches the control fields has to come after this call, because WithEvents fields
    ''' start as Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call. Managed components are released only
        ' then, never from the finalizer path.
        If disposing Then
            ' The components container can be Nothing. This check keeps Dispose from throwing a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, so the form's own cleanup is never
        ' skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
