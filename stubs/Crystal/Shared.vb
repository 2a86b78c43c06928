' Stand-in for Crystal Reports' CrystalDecisions.Shared (parameter values, log-on info, request context).
' Plain holders of what the program hands the report; nothing is rendered.
Namespace CrystalDecisions.[Shared]

    ''' <summary>A parameter of a report, as the typed report classes return it.</summary>
    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

    Public MustInherit Class ParameterValue
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue

        Public Property Value() As Object

        Public Overrides Function ToString() As String
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then Return ""
            Return Value.ToString()
        End Function
    End Class

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterValue)
    End Class

    Public Class ConnectionInfo
        Public Property ServerName() As String = ""
    End Class

    Public Class TableLogOnInfo
        Public ReadOnly Property ConnectionInfo() As New ConnectionInfo

        ''' <summary>A copy that shares nothing with this one.</summary>
        Friend Function Copy() As TableLogOnInfo
            Dim oInfo As New TableLogOnInfo
            oInfo.ConnectionInfo.ServerName = ConnectionInfo.ServerName
            Return oInfo
        End Function
    End Class

    ''' <summary>Named only by the typed reports' ToolboxBitmap attribute.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>Named only by the typed reports' GetCustomizedCacheKey.</summary>
    Public Class RequestContext
    End Class

End Namespace
