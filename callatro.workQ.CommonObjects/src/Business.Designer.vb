Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<DataContract()> <CLSCompliant(True)> _
Public Class Business
    Inherits BusinessAG


#Region "Constructor"
    Public Sub New(ByVal env As workQEnvironment)
        MyBase.New(env)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

#End Region
#Region "Methods"

#End Region

#Region "Properies"

#End Region

End Class
