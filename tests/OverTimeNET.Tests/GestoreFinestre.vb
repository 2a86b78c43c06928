Imports System.Collections.Generic
Imports System.Globalization
Imports System.Reflection
Imports System.Security.Principal
Imports System.Threading

''' <summary>
''' Runs the program's code on an STA thread, as the program itself runs after a log-in (Italian
''' settings as start.sh gives them, the user Utente), and answers each message box it shows: it
''' records the text and clicks the next answer queued in Risposte (OK when none).
''' </summary>
Public Class GestoreFinestre
    Public ReadOnly Messaggi As New List(Of String)
    Public ReadOnly Risposte As New Queue(Of DialogResult)
    ''' <summary>Called on each tick with the program's open forms other than message boxes.</summary>
    Public AzioneSuFinestra As Action(Of Form)
    ''' <summary>The user logged in (Nothing: none yet, as before the log-in).</summary>
    Public Utente As IPrincipal = New GenericPrincipal(New GenericIdentity("prova"), {"ReadWrite"})

    Public Sub Esegui(ByVal azione As Action, Optional ByVal iTimeoutMs As Integer = 60000)
        Dim errore As Exception = Nothing
        Dim t As New Thread(Sub()
                                Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
                                If Utente IsNot Nothing Then Thread.CurrentPrincipal = Utente
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 150}
                                AddHandler timer.Tick, Sub(s, e) Rispondi()
                                timer.Start()
                                Try
                                    azione()
                                Catch ex As Exception
                                    errore = ex
                                Finally
                                    timer.Stop()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(iTimeoutMs) Then Throw New TimeoutException("Messaggi: " & String.Join(" | ", Messaggi))
        If errore IsNot Nothing Then Throw New Exception(errore.Message, errore)
    End Sub

    ''' <summary>Shows the form made by nuova as its caller opens it, runs the action on it, then closes it (unless the action did).</summary>
    Public Sub ConFinestra(Of T As Form)(ByVal nuova As Func(Of T), ByVal azione As Action(Of T))
        Esegui(Sub()
                   Dim frm = nuova()
                   frm.Show()
                   Try
                       azione(frm)
                   Finally
                       If Not frm.IsDisposed Then frm.Close()
                   End Try
               End Sub)
    End Sub

    ''' <summary>Raises an event of a control as the user's action does, through its protected On... method.</summary>
    Public Shared Sub Solleva(ByVal c As Object, ByVal sMetodo As String, ByVal e As EventArgs)
        c.GetType.GetMethod(sMetodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>Clicks a button as the user does: its Click event runs the handler the form joined to it.</summary>
    Public Shared Sub Clicca(ByVal b As ButtonBase)
        Solleva(b, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Clicks an (enabled) toolbar button: its toolbar raises ButtonClick.</summary>
    Public Shared Sub Clicca(ByVal btn As ToolBarButton)
        Assert.True(btn.Enabled, btn.ToolTipText & " non abilitato")
        Solleva(btn.Parent, "OnButtonClick", New ToolBarButtonClickEventArgs(btn))
    End Sub

    ''' <summary>The user leaving a box: its Leave handlers run.</summary>
    Public Shared Sub Lascia(ByVal c As Control)
        Solleva(c, "OnLeave", EventArgs.Empty)
    End Sub

    Private Sub Rispondi()
        For Each f As Form In New ArrayList(Application.OpenForms)
            If f.GetType.Name = "MessageBoxForm" Then
                Dim testo = f.GetType.GetProperty("UIAMessage", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f, Nothing)
                Messaggi.Add(CStr(testo))
                Dim risposta = If(Risposte.Count > 0, Risposte.Dequeue(), DialogResult.OK)
                Dim metodo = risposta.ToString.Replace("None", "Ok").Replace("OK", "Ok") & "Click"
                f.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {f, EventArgs.Empty})
                Return
            End If
        Next
        If AzioneSuFinestra IsNot Nothing Then
            For Each f As Form In New ArrayList(Application.OpenForms)
                ' Only once its Load has ended and it is on screen (Mono raises Shown then).
                If f.Visible AndAlso CBool(GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)) Then AzioneSuFinestra(f)
            Next
        End If
    End Sub
End Class
