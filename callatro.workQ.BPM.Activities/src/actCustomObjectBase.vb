' Compiles an activity's business-rule code into an assembly and stores it on the activity.
' InitDiagSurface hands in the diagram surface, which supplies the name of every activity on the
' flow diagram and the named ranges of workbook documents. A BPM HTTP service supplies the custom
' object's field names for AM_ID. Execute passes these and BusinessRule.Code to
' CodeFragmentCreator and keeps the returned bytes as Base64 in CompiledAssembly. Execute logs
' failures instead of throwing them, and then always runs the base Execute.
Imports callatro.workQ.CommonObjects

<Serializable()> Public Class actCustomObjectBase
	Inherits actProcessHumanTask
       Implements IDiagramSurfaceConsumer

       Private mBusinessRule As BusinessRule
       ''' <summary>
       ''' XmlIgnore keeps this out of XML serialisation. Execute reads it whenever
       ''' BusinessRule.Code is non-empty, so InitDiagSurface must be called before that.
       ''' </summary>
       <System.ComponentModel.DisplayName("Diagram Surface"), SerialisablePropertyAttribute(False), System.ComponentModel.Description("Temporary reference to diag surface"), System.ComponentModel.Browsable(False), Xml.Serialization.XmlIgnore()>
       Public Property DiagramSurfaceHolder As DiagSurfaceHolder           'This transient var is used to pass parent controls to the activity
       <System.Xml.Serialization.XmlIgnore(), workQValidationAttribute(workQValidationAttribute.InvalidValueTypes.IsNullOrEmpty, "", True, "No business rules were provided for the activity", "Code"), System.ComponentModel.Browsable(True), System.ComponentModel.Description("Logic for calculating and validating fields"), System.ComponentModel.DisplayName("Business Rules"), SerialisablePropertyAttribute(True)>
       Public Overridable Property BusinessRule As BusinessRule
           Get
               Return mBusinessRule
           End Get
           Set(value As BusinessRule)
               mBusinessRule = value
           End Set
       End Property
       ''' <summary>
       ''' Holds the Base64 text of the bytes from CodeFragmentCreator. It is assigned only when a
       ''' byte array comes back, so a failed compile leaves any earlier value in place.
       ''' </summary>
       <System.ComponentModel.DisplayName("Compiled Assembly"), System.ComponentModel.Browsable(False), Xml.Serialization.XmlIgnore,
           System.ComponentModel.Category("System Params"),
           System.ComponentModel.Description("Base64 encoded byte array of the assembly compiled from BusinessRule")> Public Property CompiledAssembly As String
       <System.ComponentModel.DisplayName("ObjectInstanceIDList"), System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore(),
System.ComponentModel.Description("IDs of the object instances related to this task (create or edit)"), System.ComponentModel.Category("System Params")> Public Property ObjectInstanceIDList As String

       ''' <summary>
       ''' This constructor leaves BusinessRule as Nothing, so Execute takes the "No business logic"
       ''' logging branch until a rule is assigned.
       ''' </summary>
       Sub New()
           MyBase.New(Nothing, Nothing, Nothing, Nothing)
       End Sub

       Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
           MyBase.New(strName, strCategory, strID, Environment)
           ' Unlike the parameterless constructor, this one gives the activity a non-null
           ' BusinessRule from the start.
           BusinessRule = New BusinessRule
       End Sub

       Public Overridable Sub InitDiagSurface(diagSurfaceHolder As DiagSurfaceHolder) Implements IDiagramSurfaceConsumer.InitDiagSurface
           DiagramSurfaceHolder = diagSurfaceHolder
       End Sub

       Public Overrides Sub Execute(workQEnvironment As workQEnvironment)
           Try
               ' Without code there is nothing to compile, so the diagram and the service are
               ' never touched.
               If BusinessRule IsNot Nothing AndAlso Not String.IsNullOrEmpty(BusinessRule.Code) Then
                   Dim lstRelatedActivities As New List(Of String)
                   ' Each node's Data is cast to workQBaseActivity, so a node carrying any other
                   ' data throws InvalidCastException. The catch below handles it.
                   For Each diagElement As Mindscape.WpfDiagramming.Foundation.IDiagramNode In DiagramSurfaceHolder.FlowDiag.Nodes 'bring up a list of all other activities in the diagram surface
                       lstRelatedActivities.Add(DirectCast(DirectCast(diagElement, Mindscape.WpfDiagramming.Foundation.IDiagramConnectable).Data, workQBaseActivity).UniqueName)
                   Next
                   ' VB evaluates the arguments left to right, so named ranges are gathered before
                   ' the field service is called. If either helper throws, no compile happens.
                   Dim objAssembly As Object = CodeFragmentCreator.CreateCodeFragment(Of IFormCodeFragment)(lstRelatedActivities, UniqueName, BusinessRule.Code, GetDocumentsNamedRanges(), GetCustomObjectFields(AM_ID), True)
                   ' Only a byte array counts as a compiled assembly. Any other result is logged
                   ' through its ToString as the detail text.
                   If TypeOf objAssembly Is Byte() Then
                       CompiledAssembly = Convert.ToBase64String(DirectCast(objAssembly, Byte()))
                   Else
                       LoggingService.LoggingDBProviders.LogMessage("Failed to dynamically compile - " & Me.BusinessRule.Code, objAssembly.ToString, "", "", "", 1, "3.0", workQEnvironment)
                   End If
               Else
                   LoggingService.LoggingDBProviders.LogMessage("No business logic provided for this activity", "WI_ID: " & WI_ID, "", "", "", 1, "3.0", workQEnvironment)
               End If

               ' This is reached even when compilation failed or there was no code. Only an
               ' exception leaves HasExecuted unchanged.
               HasExecuted = True
           Catch ex As Exception
               ' Helper failures arrive here wrapped in TraceableException and are logged rather
               ' than rethrown.
               LoggingService.LoggingDBProviders.LogMessage("Failed to execute code - " & ex.Message, ex.StackTrace, "", "", "", 1, "1.0", workQEnvironment)
               If ex.InnerException IsNot Nothing Then
                   LoggingService.LoggingDBProviders.LogMessage("Exception inner ex was - " & ex.InnerException.Message, ex.InnerException.StackTrace, "", "", "", 1, "1.0", workQEnvironment)
               End If
           End Try
           ' Runs after the Try block whether compilation succeeded, failed or threw.
           MyBase.Execute(workQEnvironment)
       End Sub

       Public Overrides Sub [Resume](workQEnvironment As workQEnvironment)
       End Sub

       Public Overrides Sub Undo(workQEnvironment As workQEnvironment)
           MyBase.Undo(workQEnvironment)
       End Sub

       ''' <summary>
       ''' Reads the "Field" column of the first table that the BPM service returns for the given
       ''' AM_ID, in row order. An empty table gives an empty list. Any failure, such as a DBNull
       ''' value under CStr, is rethrown as TraceableException.
       ''' </summary>
       Private Function GetCustomObjectFields(intAM_ID As Integer) As List(Of String)
           Dim lstFields As List(Of String) = Nothing
           Dim svc As IBPM = Nothing
           Try
               svc = Common.ServiceFactory.GetHTTPService(Of IBPM)(workQEnvironment.FrameworkURL & Constants.BPM_SERVICE)
               Dim dsFields As DataSet = svc.GetCustomFieldsWithTypesByAM_ID(intAM_ID, workQEnvironment)
               lstFields = New List(Of String)(dsFields.Tables(0).Rows.Count)
               For Each drField As DataRow In dsFields.Tables(0).Rows
                   lstFields.Add(CStr(drField("Field")))
               Next
           Catch ex As Exception
               Throw New TraceableException(ex, workQEnvironment, Me, "GetCustomObjectFields")
           Finally
               ' Closes the service in every case, including when reading the fields throws.
               svc.Close()
           End Try

           Return lstFields
       End Function

       ''' <summary>
       ''' Maps each workbook-type actGenerateDocument on the diagram to its named range names. For
       ''' example, a workbook called Quote with ranges Total and Tax gives {Quote: [Total, Tax]}.
       ''' Other document types and workbooks with no NamedRanges get no entry, and an empty
       ''' NamedRanges gives an empty list.
       ''' </summary>
       Private Function GetDocumentsNamedRanges() As Dictionary(Of String, List(Of String))
           Dim result As New Dictionary(Of String, List(Of String))
           Try
               For Each diagElement As Mindscape.WpfDiagramming.Foundation.IDiagramNode In DiagramSurfaceHolder.FlowDiag.Nodes
                   If TypeOf DirectCast(diagElement, Mindscape.WpfDiagramming.Foundation.IDiagramConnectable).Data Is actGenerateDocument Then
                       Dim currentDocument As actGenerateDocument = DirectCast(DirectCast(diagElement, Mindscape.WpfDiagramming.Foundation.IDiagramConnectable).Data, actGenerateDocument)
                       If currentDocument.DocumentOutputType = Enums.DocumentType.Workbook AndAlso currentDocument.NamedRanges IsNot Nothing Then
                           ' If two workbook documents share a UniqueName, Add throws, and the
                           ' catch below rethrows that as TraceableException.
                           result.Add(currentDocument.UniqueName, New List(Of String))
                           For Each currentNamedRange In currentDocument.NamedRanges
                               result.Item(currentDocument.UniqueName).Add(currentNamedRange.Name)
                           Next
                       End If
                   End If
               Next
           Catch ex As Exception
               Throw New TraceableException(ex, workQEnvironment, Me, "GetDocumentsNamedRanges")
           End Try

           Return result
       End Function

End Class
