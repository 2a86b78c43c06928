Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' Controls on this form exist only after InitializeComponent returns, so any code that touches
    ''' them must follow that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose; when the finalizer runs
        ' (disposing False), other managed objects may already be finalized and must not be
        ' touched.
        If disposing Then
            ' components stays Nothing when the designer has added nothing that needs a container,
            ' so this check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths so the base Form always releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form

#End Region

End Class
