' Stand-in for LORVAVEX.PROCNASA.Funciones (the maker's framework is not served by any registry).
' Written from its callers in this repository.
Imports System.ComponentModel
Imports System.Reflection

Public Class Funciones

    ''' <summary>The Description attribute text of an enum value, or its name when it has none.</summary>
    Public Shared Function GetEnumDescription(value As [Enum]) As String
        Dim xField As FieldInfo = value.GetType().GetField(value.ToString())
        Dim xAttribute As DescriptionAttribute = If(xField Is Nothing, Nothing, xField.GetCustomAttribute(Of DescriptionAttribute)())
        Return If(xAttribute Is Nothing, value.ToString(), xAttribute.Description)
    End Function

    ''' <summary>The descriptions of all values of an enum, in the order of their values.</summary>
    Public Shared Function GetEnumDescriptions(enumType As Type) As String()
        Return [Enum].GetValues(enumType).Cast(Of [Enum]).Select(Function(x) GetEnumDescription(x)).ToArray()
    End Function

End Class
