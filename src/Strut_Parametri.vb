Imports System.Data.OleDb

''' <summary>
''' La classe contenitore dei membri del tipo di parametro.
''' </summary>
Friend Class Strut_ParametriClass
    Inherits System.Collections.DictionaryBase

    ''' <summary>
    ''' inserisce un elemento nella collezione.
    ''' </summary>
    Function Add(ByVal p As Strut_ParametriInfo) As Boolean
        '-----------------------
        'se non esiste nessun elemento avente indice uguale all'indice passato restituisce True
        '-----------------------
        If Dictionary.Contains(p.iIdTipo) = False Then
            ' Entries are keyed by iIdTipo, so each parameter type holds at most one range.
            Dictionary.Add(p.iIdTipo, p)
            Return True
            '-----------------------
            'se esiste già un elemento avente indice uguale all'indice passato restituisce False
            '-----------------------
        Else
            ' A duplicate type leaves the stored entry untouched; use Modify to replace it.
            Return False
        End If
    End Function

    ''' <summary>
    ''' modifica un elemento nella collezione.
    ''' </summary>
    Function Modify(ByVal p As Strut_ParametriInfo) As Boolean
        '-----------------------
        'se la modifica è avvenuta correttamente restituisce True
        '-----------------------
        If Dictionary.Contains(p.iIdTipo) = True Then
            ' Only an existing type is replaced here; a new type is never added.
            Dictionary.Item(p.iIdTipo) = p
            Return True
        Else
            '-----------------------
            'se l'elemento non esiste restituisce False
            '-----------------------
            Return False
        End If
    End Function

    ''' <summary>
    ''' metodo che elimina un elemento nella collezione secondo il suo indice.
    ''' </summary>
    Function Remove(ByVal p As Strut_ParametriInfo) As Boolean
        ' Removal matches only on iIdTipo, so any instance carrying the same type removes the
        ' stored entry.
        Remove = Dictionary.Contains(p.iIdTipo)
        Dictionary.Remove(p.iIdTipo)
    End Function

    ''' <summary>
    ''' metodo che gestisce l'individuazione del tipo di parametro.
    ''' </summary>
    Function GetItemByIDTipo(ByVal sIDTipo As Integer) As Strut_ParametriInfo
        Try
            ' A type that was never added yields Nothing, and callers must check for it before
            ' reading the limits.
            GetItemByIDTipo = CType(Dictionary.Item(sIDTipo), Strut_ParametriInfo)
        Catch
            Return Nothing
        End Try
    End Function


End Class

''' <summary>
''' la classe strutturata che definisce un elemento della collezione.
''' </summary>
Friend Class Strut_ParametriInfo
    ''' <summary>
    ''' The range for one parameter type: lower limit, upper limit and default value.
    ''' </summary>
    Public iIdTipo As Integer
    Public iLimiteMinimo As Integer
    Public iLimiteMassimo As Integer
    Public iLimiteDefault As Integer

End Class
