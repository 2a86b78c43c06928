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

        Private m_Value As Object

        Public Property Value() As Object
            Get
                Return m_Value
            End Get
            Set(ByVal value As Object)
                m_Value = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            If m_Value Is Nothing OrElse TypeOf m_Value Is DBNull Then Return ""
            Return m_Value.ToString()
        End Function
    End Class

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterValue)
    End Class

    Public Class ConnectionInfo
        Private m_ServerName As String = ""

        Public Property ServerName() As String
            Get
                Return m_ServerName
            End Get
            Set(ByVal value As String)
                m_ServerName = value
            End Set
        End Property
    End Class

    Public Class TableLogOnInfo
        Private m_ConnectionInfo As New ConnectionInfo

        Public Property ConnectionInfo() As ConnectionInfo
            Get
                Return m_ConnectionInfo
            End Get
            Set(ByVal value As ConnectionInfo)
                m_ConnectionInfo = value
            End Set
        End Property
    End Class

    ''' <summary>Named only by the typed reports' ToolboxBitmap attribute.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>Named only by the typed reports' GetCustomizedCacheKey.</summary>
    Public Class RequestContext
    End Class

End Namespace
