' Contract for form logic that takes a custom object and its fields and returns a recalculated,
' validated field list.
Imports System.Collections.Generic
Imports callatro.workQ.CommonObjects
Public Interface IFormCodeFragment
    Function CalculateAndValidate(ByRef diag As actCustomObjectBase, ByVal lstFields As List(Of CustomObjectField)) As List(Of CustomObjectField)
End Interface
