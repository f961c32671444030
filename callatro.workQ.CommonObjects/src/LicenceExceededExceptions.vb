Imports System.Runtime.Serialization

''' <summary>
''' Fault raised when a login would exceed the number of Studio seats the licence grants.
''' </summary>
<Serializable()> _
Public Class StudioLicenceExceededException
    Inherits Exception

    Public Sub New()
        MyBase.New("The number of Studio users allowed by the licence has been reached.")
    End Sub

    Public Sub New(ByVal strMessage As String)
        MyBase.New(strMessage)
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class

''' <summary>
''' Fault raised when a login would exceed the number of Process Monitor seats the licence grants.
''' </summary>
<Serializable()> _
Public Class ProcMonitorLicenceExceededException
    Inherits Exception

    Public Sub New()
        MyBase.New("The number of Process Monitor users allowed by the licence has been reached.")
    End Sub

    Public Sub New(ByVal strMessage As String)
        MyBase.New(strMessage)
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class
