' Stand-in for Crystal Reports' report engine (CrystalDecisions.CrystalReports.Engine). No renderer: a ReportDocument keeps
' what the program hands it (report file, table log-on, parameter values, sort fields) and writes that out as plain text:
' ToText for the viewer, PrintToPrinter to "<report name>.txt" in OVERTIME_PRINT_DIR (or the temp folder).
' A report file is read for "key=value" lines that declare its parts, one a line:
'   table=D_Anagrafica    parameter=pNominativo    sort=D_Anagrafica.Cognome
' Other lines are skipped. Parameters that the file does not declare are added when the program names them.
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class FieldDefinition
        Public Sub New(ByVal sTableName As String, ByVal sName As String)
            TableName = sTableName
            Name = sName
        End Sub

        Public ReadOnly Property Name() As String
        Public ReadOnly Property TableName() As String

        ''' <summary>Table.Field, or the bare name for a field of no table.</summary>
        Public Overrides Function ToString() As String
            If TableName = "" Then Return Name
            Return TableName & "." & Name
        End Function
    End Class

    Public Class DatabaseFieldDefinition
        Inherits FieldDefinition

        Public Sub New(ByVal sTableName As String, ByVal sName As String)
            MyBase.New(sTableName, sName)
        End Sub
    End Class

    ''' <summary>Fields found by name (case-insensitive). The report's own lists are not read, so a name not yet known adds a field.</summary>
    Public MustInherit Class NamedFields(Of T)
        Implements IEnumerable

        Protected ReadOnly aFields As New List(Of T)
        Private ReadOnly fName As Func(Of T, String)
        Private ReadOnly fNew As Func(Of String, T)

        Protected Sub New(ByVal fName As Func(Of T, String), ByVal fNew As Func(Of String, T))
            Me.fName = fName
            Me.fNew = fNew
        End Sub

        Protected Function FindOrAdd(ByVal sName As String) As T
            For Each f As T In aFields
                If String.Compare(fName(f), sName, True) = 0 Then Return f
            Next
            Dim fAdded As T = fNew(sName)
            aFields.Add(fAdded)
            Return fAdded
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return aFields.GetEnumerator()
        End Function
    End Class

    Public Class DatabaseFieldDefinitions
        Inherits NamedFields(Of DatabaseFieldDefinition)

        Public Sub New(ByVal sTableName As String)
            MyBase.New(Function(f) f.Name, Function(s) New DatabaseFieldDefinition(sTableName, s))
        End Sub

        Default Public ReadOnly Property Item(ByVal sName As String) As DatabaseFieldDefinition
            Get
                Return FindOrAdd(sName)
            End Get
        End Property
    End Class

    Public Class Table
        Private oLogOnInfo As New TableLogOnInfo

        Public Sub New(ByVal sName As String)
            Name = sName
            Fields = New DatabaseFieldDefinitions(sName)
        End Sub

        Public ReadOnly Property Name() As String
        Public ReadOnly Property Fields() As DatabaseFieldDefinitions

        ''' <summary>A copy of the table's log-on info; changes count once handed to ApplyLogOnInfo.</summary>
        Public ReadOnly Property LogOnInfo() As TableLogOnInfo
            Get
                Return oLogOnInfo.Copy()
            End Get
        End Property

        Public Sub ApplyLogOnInfo(ByVal logonInfo As TableLogOnInfo)
            oLogOnInfo = logonInfo.Copy()
        End Sub
    End Class

    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)
    End Class

    Public Class Database
        Public ReadOnly Property Tables() As New Tables
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Public Sub New(ByVal sName As String)
            Name = sName
        End Sub

        Private m_CurrentValues As New ParameterValues

        Public ReadOnly Property Name() As String Implements IParameterField.Name

        Public ReadOnly Property CurrentValues() As ParameterValues
            Get
                Return m_CurrentValues
            End Get
        End Property

        ''' <summary>The values replace the ones held before.</summary>
        Public Sub ApplyCurrentValues(ByVal currentValues As ParameterValues)
            m_CurrentValues = New ParameterValues
            If currentValues Is Nothing Then Return
            For Each v As ParameterValue In currentValues
                m_CurrentValues.Add(v)
            Next
        End Sub
    End Class

    Public Class ParameterFieldDefinitions
        Inherits NamedFields(Of ParameterFieldDefinition)

        Public Sub New()
            MyBase.New(Function(p) p.Name, Function(s) New ParameterFieldDefinition(s))
        End Sub

        ''' <summary>By position, or by name (a name not yet known adds the parameter).</summary>
        Default Public ReadOnly Property Item(ByVal index As Object) As ParameterFieldDefinition
            Get
                If TypeOf index Is String Then Return FindOrAdd(CStr(index))
                Return aFields(CInt(index))
            End Get
        End Property
    End Class

    Public Class SortField
        Public Sub New(ByVal oField As FieldDefinition)
            Field = oField
        End Sub

        Public Property Field() As FieldDefinition
    End Class

    Public Class SortFields
        Inherits System.Collections.ObjectModel.Collection(Of SortField)
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields() As New ParameterFieldDefinitions
        Public ReadOnly Property SortFields() As New SortFields
    End Class

    ''' <summary>A section of the report's layout (which is not read).</summary>
    Public Class Section
    End Class

    ''' <summary>The report's sections; a section is made when first asked for.</summary>
    Public Class Sections
        Private ReadOnly aSections As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While aSections.Count <= index
                    aSections.Add(New Section)
                End While
                Return aSections(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections() As New Sections
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        ''' <summary>The report file as the program named it.</summary>
        Private m_FileName As String = ""
        Private m_Database As New Database
        Private m_DataDefinition As New DataDefinition
        Private m_ReportDefinition As New ReportDefinition

        ''' <summary>Takes the report file; a missing file fails as a report that can't be loaded.</summary>
        Public Sub Load(ByVal filename As String)
            Dim sPath As String = filename
            If Path.DirectorySeparatorChar <> "\"c AndAlso sPath IsNot Nothing Then sPath = sPath.Replace("\"c, Path.DirectorySeparatorChar)
            If sPath Is Nothing OrElse Not File.Exists(sPath) Then
                Throw New FileNotFoundException("Impossibile caricare il report: file non trovato " & filename, filename)
            End If
            m_FileName = filename
            m_Database = New Database
            m_DataDefinition = New DataDefinition
            m_ReportDefinition = New ReportDefinition
            LeggiDefinizione(File.ReadAllLines(sPath))
        End Sub

        ' Reads the "key=value" lines that declare tables, parameters and sort fields.
        Private Sub LeggiDefinizione(ByVal aRighe As IEnumerable(Of String))
            For Each sRiga As String In aRighe
                Dim iUguale As Integer = sRiga.IndexOf("="c)
                If iUguale <= 0 Then Continue For
                Dim sValore As String = sRiga.Substring(iUguale + 1).Trim()
                If sValore = "" Then Continue For
                Select Case sRiga.Substring(0, iUguale).Trim().ToLowerInvariant()
                    Case "table"
                        m_Database.Tables.Add(New Table(sValore))
                    Case "parameter"
                        ' Naming a parameter adds it.
                        Dim oParametro As ParameterFieldDefinition = m_DataDefinition.ParameterFields(sValore)
                    Case "sort"
                        Dim iPunto As Integer = sValore.IndexOf("."c)
                        If iPunto > 0 Then
                            m_DataDefinition.SortFields.Add(New SortField(New DatabaseFieldDefinition(sValore.Substring(0, iPunto), sValore.Substring(iPunto + 1))))
                        Else
                            m_DataDefinition.SortFields.Add(New SortField(New DatabaseFieldDefinition("", sValore)))
                        End If
                End Select
            Next
        End Sub

        Public ReadOnly Property Database() As Database
            Get
                Return m_Database
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return m_DataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return m_ReportDefinition
            End Get
        End Property

        ''' <summary>What the report holds, as plain text: file, log-on server of each table, parameters, sort fields.</summary>
        Friend Function ToText() As String
            Dim sb As New System.Text.StringBuilder()
            sb.Append("Report: ").Append(m_FileName).Append(vbCrLf)
            For Each t As Table In m_Database.Tables
                sb.Append("Tabella ").Append(t.Name).Append(": server ").Append(t.LogOnInfo.ConnectionInfo.ServerName).Append(vbCrLf)
            Next
            sb.Append("Parametri:").Append(vbCrLf)
            For Each p As ParameterFieldDefinition In m_DataDefinition.ParameterFields
                Dim aValori As New List(Of String)
                For Each v As ParameterValue In p.CurrentValues
                    aValori.Add(v.ToString())
                Next
                sb.Append("  ").Append(p.Name).Append(" = ").Append(String.Join(", ", aValori.ToArray())).Append(vbCrLf)
            Next
            sb.Append("Ordinamento:").Append(vbCrLf)
            For Each s As SortField In m_DataDefinition.SortFields
                sb.Append("  ").Append(IIf(s.Field Is Nothing, "", s.Field.ToString())).Append(vbCrLf)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Printing stands in as text: appends ToText to "&lt;report name&gt;.txt" in OVERTIME_PRINT_DIR, or else the temp folder;
        ''' the report name is the file name without folder and extension.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim sCartella As String = Environment.GetEnvironmentVariable("OVERTIME_PRINT_DIR")
            If sCartella Is Nothing OrElse sCartella = "" Then sCartella = Path.GetTempPath()
            Directory.CreateDirectory(sCartella)
            Dim sNome As String = Path.GetFileNameWithoutExtension(m_FileName.Replace("\"c, "/"c))
            If sNome = "" Then sNome = "Report"
            Dim sPagine As String = IIf(startPageN = 0 AndAlso endPageN = 0, "tutte", startPageN & "-" & endPageN)
            File.AppendAllText(Path.Combine(sCartella, sNome & ".txt"), _
                "Stampa: copie " & nCopies & ", pagine " & sPagine & vbCrLf & ToText() & vbCrLf)
        End Sub
    End Class

    ''' <summary>A typed report (CR_Cartellino, CR_Autocertificazione) names its report file; the program never creates one.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String = ""
    End Class

End Namespace
