' A human-task activity with no behaviour of its own; both constructors pass their arguments
' straight to actProcessHumanTask.
Imports callatro.workQ.CommonObjects

<Serializable()> Public Class actPerpetualTaskForAllUsers
	Inherits actProcessHumanTask

	Public Sub New()
		MyBase.New(Nothing, Nothing, Nothing, Nothing)
	End Sub

	Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
		MyBase.New(strName, strCategory, strID, Environment)
	End Sub

End Class
