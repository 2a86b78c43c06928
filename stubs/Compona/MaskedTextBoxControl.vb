' Stand-in for Compona's masked edit box (Compona.Windows.Forms.MaskedTextBoxControl) and the enums its designers set.
' Built on the WinForms MaskedTextBox. Text gives the mask's literals with blanks as spaces ("08:30", "8 :  "),
' whatever ClipMode says: the forms read every box alike (FrmDipTimbraturaManuale.7: Text.Trim.Length = 5;
' ConvertiOreToMinuti and IsDate on the text). A box with AllowNull and nothing typed reads "", as the forms
' compare an empty time with "".
Namespace Compona.Windows.Forms

    Public Enum BorderStyle
        Bevel
        Etched
        Fixed
        Fixed3D
        FixedSingle
        FixedSingleThemed
        Flat
    End Enum

    Public Enum ImageAlign
        [Default]
        None
        Left
        Right
        MiddleLeft
        MiddleCenter
    End Enum

    ''' <summary>Holds the text formats that MaskedTextBoxControl.ClipMode takes.</summary>
    Public NotInheritable Class MaskedTextBox
        Private Sub New()
        End Sub

        Public Enum TextFormat
            None
            Clip
            Include
            IncludeLiterals
            IncludePromptAndLiterals
            [Integer]
        End Enum
    End Class

    Public Class MaskedTextBoxControl
        Inherits Global.System.Windows.Forms.MaskedTextBox

        Private m_Mask As String = ""
        Private m_ClipMode As MaskedTextBox.TextFormat = MaskedTextBox.TextFormat.IncludeLiterals
        Private m_BorderStyle As BorderStyle = BorderStyle.Fixed3D

        ''' <summary>Nothing typed reads as "".</summary>
        Public Property AllowNull() As Boolean = True
        ' Designer settings; kept only.
        ''' <summary>The string that stands for "no value"; Text does not return it.</summary>
        Public Property NullString() As String = ""
        Public Property BorderColor() As Color = SystemColors.Control
        Public Property ButtonColor() As Color = SystemColors.Control
        Public Property ImageAlign() As ImageAlign = ImageAlign.Default
        Public Property Style() As Global.Compona.Drawing.ControlPaint.ControlStyle = Global.Compona.Drawing.ControlPaint.ControlStyle.Normal

        Public Sub New()
            MyBase.New()
            MyBase.TextMaskFormat = Global.System.Windows.Forms.MaskFormat.IncludeLiterals
        End Sub

        ''' <summary>Compona mask: # is a digit; other characters are literals, except the WinForms mask characters kept as they are.</summary>
        Public Shadows Property Mask() As String
            Get
                Return m_Mask
            End Get
            Set(ByVal value As String)
                m_Mask = IIf(value Is Nothing, "", value)
                MyBase.Mask = TraduciMaschera(m_Mask)
            End Set
        End Property

        ''' <summary>The character shown in the blank positions.</summary>
        Public Property BlankChar() As Char
            Get
                Return MyBase.PromptChar
            End Get
            Set(ByVal value As Char)
                MyBase.PromptChar = value
            End Set
        End Property

        ''' <summary>What cut and copy put on the clipboard.</summary>
        Public Property ClipMode() As MaskedTextBox.TextFormat
            Get
                Return m_ClipMode
            End Get
            Set(ByVal value As MaskedTextBox.TextFormat)
                m_ClipMode = value
                Select Case value
                    Case MaskedTextBox.TextFormat.IncludeLiterals
                        MyBase.CutCopyMaskFormat = Global.System.Windows.Forms.MaskFormat.IncludeLiterals
                    Case MaskedTextBox.TextFormat.Include, MaskedTextBox.TextFormat.IncludePromptAndLiterals
                        MyBase.CutCopyMaskFormat = Global.System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
                    Case Else
                        MyBase.CutCopyMaskFormat = Global.System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
                End Select
            End Set
        End Property

        Public Shadows Property BorderStyle() As BorderStyle
            Get
                Return m_BorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                m_BorderStyle = value
                Select Case value
                    Case BorderStyle.Fixed3D, BorderStyle.Bevel, BorderStyle.Etched
                        MyBase.BorderStyle = Global.System.Windows.Forms.BorderStyle.Fixed3D
                    Case Else
                        MyBase.BorderStyle = Global.System.Windows.Forms.BorderStyle.FixedSingle
                End Select
            End Set
        End Property

        ''' <summary>The typed characters and the mask's literals, blanks as spaces, as long as the mask; without a mask, the plain text;
        ''' "" when AllowNull is set and nothing is typed.</summary>
        Public Overrides Property Text() As String
            Get
                If AllowNull AndAlso m_Mask <> "" AndAlso MyBase.MaskedTextProvider.AssignedEditPositionCount = 0 Then Return ""
                ' The base text (TextMaskFormat IncludeLiterals) drops the trailing blanks: they are put back. Each character
                ' of a Compona mask is one position.
                Dim sTesto As String = MyBase.Text
                If m_Mask <> "" AndAlso sTesto.Length < m_Mask.Length Then sTesto = sTesto.PadRight(m_Mask.Length)
                Return sTesto
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
            End Set
        End Property

        ' Compona's "#" (a digit) becomes WinForms' "9" (a digit or blank); the characters that WinForms reads as
        ' culture separators or case shifts are escaped, so ":" stays ":" in every culture.
        Private Shared Function TraduciMaschera(ByVal sMask As String) As String
            Dim sb As New Global.System.Text.StringBuilder()
            For Each c As Char In sMask
                Select Case c
                    Case "#"c
                        sb.Append("9"c)
                    Case ":"c, "/"c, "."c, ","c, "$"c, "<"c, ">"c, "|"c
                        sb.Append("\"c).Append(c)
                    Case Else
                        sb.Append(c)
                End Select
            Next
            Return sb.ToString()
        End Function
    End Class

    Public Enum TextBoxButtonAlign
        Left
        Right
    End Enum

    Public Enum TextBoxButtonType
        Standard
    End Enum

    ''' <summary>A small button placed inside an edit box (Controls.Add), docked to the side Align names.</summary>
    Public Class TextBoxButton
        Inherits Global.System.Windows.Forms.Button

        Private m_Align As TextBoxButtonAlign = TextBoxButtonAlign.Right

        ''' <summary>Kept only: a held button clicks once.</summary>
        Public Property AutoRepeat() As Boolean
        Public Property Type() As TextBoxButtonType = TextBoxButtonType.Standard

        Public Sub New()
            MyBase.New()
            Me.Text = "..."
            Me.Dock = Global.System.Windows.Forms.DockStyle.Right
            Me.Cursor = Global.System.Windows.Forms.Cursors.Default
        End Sub

        Public Property Align() As TextBoxButtonAlign
            Get
                Return m_Align
            End Get
            Set(ByVal value As TextBoxButtonAlign)
                m_Align = value
                Me.Dock = IIf(value = TextBoxButtonAlign.Left, Global.System.Windows.Forms.DockStyle.Left, Global.System.Windows.Forms.DockStyle.Right)
            End Set
        End Property

        ''' <summary>The picture on the button; without one the button shows "...".</summary>
        Public Shadows Property Image() As Image
            Get
                Return MyBase.Image
            End Get
            Set(ByVal value As Image)
                MyBase.Image = value
                Me.Text = IIf(value Is Nothing, "...", "")
            End Set
        End Property
    End Class

End Namespace

Namespace Compona.Drawing

    ''' <summary>Holds the look names that MaskedTextBoxControl.Style takes.</summary>
    Public NotInheritable Class ControlPaint
        Private Sub New()
        End Sub

        Public Enum ControlStyle
            None
            Normal
            Standard
            Flat
            Style1
            Provider
            [System]
            WindowsXP
        End Enum
    End Class

End Namespace
