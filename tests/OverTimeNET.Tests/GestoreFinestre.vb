Imports System.Collections.Generic
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's code on an STA thread, as the program itself runs, and answers each message
''' box it shows: it records the text and clicks the next answer queued in Risposte (OK when none).
''' </summary>
Public Class GestoreFinestre
    Public ReadOnly Messaggi As New List(Of String)
    Public ReadOnly Risposte As New Queue(Of DialogResult)
    ''' <summary>Called on each tick with the program's open forms other than message boxes.</summary>
    Public AzioneSuFinestra As Action(Of Form)

    Public Sub Esegui(ByVal azione As Action, Optional ByVal iTimeoutMs As Integer = 60000)
        Dim errore As Exception = Nothing
        Dim t As New Thread(Sub()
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

    ''' <summary>Clicks a button as the user does: its Click event runs the handler the form joined to it.</summary>
    Public Shared Sub Clicca(ByVal b As ButtonBase)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(b, New Object() {EventArgs.Empty})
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
                If f.Visible Then AzioneSuFinestra(f)
            Next
        End If
    End Sub
End Class
