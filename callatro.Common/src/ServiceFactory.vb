' Builds client objects for remote services. GetHTTPService and GetDuplexHTTPService choose a
' binding and endpoint from the URL prefix ("http:" or "net.tcp:"). A requested type that derives
' from ClientBase(Of ) is constructed directly. Any other type is treated as a contract, wrapped
' in ServiceClient or DuplexServiceClient, and only the wrapper's channel is returned.
' ExecuteWebServiceCall takes another path: workQWsProxy downloads the WSDL, compiles a proxy at
' run time and invokes one method by reflection. Each public entry point rewraps failures in a
' plain Exception that keeps the original as InnerException.
Imports System.ServiceModel
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection

Public Class ServiceFactory

#Region "Basic Http/Tcp Channel Factory Calls"

    Public Shared Function GetHTTPService(Of TService As Class)(ByVal URL As String) As TService
        Try
            If (String.IsNullOrEmpty(URL)) Then
                Throw New ArgumentException("URL cannot be empty", "URL")
            End If
            ' For a ClientBase subclass, Activator.CreateInstance needs a public constructor
            ' taking (Binding, EndpointAddress). Without one it throws MissingMethodException,
            ' which the Catch wraps.
            If (IsClientBaseType(GetType(TService))) Then
                If (URL.StartsWith("http:", StringComparison.OrdinalIgnoreCase)) Then
                    Return Activator.CreateInstance(GetType(TService), New workQHTTPBinding(30), New workQHTTPEndpoint(URL))
                ElseIf (URL.StartsWith("net.tcp:", StringComparison.OrdinalIgnoreCase)) Then
                    Return Activator.CreateInstance(GetType(TService), New workQTCPBinding(30), New workQTCPEndpoint(URL))
                End If
            Else
                If (URL.StartsWith("http:", StringComparison.OrdinalIgnoreCase)) Then
                    ' Only the wrapper's Channel is handed back, so the caller never holds the
                    ' ServiceClient object itself.
                    Return New ServiceClient(Of TService)(New workQHTTPBinding(30), New workQHTTPEndpoint(URL)).Client
                ElseIf (URL.StartsWith("net.tcp:", StringComparison.OrdinalIgnoreCase)) Then
                    Return New ServiceClient(Of TService)(New workQTCPBinding(30), New workQTCPEndpoint(URL)).Client
                End If
            End If
        Catch ex As Exception
            ' The inner message is copied into the new message as well as kept as InnerException,
            ' so logs that show only Message still show the cause.
            Throw New Exception("Could not create service." & Environment.NewLine & ex.Message, ex)
        End Try
        ' Reached only when the URL is non-empty but starts with neither recognised prefix.
        Return Nothing
    End Function

    ''' <summary>
    ''' Walks up the inheritance chain looking for any closed form of ClientBase(Of ). For example,
    ''' a class Foo that Inherits ClientBase(Of IBar) is not generic itself, but its BaseType
    ''' ClientBase(Of IBar) is, so the method returns True. An interface has no BaseType, so the
    ''' loop ends at once and returns False. DuplexClientBase(Of T) derives from ClientBase(Of T),
    ''' so duplex clients also return True.
    ''' </summary>
    Private Shared Function IsClientBaseType(ByVal t As Type) As Boolean
        While t IsNot Nothing
            If t.IsGenericType AndAlso t.GetGenericTypeDefinition() Is GetType(ClientBase(Of )) Then Return True
            t = t.BaseType
        End While
        Return False
    End Function


    ''' <summary>
    ''' Duplex counterpart of GetHTTPService. callbackInstance is always passed as the first
    ''' constructor argument, ahead of the binding and endpoint, matching the DuplexClientBase
    ''' constructor order.
    ''' </summary>
    Public Shared Function GetDuplexHTTPService(Of TService As Class)(ByVal URL As String, callbackInstance As InstanceContext) As TService
        Try
            If (String.IsNullOrEmpty(URL)) Then
                Throw New ArgumentException("URL cannot be empty", "URL")
            End If
            If (IsClientBaseType(GetType(TService))) Then
                If (URL.StartsWith("http:", StringComparison.OrdinalIgnoreCase)) Then
                    ' The generated client type must expose a constructor taking (InstanceContext,
                    ' Binding, EndpointAddress) for this call to succeed.
                    Return Activator.CreateInstance(GetType(TService), callbackInstance, New workQDualHTTPBinding(30), New workQHTTPEndpoint(URL))
                ElseIf (URL.StartsWith("net.tcp:", StringComparison.OrdinalIgnoreCase)) Then
                    Return Activator.CreateInstance(GetType(TService), callbackInstance, New workQTCPBinding(30), New workQTCPEndpoint(URL))
                End If
            Else
                If (URL.StartsWith("http:", StringComparison.OrdinalIgnoreCase)) Then
                    Return New DuplexServiceClient(Of TService)(callbackInstance, New workQDualHTTPBinding(30), New workQHTTPEndpoint(URL)).Client
                ElseIf (URL.StartsWith("net.tcp:", StringComparison.OrdinalIgnoreCase)) Then
                    Return New DuplexServiceClient(Of TService)(callbackInstance, New workQDualTCPBinding(30), New workQTCPEndpoint(URL)).Client
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Could not create service." & Environment.NewLine & ex.Message, ex)
        End Try
    End Function

#End Region

#Region "Web Service Calls"
    Public Shared Function ExecuteWebServiceCall(strWSUrl As String, strWSMethodName As String, importTypes As Type(), ParamArray objParams As Object()) As Object
        Dim pxyObj As Object = Nothing
        Try
            Dim strClassName As String
            strClassName = IO.Path.GetFileNameWithoutExtension(strWSUrl)
            pxyObj = workQWsProxy.CallWebService(strWSUrl, strClassName, strWSMethodName, importTypes, objParams)
        Catch ex As Exception
            Throw New Exception("Could not complete an on demand web service request." & Environment.NewLine & ex.Message, ex)
        End Try
        Return pxyObj
    End Function
#End Region

End Class

#Region "Helper Classes"

''' <summary>
''' Exposes the protected Channel of ClientBase through a public property so ServiceFactory can
''' return the channel typed as the contract.
''' </summary>
Class ServiceClient(Of TService As Class)
    Inherits ClientBase(Of TService)
    Public Sub New(ByVal binding As Channels.Binding, ByVal remoteAddress As EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub

    ''' <summary>
    ''' The getter always returns the base Channel. The setter ignores any non-Nothing value and
    ''' closes the client when given Nothing.
    ''' </summary>
    Public Property Client() As TService
        Get
            Return MyBase.Channel
        End Get
        Set(value As TService)
            If (value Is Nothing) Then
                MyBase.Close()
            End If
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper as ServiceClient, built on DuplexClientBase so that callbacks reach the supplied
''' InstanceContext.
''' </summary>
Class DuplexServiceClient(Of TService As Class)
    Inherits DuplexClientBase(Of TService)
    Public Sub New(ByVal callbackInstance As InstanceContext, ByVal binding As Channels.Binding, ByVal remoteAddress As EndpointAddress)
        MyBase.New(callbackInstance, binding, remoteAddress)
    End Sub

    Public Property Client() As TService
        Get
            Return MyBase.Channel
        End Get
        Set(value As TService)
            If (value Is Nothing) Then
                MyBase.Close()
            End If
        End Set
    End Property
End Class

#End Region


''' <summary>
''' Turns a WSDL-described SOAP service into a callable object at run time, without a proxy
''' generated at design time.
''' </summary>
Class workQWsProxy
    ''' <summary>
    ''' Create an instance of the remote web service and call the specified method
    ''' </summary>
    ''' <param name="webServiceAsmxUrl">String - URL to an active web service</param>
    ''' <param name="serviceName">The class name of the service to be called.</param>
    ''' <param name="methodName">The name of the method that you want to run.</param>
    ''' <param name="args">An object array of arguments that the method needs.</param>
    ''' <returns>The object returned by the remote method</returns>
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Unrestricted:=True)>
    Friend Shared Function CallWebService(ByVal webServiceAsmxUrl As String, ByVal serviceName As String, ByVal methodName As String, importTypes As Type(), ByVal args() As Object) As Object

        ' ServicePointManager is process-wide, so this check then applies to every HTTPS request
        ' in the process. A certificate passes only with no policy errors, a subject containing
        ' the request's host, and the current time within its effective and expiration dates.
        System.Net.ServicePointManager.ServerCertificateValidationCallback = Function(sender As Object, certificate As System.Security.Cryptography.X509Certificates.X509Certificate, chain As System.Security.Cryptography.X509Certificates.X509Chain, policyErrors As System.Net.Security.SslPolicyErrors)
                                                                                 ' Callbacks whose sender is not a WebRequest cannot
                                                                                 ' be checked against a host, so they pass or fail on
                                                                                 ' policy errors alone.
                                                                                 Dim request As System.Net.WebRequest = TryCast(sender, System.Net.WebRequest)
                                                                                 If request Is Nothing Then Return policyErrors = System.Net.Security.SslPolicyErrors.None
                                                                                 ' The host check is a plain substring test on the
                                                                                 ' subject text. The effective and expiration strings
                                                                                 ' are parsed with Date.Parse under the current
                                                                                 ' culture and compared with local Now.
                                                                                 If policyErrors <> System.Net.Security.SslPolicyErrors.None OrElse Not certificate.Subject.Contains(request.RequestUri.Host) OrElse Date.Compare(Date.Parse(certificate.GetEffectiveDateString()), Now) > 0 OrElse Date.Compare(Date.Parse(certificate.GetExpirationDateString()), Now) < 0 Then
                                                                                     Return False
                                                                                 Else
                                                                                     Return True
                                                                                 End If
                                                                             End Function
        ' The WSDL is fetched by appending "?wsdl" to the given URL, so the URL is expected to
        ' carry no query string of its own.
        Dim description As System.Web.Services.Description.ServiceDescription
        ' Connect To the web service
        Using client As System.Net.WebClient = New System.Net.WebClient(), stream As System.IO.Stream = client.OpenRead(webServiceAsmxUrl & "?wsdl")
            ' Now read the WSDL file describing a service.
            description = System.Web.Services.Description.ServiceDescription.Read(stream)
        End Using

        ''' LOAD THE DOM '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Initialize a service description importer.
        Dim importer As System.Web.Services.Description.ServiceDescriptionImporter = New System.Web.Services.Description.ServiceDescriptionImporter()
        ' Only SOAP 1.2 bindings in the WSDL are used. If none exist, Import reports warnings and
        ' the method returns Nothing.
        importer.ProtocolName = "Soap12" ' Use SOAP 1.2.
        importer.AddServiceDescription(description, Nothing, Nothing)
        importer.Style = System.Web.Services.Description.ServiceDescriptionImportStyle.Client
        importer.CodeGenerationOptions = System.Xml.Serialization.CodeGenerationOptions.GenerateProperties

        ' Initialize a Code-DOM tree into which we will import the service.
        Dim nmspace As System.CodeDom.CodeNamespace = New System.CodeDom.CodeNamespace()
        Dim unit1 As System.CodeDom.CodeCompileUnit = New System.CodeDom.CodeCompileUnit()
        ' The CodeNamespace has no name, so generated types sit in the global namespace and
        ' CreateInstance can later find them by bare class name.
        unit1.Namespaces.Add(nmspace)


        ' Import the service into the Code-DOM tree. This creates proxy code that uses the service. 
        Dim warning As System.Web.Services.Description.ServiceDescriptionImportWarnings = importer.Import(nmspace, unit1)

        ' Any warning flag, not only a fatal one, skips compilation entirely and leads to Return
        ' Nothing.
        If warning = 0 Then
            ''' GENERATE CLASSES FOR THE DOM '''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Generate the proxy code in C#.
            Dim prov1 As CodeDom.Compiler.CodeDomProvider = CodeDom.Compiler.CodeDomProvider.CreateProvider("CSharp")

            ' Compile the assembly with the appropriate references
            Dim assemblyReferences(4) As String
            ' A VB array declared with upper bound 4 has five slots, one for each framework
            ' assembly below.
            assemblyReferences(0) = "System.dll"
            assemblyReferences(1) = "System.Web.Services.dll"
            assemblyReferences(2) = "System.Web.dll"
            assemblyReferences(3) = "System.Xml.dll"
            assemblyReferences(4) = "System.Data.dll"

            Dim param As CodeDom.Compiler.CompilerParameters = New CodeDom.Compiler.CompilerParameters(assemblyReferences)

            ' Each caller-supplied type's assembly is referenced by its file path, so the
            ' generated code can compile against those types. importTypes must not be Nothing,
            ' because Length is read here and importTypes is enumerated again below.
            For i As Integer = 0 To importTypes.Length - 1
                Dim importType As Type = importTypes(i)
                param.ReferencedAssemblies.Add(importType.Assembly.Location)
            Next

            '''' We must fix compilation errors that are coming from the WSDL
            '''' Add import statement of types to be used in imported webmethod

            For Each ns As CodeDom.CodeNamespace In unit1.Namespaces
                ' Adds a using directive for each supplied type's namespace to every generated
                ' namespace, so bare type names in the proxy can resolve to the caller's types.
                For Each importType As Type In importTypes
                    ns.Imports.Add(New CodeDom.CodeNamespaceImport(importType.Namespace))
                Next

                '' Generate namespace fixes below
                Dim importedClassNames As List(Of String) = New List(Of String)
                Dim xmlTypeAttributeNames As List(Of String) = New List(Of String)
                Dim xmlclassNamespaceMap As Dictionary(Of String, String) = New Dictionary(Of String, String)

                '' Collect XmlTypes to be fixed
                For Each ctd As CodeDom.CodeTypeDeclaration In ns.Types
                    For Each typeAttribute As CodeDom.CodeAttributeDeclaration In ctd.CustomAttributes
                        If typeAttribute.Name = "System.Xml.Serialization.XmlTypeAttribute" Then
                            ' The first positional argument of the XmlTypeAttribute is read as a
                            ' primitive value and later used as the qualifier for the class's
                            ' name.
                            Dim typeNamespace As String = DirectCast(typeAttribute.Arguments(0).Value, CodeDom.CodePrimitiveExpression).Value.ToString()
                            If Not importedClassNames.Contains(typeNamespace) Then
                                importedClassNames.Add(typeNamespace)
                            End If
                            xmlTypeAttributeNames.Add(ctd.Name)
                            ' Dictionary.Add throws on a repeated key, which relies on class names
                            ' being unique within one namespace.
                            xmlclassNamespaceMap.Add(ctd.Name, typeNamespace)
                        End If
                    Next
                Next

                '' Remove all imported classes from the main namespace
                For p As Integer = ns.Types.Count - 1 To 0 Step -1
                    ' Iterating from the last index down means RemoveAt never shifts an index that
                    ' has not been visited yet. Removed generated classes must then be supplied by
                    ' the referenced assemblies.
                    If xmlTypeAttributeNames.Contains(ns.Types(p).Name) Then
                        ns.Types.RemoveAt(p)
                    End If
                Next

                '' Fix method parameter namespaces in empty class
                For Each ctd As CodeDom.CodeTypeDeclaration In ns.Types
                    For Each member As CodeDom.CodeTypeMember In ctd.Members
                        If TypeOf member Is CodeDom.CodeMemberMethod Then
                            For Each mtd As CodeDom.CodeParameterDeclarationExpression In DirectCast(member, CodeDom.CodeMemberMethod).Parameters
                                ' Only method parameters are rewritten, not return types or
                                ' fields. For example, a parameter of type "Order" whose attribute
                                ' value was "Shop.Models" becomes "Shop.Models.Order".
                                If xmlTypeAttributeNames.Contains(mtd.Type.BaseType) Then
                                    mtd.Type = New CodeDom.CodeTypeReference(xmlclassNamespaceMap(mtd.Type.BaseType) + "." + mtd.Type.BaseType)
                                End If
                            Next
                        End If
                    Next
                Next

            Next

            ' The whole compile unit is compiled against the parameters assembled above, including
            ' the paths of the caller's assemblies.
            Dim compilerResults As CodeDom.Compiler.CompilerResults = prov1.CompileAssemblyFromDom(param, unit1)

            ' check for compile errors
            If compilerResults.Errors.Count > 0 Then
                For Each x As CodeDom.Compiler.CompilerError In compilerResults.Errors
                    ' Handle each error here.
                    Debug.WriteLine("Compiler error: " + x.ErrorText)
                Next
                ' Compiler error texts go only to the Debug output, so this exception message
                ' carries none of them.
                Throw New Exception("Compile Error Occured calling webservice. Check Debug ouput window.")
            End If
            ' A new proxy instance is created on every call. The method is found by name alone,
            ' and args must match its parameter list for Invoke to succeed.
            Dim assemblyInstance As Object = compilerResults.CompiledAssembly.CreateInstance(serviceName)
            Dim method As MethodInfo = assemblyInstance.GetType().GetMethod(methodName)
            ' Whatever the web method returns is passed back unchanged, as an Object, to
            ' ExecuteWebServiceCall.
            Return method.Invoke(assemblyInstance, args)
        End If

        ' Reached only when Import reported warnings and nothing was compiled.
        Return Nothing
    End Function

    Public Shared Function ExtractDomainNameFromURL(ByVal Url As String) As String
        Dim uri As Uri
        If Not Url.Contains("://") Then Url = "http://" & Url
        uri = New Uri(Url)
        Return uri.Host
    End Function
End Class
