Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<DataContract()> <CLSCompliant(True)> _
Public Class Contact
    Inherits ContactAG

    Public Sub New(ByVal env As workQEnvironment)
        MyBase.New(env)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub
Public Shared Function CreateLogin(ByVal intContact_ID As Integer, ByVal strUserName As String, ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Boolean
    Dim svcContact As IContacts = Nothing
    Dim boolResult As Boolean = False
    Try

        svcContact = Common.ServiceFactory.GetHTTPService(Of IContacts)(workQEnvironment.FrameworkURL & Constants.CONTACTS_SERVICE)
        boolResult = svcContact.CreateLoginForContact(intContact_ID, strUserName, strPassword, workQEnvironment) > 0

    Catch ex As Exception
        Throw New TraceableException(ex, workQEnvironment, "Contact", "CreateLogin")
    Finally
        svcContact.Close()
    End Try
    Return boolResult
End Function

End Class
