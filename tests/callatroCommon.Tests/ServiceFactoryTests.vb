Imports System.Net
Imports System.Net.Sockets
Imports System.ServiceModel
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' A request-reply contract; the tests use it to check that a proxy from the factory reaches the
''' host and carries a return value back.
''' </summary>
<ServiceContract>
Public Interface ICalc
    <OperationContract> Function Add(a As Integer, b As Integer) As Integer
End Interface

Public Class Calc
    Implements ICalc
    Public Function Add(a As Integer, b As Integer) As Integer Implements ICalc.Add
        Return a + b
    End Function
End Class

''' <summary>
''' Duplex contract: the service answers each one-way Ping through the calling client's
''' IEchoCallback channel, so the test sees a result only if the callback path works.
''' </summary>
<ServiceContract(CallbackContract:=GetType(IEchoCallback))>
Public Interface IEcho
    <OperationContract(IsOneWay:=True)> Sub Ping(text As String)
End Interface

Public Interface IEchoCallback
    <OperationContract(IsOneWay:=True)> Sub Pong(text As String)
End Interface

''' <summary>
''' Reentrant lets the service instance call out on the client's callback channel while it is still
''' inside Ping.
''' </summary>
<ServiceBehavior(ConcurrencyMode:=ConcurrencyMode.Reentrant)>
Public Class Echo
    Implements IEcho
    Public Sub Ping(text As String) Implements IEcho.Ping
        ' Upper-casing makes the reply differ from the request, so "hello" coming back as "HELLO"
        ' shows it passed through the service.
        OperationContext.Current.GetCallbackChannel(Of IEchoCallback)().Pong(text.ToUpperInvariant())
    End Sub
End Class

Public Class EchoCallback
    Implements IEchoCallback
    ''' <summary>
    ''' The test thread waits on this event with a timeout. Pong sets Text before signalling, so
    ''' once Wait returns true the test reads the value the service sent.
    ''' </summary>
    Public ReadOnly Received As New Threading.ManualResetEventSlim()
    Public Text As String
    Public Sub Pong(text As String) Implements IEchoCallback.Pong
        Me.Text = text
        Received.Set()
    End Sub
End Class

''' <summary>
''' A client class derived from ClientBase, used to check that the factory also accepts a client
''' type in place of a bare contract. Add forwards over the channel that ClientBase creates from the
''' binding and address.
''' </summary>
Public Class CalcClient
    Inherits ClientBase(Of ICalc)
    Implements ICalc
    Public Sub New(binding As Channels.Binding, address As EndpointAddress)
        MyBase.New(binding, address)
    End Sub
    Public Function Add(a As Integer, b As Integer) As Integer Implements ICalc.Add
        Return Channel.Add(a, b)
    End Function
End Class

''' <summary>
''' Duplex counterpart of CalcClient: the InstanceContext wraps the object whose Pong receives the
''' callbacks.
''' </summary>
Public Class EchoClient
    Inherits DuplexClientBase(Of IEcho)
    Implements IEcho
    Public Sub New(callback As InstanceContext, binding As Channels.Binding, address As EndpointAddress)
        MyBase.New(callback, binding, address)
    End Sub
    Public Sub Ping(text As String) Implements IEcho.Ping
        Channel.Ping(text)
    End Sub
End Class

Public Class ServiceFactoryTests

    ''' <summary>
    ''' Binding a listener to port 0 lets the OS pick an unused loopback port; the port is read back
    ''' and released so that a host can bind to it.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ''' <summary>
    ''' Opens a host for TService with a single endpoint for TContract at the url. The caller must
    ''' Close it, and every test here does so in a Finally block.
    ''' </summary>
    Private Shared Function Host(Of TService, TContract)(binding As Channels.Binding, url As String) As ServiceHost
        Dim h As New ServiceHost(GetType(TService))
        h.AddServiceEndpoint(GetType(TContract), binding, url)
        h.Open()
        Return h
    End Function

    <Fact>
    Public Sub HttpChannelCallsTheService()
        Dim url As String = "http://127.0.0.1:" & FreePort() & "/Calc"
        ' The host's binding has to match the transport used for the url scheme, which is HTTP
        ' here.
        Dim h As ServiceHost = Host(Of Calc, ICalc)(New callatro.Common.workQHTTPBinding(30), url)
        Try
            Assert.Equal(5, ServiceFactory.GetHTTPService(Of ICalc)(url).Add(2, 3))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TcpChannelCallsTheService()
        Dim url As String = "net.tcp://127.0.0.1:" & FreePort() & "/Calc"
        Dim h As ServiceHost = Host(Of Calc, ICalc)(New callatro.Common.workQTCPBinding(30), url)
        Try
            Assert.Equal(7, ServiceFactory.GetHTTPService(Of ICalc)("NET.TCP" & url.Substring(7)).Add(3, 4))
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DuplexTcpChannelReceivesTheCallback()
        Dim url As String = "net.tcp://127.0.0.1:" & FreePort() & "/Echo"
        ' The dual TCP binding serves the duplex contract; the client's channel must match it for
        ' Pong to arrive.
        Dim h As ServiceHost = Host(Of Echo, IEcho)(New callatro.Common.workQDualTCPBinding(30), url)
        Try
            Dim callback As New EchoCallback()
            ServiceFactory.GetDuplexHTTPService(Of IEcho)(url, New InstanceContext(callback)).Ping("hello")
            ' Ping is one-way, so it returns before the callback arrives; waiting on the event for
            ' up to 20 seconds covers the round trip.
            Assert.True(callback.Received.Wait(TimeSpan.FromSeconds(20)))
            Assert.Equal("HELLO", callback.Text)
        Finally
            h.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GeneratedClientClassesAreBuiltOnTheSchemesBinding()
        Dim httpUrl As String = "http://127.0.0.1:" & FreePort() & "/Calc"
        Dim tcpUrl As String = "net.tcp://127.0.0.1:" & FreePort() & "/Echo"
        Dim calcHost As ServiceHost = Host(Of Calc, ICalc)(New callatro.Common.workQHTTPBinding(30), httpUrl)
        Dim echoHost As ServiceHost = Host(Of Echo, IEcho)(New callatro.Common.workQDualTCPBinding(30), tcpUrl)
        Try
            ' Here the type argument is a ClientBase subclass rather than the contract: once over
            ' HTTP, and once on the duplex TCP path.
            Assert.Equal(5, ServiceFactory.GetHTTPService(Of CalcClient)(httpUrl).Add(2, 3))
            Dim callback As New EchoCallback()
            ServiceFactory.GetDuplexHTTPService(Of EchoClient)(tcpUrl, New InstanceContext(callback)).Ping("hello")
            Assert.True(callback.Received.Wait(TimeSpan.FromSeconds(20)))
            Assert.Equal("HELLO", callback.Text)
        Finally
            calcHost.Close()
            echoHost.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EmptyUrlFailsAndOtherSchemesGiveNothing()
        ' An empty url fails with a general Exception that wraps an ArgumentException; a Nothing
        ' url on the duplex call also throws.
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() ServiceFactory.GetHTTPService(Of ICalc)(""))
        Assert.IsType(Of ArgumentException)(ex.InnerException)
        Assert.Throws(Of Exception)(Function() ServiceFactory.GetDuplexHTTPService(Of IEcho)(Nothing, New InstanceContext(New EchoCallback())))
        ' Schemes other than http and net.tcp, https included, raise no error: both methods return
        ' Nothing.
        Assert.Null(ServiceFactory.GetHTTPService(Of ICalc)("https://127.0.0.1/Calc"))
        Assert.Null(ServiceFactory.GetDuplexHTTPService(Of IEcho)("ftp://127.0.0.1/Echo", New InstanceContext(New EchoCallback())))
    End Sub

    ''' <summary>A SOAP 1.2 service "Calc" with one operation, Add, served by an HttpListener.</summary>
    Private Shared Function ServeSoap12Calc(prefix As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        ' The loop runs on a background thread until the listener stops; GetContext then throws
        ' and the Catch ends the thread.
        Dim serve As Action =
            Sub()
                While listener.IsListening
                    Dim ctx As HttpListenerContext
                    Try
                        ctx = listener.GetContext()
                    Catch
                        Return
                    End Try
                    Dim body As String
                    If ctx.Request.HttpMethod = "GET" Then
                        ' A GET returns the description read from Calc.wsdl beside the test
                        ' binaries, with LOCATION replaced by the .asmx address on this listener.
                        body = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Calc.wsdl")).Replace("LOCATION", prefix & "Calc.asmx")
                        ctx.Response.ContentType = "text/xml; charset=utf-8"
                    Else
                        Dim request As String = New IO.StreamReader(ctx.Request.InputStream).ReadToEnd()
                        ' Request parsing is only a regex on the <a> and <b> elements, each
                        ' allowing a leading minus sign; for 40 and 2 the reply carries AddResult
                        ' 42.
                        Dim a As Integer = CInt(Regex.Match(request, "<a>(-?\d+)</a>").Groups(1).Value)
                        Dim b As Integer = CInt(Regex.Match(request, "<b>(-?\d+)</b>").Groups(1).Value)
                        ' The reply is a SOAP 1.2 envelope with AddResponse in the tempuri.org
                        ' namespace, sent as application/soap+xml.
                        body = "<?xml version=""1.0"" encoding=""utf-8""?><soap12:Envelope xmlns:soap12=""http://www.w3.org/2003/05/soap-envelope""><soap12:Body>" &
                               "<AddResponse xmlns=""http://tempuri.org/""><AddResult>" & (a + b) & "</AddResult></AddResponse></soap12:Body></soap12:Envelope>"
                        ctx.Response.ContentType = "application/soap+xml; charset=utf-8"
                    End If
                    Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
                    ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                    ' Closing the response sends it and releases the context before the next
                    ' GetContext.
                    ctx.Response.Close()
                End While
            End Sub
        Dim t As New Threading.Thread(Sub() serve())
        ' A background thread, so a GetContext that is still blocked cannot keep the test process
        ' alive.
        t.IsBackground = True
        t.Start()
        Return listener
    End Function

    <Fact>
    Public Sub WebServiceCallRunsTheOperationFromTheDescription()
        Dim prefix As String = "http://127.0.0.1:" & FreePort() & "/"
        Dim listener As HttpListener = ServeSoap12Calc(prefix)
        Try
            ' The listener answers a GET with the description and a POST with the sum; the call
            ' must return 42 for 40 plus 2.
            Assert.Equal(42, ServiceFactory.ExecuteWebServiceCall(prefix & "Calc.asmx", "Add", New Type() {}, 40, 2))
        Finally
            listener.Stop()
        End Try
        ' Once the listener has stopped, the same call fails with an Exception whose message
        ' begins with a fixed text.
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() ServiceFactory.ExecuteWebServiceCall(prefix & "Calc.asmx", "Add", New Type() {}, 1, 1))
        Assert.StartsWith("Could not complete an on demand web service request.", ex.Message)
    End Sub
End Class
