Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any setup that reads or changes controls belongs after InitializeComponent, because until
    ''' then every control field is Nothing.
    ''' </summary>
    Public Sub New()
        ' The base Form is built first so that InitializeComponent can add controls, menus and the
        ' toolbar to a fully constructed form.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose() is called from code. On the finalizer path it is
        ' False, and other managed objects may already be finalized, so they must not be touched
        ' then.
        If disposing Then
            ' components stays Nothing when no designer-created component needs a container. This
            ' check keeps disposal from raising a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's window handle and child controls are
        ' always released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
