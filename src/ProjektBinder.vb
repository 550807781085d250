''' <summary>
''' Lets Main's project file reader build only the types a project holds: this program's own
''' classes, the strings, numbers and arrays in them, their collections, the culture a Collection
''' keeps and a module's picture. Any other type in the file stops the reading.
''' </summary>
Public Class ProjektBinder
    Inherits Runtime.Serialization.SerializationBinder

    Private Shared ReadOnly erlaubte_typen As String() = {"System.String", "System.Decimal", "System.DateTime", "Microsoft.VisualBasic.Collection", "System.Drawing.Image", "System.Drawing.Bitmap",
        "System.Collections.Generic.List`1", "System.Collections.Generic.Dictionary`2", "System.Collections.Generic.KeyValuePair`2", "System.Collections.Generic.GenericEqualityComparer`1"}

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim typ As Type = Type.GetType(typeName & ", " & assemblyName)
        ' Returning Nothing would let the formatter look the type up itself, so a refused type throws.
        If typ Is Nothing OrElse Not erlaubt(typ) Then Throw New Runtime.Serialization.SerializationException(typeName)
        Return typ
    End Function

    Private Function erlaubt(ByVal typ As Type) As Boolean
        If typ.IsArray Then Return erlaubt(typ.GetElementType)
        If typ.IsGenericType Then Return erlaubte_typen.Contains(typ.GetGenericTypeDefinition.FullName) AndAlso typ.GetGenericArguments.All(AddressOf erlaubt)
        Return typ.Assembly Is GetType(ProjektBinder).Assembly OrElse typ.IsPrimitive OrElse typ.IsEnum OrElse typ.Namespace = "System.Globalization" OrElse erlaubte_typen.Contains(typ.FullName)
    End Function
End Class
