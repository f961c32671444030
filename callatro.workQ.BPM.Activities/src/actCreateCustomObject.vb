' An activity that creates a custom object and adds no logic of its own. Its constructors, Execute
' and Undo pass straight to actCustomObjectBase, so it inherits the business-rule compilation.
' Resume is overridden with an empty body, so no base Resume logic runs.
Imports callatro.workQ.CommonObjects

<Serializable()> Public Class actCreateCustomObject
    Inherits actCustomObjectBase

    Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
    End Sub

    Public Overrides Sub Execute(workQEnvironment As workQEnvironment)
        MyBase.Execute(workQEnvironment)
    End Sub

    Public Overrides Sub [Resume](workQEnvironment As workQEnvironment)
    End Sub

    Public Overrides Sub Undo(workQEnvironment As workQEnvironment)
        MyBase.Undo(workQEnvironment)
    End Sub

End Class
