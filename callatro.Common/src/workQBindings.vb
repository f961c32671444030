Imports System.ServiceModel

''' <summary>
''' The bindings and endpoints that ServiceFactory builds its channels with. The Integer each binding
''' takes is its open, send, receive and close timeout in minutes; the size limits are raised so that
''' typed DataSets travel in the messages.
''' </summary>
Friend Module workQBindingDefaults
    Friend Sub Apply(binding As Channels.Binding, timeoutMinutes As Integer)
        Dim timeout As TimeSpan = TimeSpan.FromMinutes(timeoutMinutes)
        binding.OpenTimeout = timeout
        binding.SendTimeout = timeout
        binding.ReceiveTimeout = timeout
        binding.CloseTimeout = timeout
    End Sub

    Friend Sub Apply(quotas As Xml.XmlDictionaryReaderQuotas)
        quotas.MaxArrayLength = Integer.MaxValue
        quotas.MaxBytesPerRead = Integer.MaxValue
        quotas.MaxDepth = 256
        quotas.MaxNameTableCharCount = Integer.MaxValue
        quotas.MaxStringContentLength = Integer.MaxValue
    End Sub
End Module

''' <summary>Request-reply over http.</summary>
Public Class workQHTTPBinding
    Inherits BasicHttpBinding
    Public Sub New(timeoutMinutes As Integer)
        Apply(Me, timeoutMinutes)
        MaxReceivedMessageSize = Integer.MaxValue
        MaxBufferSize = Integer.MaxValue
        Apply(ReaderQuotas)
    End Sub
End Class

''' <summary>Request-reply over net.tcp.</summary>
Public Class workQTCPBinding
    Inherits NetTcpBinding
    Public Sub New(timeoutMinutes As Integer)
        MyBase.New(SecurityMode.None)
        Apply(Me, timeoutMinutes)
        MaxReceivedMessageSize = Integer.MaxValue
        MaxBufferSize = Integer.MaxValue
        Apply(ReaderQuotas)
    End Sub

    ''' <summary>
    ''' Without transaction flow: Mono's NetTcpBinding always adds it, and its channel factory leaves
    ''' an ambient transaction on the thread that opens a channel, which later database work there joins.
    ''' </summary>
    Public Overrides Function CreateBindingElements() As Channels.BindingElementCollection
        Dim elements As Channels.BindingElementCollection = MyBase.CreateBindingElements()
        elements.Remove(elements.Find(Of Channels.TransactionFlowBindingElement)())
        Return elements
    End Function
End Class

''' <summary>Duplex over http.</summary>
Public Class workQDualHTTPBinding
    Inherits WSDualHttpBinding
    Public Sub New(timeoutMinutes As Integer)
        MyBase.New(WSDualHttpSecurityMode.None)
        Apply(Me, timeoutMinutes)
        MaxReceivedMessageSize = Integer.MaxValue
        Apply(ReaderQuotas)
    End Sub
End Class

''' <summary>Duplex over net.tcp: the transport's own session carries the callbacks.</summary>
Public Class workQDualTCPBinding
    Inherits workQTCPBinding
    Public Sub New(timeoutMinutes As Integer)
        MyBase.New(timeoutMinutes)
    End Sub
End Class

''' <summary>The address of a service over http.</summary>
Public Class workQHTTPEndpoint
    Inherits EndpointAddress
    Public Sub New(URL As String)
        MyBase.New(URL)
    End Sub
End Class

''' <summary>The address of a service over net.tcp.</summary>
Public Class workQTCPEndpoint
    Inherits EndpointAddress
    Public Sub New(URL As String)
        MyBase.New(URL)
    End Sub
End Class
