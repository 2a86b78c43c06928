' Stand-in for ComponentOne C1Input (C1.Win.C1Input): C1TextBox, a TextBox that keeps a typed Value.
' Written from the callers in src/ (FrmDipContatori.*, FrmInserimentoDomande.*): only what they use.
Imports System.Globalization

Namespace C1.Win.C1Input

    Public Enum FormatTypeEnum
        DefaultFormat = 0
        CustomFormat = 1
    End Enum

    Public Enum PostValidationTypeEnum
        None = 0
        NonEmpty = 1
        PostValidationEvent = 2
    End Enum

    ''' <summary>Why a validation failed; 0 means no error (the callers compare Reason with 0).</summary>
    Public Enum ValidationErrorReasonEnum
        None = 0
        ParsingError = 1
        PostValidationError = 2
    End Enum

    ''' <summary>The check made after the text has been turned into a value.</summary>
    Public Class PostValidation
        Public Property Validation As PostValidationTypeEnum = PostValidationTypeEnum.None
    End Class

    ''' <summary>The message shown when a validation fails; nothing is shown while ErrorMessage is empty.</summary>
    Public Class ErrorInfo
        Public Property ErrorMessage As String = ""
        Public Property ErrorMessageCaption As String = ""
    End Class

    Public Class ValidationErrorEventArgs
        Inherits EventArgs

        Public Sub New(ByVal reason As ValidationErrorReasonEnum)
            Me.Reason = reason
        End Sub

        Public ReadOnly Property Reason As ValidationErrorReasonEnum
        Public ReadOnly Property ErrorInfo As New Global.C1.Win.C1Input.ErrorInfo
    End Class

    Public Class PostValidationEventArgs
        Inherits EventArgs

        ''' <summary>Set to False by the handler to refuse the value.</summary>
        Public Property Succeeded As Boolean = True
    End Class

    ''' <summary>
    ''' A TextBox holding a Value of type DataType. Setting Value shows it formatted (CustomFormat for a
    ''' Date when FormatType is CustomFormat) unless TextDetached is True. The text becomes the Value
    ''' through UpdateValueWithCurrentText, or on validation when the text changed: a text that doesn't
    ''' convert to DataType, or that fails PostValidation, raises ValidationError and leaves Value as it was.
    ''' </summary>
    Public Class C1TextBox
        Inherits TextBox

        Private oValue As Object = DBNull.Value
        Private sTestoValidato As String = ""

        Public Event ValidationError(ByVal sender As Object, ByVal e As ValidationErrorEventArgs)
        Public Event PostValidating(ByVal sender As Object, ByVal e As PostValidationEventArgs)

        Public Property DataType As Type = GetType(String)
        Public Property FormatType As FormatTypeEnum = FormatTypeEnum.DefaultFormat
        Public Property CustomFormat As String = ""
        ''' <summary>Kept as set; an all-placeholder text ("___.__") counts as empty.</summary>
        Public Property EditMask As String = ""
        Public Property AllowDbNull As Boolean = True
        Public Property TextDetached As Boolean = False

        Public ReadOnly Property PostValidation As New Global.C1.Win.C1Input.PostValidation

        Public Property Value As Object
            Get
                Return oValue
            End Get
            Set(ByVal v As Object)
                If v Is Nothing Then v = DBNull.Value
                oValue = v
                If Not TextDetached Then MyBase.Text = Formatta(v)
                sTestoValidato = MyBase.Text
            End Set
        End Property

        ''' <summary>Turns the current text into Value, with the same checks as on validation.</summary>
        Public Function UpdateValueWithCurrentText() As Boolean
            Return Valida()
        End Function

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            MyBase.OnValidating(e)
            If MyBase.Text <> sTestoValidato Then Valida()
        End Sub

        Private Function Valida() As Boolean
            Dim v As Object = Nothing
            If Not Converti(MyBase.Text, v) Then Return Errore(ValidationErrorReasonEnum.ParsingError)

            Select Case PostValidation.Validation
                Case PostValidationTypeEnum.NonEmpty
                    If IsDBNull(v) OrElse Vuoto(MyBase.Text) Then Return Errore(ValidationErrorReasonEnum.PostValidationError)
                Case PostValidationTypeEnum.PostValidationEvent
                    Dim ePV As New PostValidationEventArgs
                    Try
                        RaiseEvent PostValidating(Me, ePV)
                    Catch ex As Exception
                        ' A handler that can't read the text refuses it.
                        ePV.Succeeded = False
                    End Try
                    If Not ePV.Succeeded Then Return Errore(ValidationErrorReasonEnum.PostValidationError)
            End Select

            oValue = v
            If Not TextDetached Then MyBase.Text = Formatta(v)
            sTestoValidato = MyBase.Text
            Return True
        End Function

        Private Function Errore(ByVal reason As ValidationErrorReasonEnum) As Boolean
            Dim e As New ValidationErrorEventArgs(reason)
            sTestoValidato = MyBase.Text
            RaiseEvent ValidationError(Me, e)
            If e.ErrorInfo.ErrorMessage <> "" Then
                MessageBox.Show(e.ErrorInfo.ErrorMessage, e.ErrorInfo.ErrorMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            Return False
        End Function

        ''' <summary>True when the text has no letter or digit (blank, or only mask placeholders).</summary>
        Private Shared Function Vuoto(ByVal sTesto As String) As Boolean
            For Each c As Char In sTesto
                If Char.IsLetterOrDigit(c) Then Return False
            Next
            Return True
        End Function

        Private Function Formatta(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If FormatType = FormatTypeEnum.CustomFormat AndAlso CustomFormat <> "" AndAlso TypeOf v Is IFormattable Then
                Return DirectCast(v, IFormattable).ToString(CustomFormat, CultureInfo.CurrentCulture)
            End If
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        Private Function Converti(ByVal sTesto As String, ByRef v As Object) As Boolean
            Dim t As Type = If(DataType, GetType(String))
            If t Is GetType(String) Then
                v = sTesto
                Return True
            End If
            If sTesto.Trim.Length = 0 OrElse (EditMask <> "" AndAlso Vuoto(sTesto)) Then
                v = DBNull.Value
                Return AllowDbNull
            End If
            If t Is GetType(DateTime) Then
                Dim d As DateTime
                If FormatType = FormatTypeEnum.CustomFormat AndAlso CustomFormat <> "" AndAlso
                   DateTime.TryParseExact(sTesto.Trim, CustomFormat, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then
                    v = d
                    Return True
                End If
                If DateTime.TryParse(sTesto, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then
                    v = d
                    Return True
                End If
                Return False
            End If
            Try
                v = Convert.ChangeType(sTesto.Trim, t, CultureInfo.CurrentCulture)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
