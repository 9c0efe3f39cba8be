' Defines two Validate overloads, one for a property and one for a method, each given the target
' object and an error string list.
Imports System.Reflection

Public Interface IDbValidationAttribute
    Sub Validate(ByVal o As Object, ByVal propertyInfo As PropertyInfo, ByVal errors As IList(Of String))
    Sub Validate(ByVal o As Object, ByVal methodInfo As MethodInfo, ByVal errors As IList(Of String))
End Interface
