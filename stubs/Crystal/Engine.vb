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
        Private m_Name As String
        Private m_TableName As String

        Public Sub New(ByVal sTableName As String, ByVal sName As String)
            m_TableName = sTableName
            m_Name = sName
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property TableName() As String
            Get
                Return m_TableName
            End Get
        End Property

        ''' <summary>Table.Field, or the bare name for a field of no table.</summary>
        Public Overrides Function ToString() As String
            If m_TableName = "" Then Return m_Name
            Return m_TableName & "." & m_Name
        End Function
    End Class

    Public Class DatabaseFieldDefinition
        Inherits FieldDefinition

        Public Sub New(ByVal sTableName As String, ByVal sName As String)
            MyBase.New(sTableName, sName)
        End Sub
    End Class

    ''' <summary>The fields of a table, made when first named (the report's own field list is not read).</summary>
    Public Class DatabaseFieldDefinitions
        Implements IEnumerable

        Private m_TableName As String
        Private m_Fields As New List(Of DatabaseFieldDefinition)

        Public Sub New(ByVal sTableName As String)
            m_TableName = sTableName
        End Sub

        Default Public ReadOnly Property Item(ByVal sName As String) As DatabaseFieldDefinition
            Get
                For Each f As DatabaseFieldDefinition In m_Fields
                    If String.Compare(f.Name, sName, True) = 0 Then Return f
                Next
                Dim fNew As New DatabaseFieldDefinition(m_TableName, sName)
                m_Fields.Add(fNew)
                Return fNew
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Fields.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Fields.GetEnumerator()
        End Function
    End Class

    Public Class Table
        Private m_Name As String
        Private m_LogOnInfo As New TableLogOnInfo
        Private m_Fields As DatabaseFieldDefinitions

        Public Sub New(ByVal sName As String)
            m_Name = sName
            m_Fields = New DatabaseFieldDefinitions(sName)
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        ''' <summary>A copy of the table's log-on info; changes count once handed to ApplyLogOnInfo.</summary>
        Public ReadOnly Property LogOnInfo() As TableLogOnInfo
            Get
                Dim oInfo As New TableLogOnInfo
                oInfo.ConnectionInfo.ServerName = m_LogOnInfo.ConnectionInfo.ServerName
                Return oInfo
            End Get
        End Property

        Public Sub ApplyLogOnInfo(ByVal logonInfo As TableLogOnInfo)
            m_LogOnInfo = New TableLogOnInfo
            m_LogOnInfo.ConnectionInfo.ServerName = logonInfo.ConnectionInfo.ServerName
        End Sub

        Public ReadOnly Property Fields() As DatabaseFieldDefinitions
            Get
                Return m_Fields
            End Get
        End Property
    End Class

    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)
    End Class

    Public Class Database
        Private m_Tables As New Tables

        Public ReadOnly Property Tables() As Tables
            Get
                Return m_Tables
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private m_Name As String
        Private m_CurrentValues As New ParameterValues

        Public Sub New(ByVal sName As String)
            m_Name = sName
        End Sub

        Public ReadOnly Property Name() As String Implements IParameterField.Name
            Get
                Return m_Name
            End Get
        End Property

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
        Implements IEnumerable

        Private m_Fields As New List(Of ParameterFieldDefinition)

        ''' <summary>By position, or by name (a name not yet known adds the parameter).</summary>
        Default Public ReadOnly Property Item(ByVal index As Object) As ParameterFieldDefinition
            Get
                If TypeOf index Is String Then
                    Dim sName As String = CStr(index)
                    For Each p As ParameterFieldDefinition In m_Fields
                        If String.Compare(p.Name, sName, True) = 0 Then Return p
                    Next
                    Dim pNew As New ParameterFieldDefinition(sName)
                    m_Fields.Add(pNew)
                    Return pNew
                End If
                Return m_Fields(CInt(index))
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Fields.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Fields.GetEnumerator()
        End Function
    End Class

    Public Class SortField
        Private m_Field As FieldDefinition

        Public Sub New(ByVal oField As FieldDefinition)
            m_Field = oField
        End Sub

        Public Property Field() As FieldDefinition
            Get
                Return m_Field
            End Get
            Set(ByVal value As FieldDefinition)
                m_Field = value
            End Set
        End Property
    End Class

    Public Class SortFields
        Inherits System.Collections.ObjectModel.Collection(Of SortField)
    End Class

    Public Class DataDefinition
        Private m_ParameterFields As New ParameterFieldDefinitions
        Private m_SortFields As New SortFields

        Public ReadOnly Property ParameterFields() As ParameterFieldDefinitions
            Get
                Return m_ParameterFields
            End Get
        End Property

        Public ReadOnly Property SortFields() As SortFields
            Get
                Return m_SortFields
            End Get
        End Property
    End Class

    Public Class Section
        Private m_Name As String

        Public Sub New(ByVal sName As String)
            m_Name = sName
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property
    End Class

    ''' <summary>The report's sections; the layout is not read, so a section is made when first asked for.</summary>
    Public Class Sections
        Implements IEnumerable

        Private m_Sections As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While m_Sections.Count <= index
                    m_Sections.Add(New Section("Section" & (m_Sections.Count + 1)))
                End While
                Return m_Sections(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Sections.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Sections.GetEnumerator()
        End Function
    End Class

    Public Class ReportDefinition
        Private m_Sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return m_Sections
            End Get
        End Property
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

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
        Protected Sub LeggiDefinizione(ByVal aRighe As IEnumerable(Of String))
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

        ''' <summary>The report file as the program named it.</summary>
        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Protected Set(ByVal value As String)
                m_FileName = value
            End Set
        End Property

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

        ''' <summary>The report's name: the file name without folder and extension.</summary>
        Public ReadOnly Property NomeReport() As String
            Get
                Dim sNome As String = m_FileName
                Dim iBarra As Integer = Math.Max(sNome.LastIndexOf("\"c), sNome.LastIndexOf("/"c))
                If iBarra >= 0 Then sNome = sNome.Substring(iBarra + 1)
                If sNome.LastIndexOf("."c) > 0 Then sNome = sNome.Substring(0, sNome.LastIndexOf("."c))
                If sNome = "" Then sNome = "Report"
                Return sNome
            End Get
        End Property

        ''' <summary>What the report holds, as plain text: file, log-on server of each table, parameters, sort fields.</summary>
        Public Function ToText() As String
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

        ''' <summary>Printing stands in as text: appends ToText to "&lt;report name&gt;.txt" in OVERTIME_PRINT_DIR, or else the temp folder.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim sCartella As String = Environment.GetEnvironmentVariable("OVERTIME_PRINT_DIR")
            If sCartella Is Nothing OrElse sCartella = "" Then sCartella = Path.GetTempPath()
            Directory.CreateDirectory(sCartella)
            Dim sPagine As String = IIf(startPageN = 0 AndAlso endPageN = 0, "tutte", startPageN & "-" & endPageN)
            File.AppendAllText(Path.Combine(sCartella, NomeReport & ".txt"), _
                "Stampa: copie " & nCopies & ", pagine " & sPagine & vbCrLf & ToText() & vbCrLf)
        End Sub
    End Class

    ''' <summary>A typed report: its definition comes from the embedded resource named ResourceName, if the assembly has one.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New()
            MyBase.New()
            Dim sRisorsa As String = ResourceName
            If sRisorsa Is Nothing OrElse sRisorsa = "" Then Return
            FileName = sRisorsa
            Dim oAssembly As System.Reflection.Assembly = Me.GetType().Assembly
            For Each sNome As String In oAssembly.GetManifestResourceNames()
                If sNome.EndsWith(sRisorsa, StringComparison.OrdinalIgnoreCase) Then
                    Dim aRighe As New List(Of String)
                    Using sr As New StreamReader(oAssembly.GetManifestResourceStream(sNome))
                        While sr.Peek() >= 0
                            aRighe.Add(sr.ReadLine())
                        End While
                    End Using
                    LeggiDefinizione(aRighe)
                    Exit For
                End If
            Next
        End Sub

        Public Overridable Property ResourceName() As String
            Get
                Return ""
            End Get
            Set(ByVal value As String)
            End Set
        End Property
    End Class

End Namespace
