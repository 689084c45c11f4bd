' Stand-in for the Crystal Reports runtime, namespace CrystalDecisions.Shared (CrystalDecisions.Shared.dll):
' only the types the program names. Parameter values are kept as handed in.
Namespace [Shared]

    ' A parameter of a report (ParameterFieldDefinition implements it).
    Public Interface IParameterField
    End Interface

    Public MustInherit Class ParameterValue
    End Class

    ' One value of a parameter.
    Public Class ParameterDiscreteValue
        Inherits ParameterValue

        Public Property Value As Object
    End Class

    ' The values of a parameter.
    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterValue)
    End Class

    ' Named in the program's ToolboxBitmap attributes only.
    Public Class ExportOptions
    End Class

    ' The request handed to ICachedReport.GetCustomizedCacheKey.
    Public Class RequestContext
    End Class

End Namespace
