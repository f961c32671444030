''' <summary>Events a workflow reports back to an external application (the web portal).</summary>
Public Enum ExternalAppEventType
    WorkflowCompleted = 0
    ActivityCompleted = 1
End Enum
