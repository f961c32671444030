' Runs user-written rule code as a workflow activity. Execute collects the unique name of every
' activity on the flow diagram and the named ranges of document-producing activities, and passes
' them with the rule's code to CodeFragmentCreator. It then runs the resulting
' IActivityCodeFragment with this activity as its argument. Just before that run, the diagram's
' activities are indexed by unique name, and GetActivityByUniqueName and SyncActivityByUniqueName
' consult that index before scanning the nodes. InitDiagSurface must have supplied the holder
' first, since each of these walks DiagramSurfaceHolder.FlowDiag.Nodes.
Imports callatro.Common.BusinessRulesEditor
Imports Mindscape.WpfDiagramming.FlowDiagrams
Imports Mindscape.WpfDiagramming.Foundation
Imports callatro.workQ.TableHandlers
Imports System.Reflection
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports callatro.workQ.LoggingService
Imports callatro.workQ.CommonObjects
'actDecision activity requires access to diagram surface in order to find and run 
'compiled activities. Instead of making a direct reference to the diag surface, which 
'can cause an infinite loop, a reference to the diag surface holder is passed.
<Serializable()>
Public Class actCode
    Inherits workQBaseActivity
    Implements IDiagramSurfaceConsumer

    Private mDecisionRule As BusinessRule
    Private mDiagSurfaceHolder As DiagSurfaceHolder

    ''' <summary>
    ''' Keyed by UniqueName. It is Nothing until Execute obtains a fragment, and it is rebuilt from
    ''' scratch on each such run.
    ''' </summary>
    Private Property AppDomainActivityCollection As Dictionary(Of String, workQBaseActivity)

#Region "Properties"

    ''' <summary>
    ''' Overridable, and actDecision overrides it with its own storage, so Execute reads whichever
    ''' rule the runtime type supplies.
    ''' </summary>
    <XmlIgnore()>
    <Browsable(True)>
    <workQValidation(workQValidationAttribute.InvalidValueTypes.NullValue, "", False, "No logic was provided for the activity", "Code")>
    <Description("Logic for deciding which path to take")>
    <DisplayName("Decision Code")>
    <SerialisablePropertyAttribute(True)>
    Public Overridable Property DecisionRule() As BusinessRule
        Get
            Return mDecisionRule
        End Get
        Set(ByVal value As BusinessRule)
            Me.mDecisionRule = value
        End Set
    End Property


    <Browsable(False)>
    <DisplayName("Diagram Surface")>
    <Description("Temporary reference to diag surface")>
    <SerialisablePropertyAttribute(False)>
    <XmlIgnore()>
    Public Property DiagramSurfaceHolder() As DiagSurfaceHolder
        Get
            Return Me.mDiagSurfaceHolder
        End Get
        Set(ByVal Value As DiagSurfaceHolder)
            Me.mDiagSurfaceHolder = Value
        End Set
    End Property
#End Region

#Region "Constructor/Init"
    ''' <summary>
    ''' Leaves DecisionRule as Nothing, so Execute throws until a rule is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        DecisionRule = New BusinessRule
    End Sub

    Public Sub InitDiagSurface(ByVal diagSurfaceHolder As DiagSurfaceHolder) Implements IDiagramSurfaceConsumer.InitDiagSurface
        Me.DiagramSurfaceHolder = diagSurfaceHolder
    End Sub
#End Region

#Region "Methods"
    Public Overrides Sub Execute(ByVal workQEnvironment As workQEnvironment)
        Try
            If Not IsNothing(Me.DecisionRule) AndAlso Not String.IsNullOrEmpty(Me.DecisionRule.Code) Then

                Dim lstDiagCodeActivityNames As New List(Of String)
                ' Each node's Data is converted to workQBaseActivity here without a type check.
                ' Data of another type, or a missing holder, throws into the Catch.
                For Each objNode As IDiagramNode In DiagramSurfaceHolder.FlowDiag.Nodes()
                    Dim activity As workQBaseActivity = objNode.Data
                    lstDiagCodeActivityNames.Add(activity.UniqueName)
                Next
                Dim objCodeFragment As Object

                ' The result is typed Object because the test below decides whether it is a
                ' runnable fragment or only text to log.
                objCodeFragment = CodeFragmentCreator.CreateCodeFragment(Of IActivityCodeFragment)(lstDiagCodeActivityNames, UniqueName, DecisionRule.Code, Me.GetDocumentsNamedRanges(), Nothing, False)

                If TypeOf (objCodeFragment) Is IActivityCodeFragment Then
                    ' The index is rebuilt immediately before the fragment runs, so lookups
                    ' through GetActivityByUniqueName and SyncActivityByUniqueName during that run
                    ' see the diagram as it is now.
                    PrepareAppDomainActivityCollection()
                    CType(objCodeFragment, IActivityCodeFragment).Execute(Me)

                Else
                    ' A non-fragment result is only logged, with its ToString text as detail. No
                    ' exception follows, so HasExecuted is still set.
                    LoggingDBProviders.LogMessage("Failed to dynamically compile - " & DecisionRule.Code, objCodeFragment.ToString, "", "", "", 1, "3.0", workQEnvironment)

                End If
            Else
                Throw New InvalidOperationException("Cannot compute the code because the decision activity has either no Rule or the Rule has no code")
            End If
            Me.HasExecuted = True
        Catch ex As Exception
            ' Every failure, including the empty-rule exception above, is logged with its stack
            ' trace and inner exception. It is then rethrown wrapped in a TraceableException
            ' tagged ExecuteCodeFragment.
            LoggingDBProviders.LogMessage("Failed to execute code - " & ex.Message, ex.StackTrace, "", "", "", 1, "3.0", workQEnvironment)
            If Not IsNothing(ex.InnerException) Then
                LoggingDBProviders.LogMessage("Exception inner ex was - " & ex.InnerException.Message, ex.InnerException.StackTrace, "", "", "", 1, "3.0", workQEnvironment)
            End If
            Throw New TraceableException(ex, Me, "ExecuteCodeFragment")
        End Try
    End Sub

    Public Overrides Sub [Resume](ByVal workQEnvironment As workQEnvironment)

    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As workQEnvironment)

    End Sub

    Private Sub PrepareAppDomainActivityCollection()
        Try
            ' The capacity is the node count, the most entries the loop can add. Two activities
            ' sharing a UniqueName make Add throw.
            Me.AppDomainActivityCollection = New Dictionary(Of String, workQBaseActivity)(CInt(Me.DiagramSurfaceHolder.FlowDiag.Nodes.Count))
            For Each Node As IDiagramNode In DiagramSurfaceHolder.FlowDiag.Nodes
                If TypeOf (Node.Data) Is workQBaseActivity Then
                    AppDomainActivityCollection.Add(CType(Node.Data, workQBaseActivity).UniqueName, CType(Node.Data, workQBaseActivity))
                End If

            Next
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "PrepareAppDomainActivityCollection")
        End Try
    End Sub

    Private Function GetDocumentsNamedRanges() As Dictionary(Of String, List(Of String))
        Dim docNamedRanges As New Dictionary(Of String, List(Of String))
        Try
            ' Only actGenerateDocument nodes with DocumentOutputType Document and a non-Nothing
            ' NamedRanges contribute; an empty NamedRanges still yields a key with an empty list.
            ' For example, Doc1 with ranges Total and Tax gives Doc1 -> [Total, Tax].
            For Each Node As IDiagramNode In Me.DiagramSurfaceHolder.FlowDiag.Nodes
                If TypeOf (Node.Data) Is actGenerateDocument Then
                    Dim activity As actGenerateDocument = Node.Data
                    If activity.DocumentOutputType = Enums.DocumentType.Document AndAlso Not IsNothing(activity.NamedRanges) Then
                        docNamedRanges.Add(activity.UniqueName, New List(Of String))
                        For Each namedRange As XLNamedRange In activity.NamedRanges
                            docNamedRanges(activity.UniqueName).Add(namedRange.Name)
                        Next
                    End If
                End If
            Next
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetDocumentsNamedRanges")
        End Try
        Return docNamedRanges
    End Function


    Public Function GetActivityByUniqueName(ByVal strActivityName As String) As Object

        Dim activity As workQBaseActivity = Nothing
        Try


            ' The index is used only when it holds the name. Otherwise, as before the first
            ' Execute or for a node added since, the nodes are scanned and the first matching
            ' UniqueName wins.
            If (Not AppDomainActivityCollection Is Nothing AndAlso AppDomainActivityCollection.Count > 0) AndAlso _
                   AppDomainActivityCollection.Keys.Contains(strActivityName) Then

                activity = AppDomainActivityCollection.Item(strActivityName)

            Else

                For Each objNode As IDiagramNode In DiagramSurfaceHolder.FlowDiag.Nodes()

                    If TypeOf (objNode.Data) Is workQBaseActivity Then

                        If CType(objNode.Data, workQBaseActivity).UniqueName = strActivityName Then

                            activity = CType(objNode.Data, workQBaseActivity)
                            Exit For
                        End If
                    End If
                Next
            End If

            ' A missing name is an error rather than a Nothing result, and it reaches callers as a
            ' TraceableException.
            If IsNothing(activity) Then
                Throw New ArgumentOutOfRangeException("ActivityName", strActivityName, "This activity was not found in any of the current diagram nodes")
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetActivityByUniqueName")
        End Try
        Return CObj(activity)
    End Function

    Public Sub SyncActivityByUniqueName(ByVal strActivityName As String, ByVal objActivity As workQBaseActivity)
        Try

            ' Copies each public writable instance property from objActivity through its getter
            ' and setter, so references are shared, not cloned. Nothing is copied unless both
            ' runtime types are identical. A name found in the index with a different type does
            ' nothing and does not fall back to the node scan.
            If (Not AppDomainActivityCollection Is Nothing AndAlso AppDomainActivityCollection.Count > 0) AndAlso _
                   AppDomainActivityCollection.Keys.Contains(strActivityName) Then
                If AppDomainActivityCollection.Item(strActivityName).GetType = objActivity.GetType Then
                    For Each propInfo As PropertyInfo In AppDomainActivityCollection.Item(strActivityName).GetType().GetProperties(BindingFlags.Instance Or BindingFlags.Public)
                        Dim tmpGenDoc As New actGenerateDocument
                        tmpGenDoc.NamedRanges = New List(Of XLNamedRange)
                        If propInfo.CanWrite Then
                            propInfo.SetValue(AppDomainActivityCollection.Item(strActivityName), propInfo.GetValue(objActivity, Nothing), Nothing)
                        End If
                    Next
                End If
            Else
                ' The same copy is made against the first node matching both name and type; with
                ' no match the method returns silently. Setters that discard their value, as in
                ' actProcessTimeDelay, leave that property unchanged.
                For Each objNode As IDiagramNode In DiagramSurfaceHolder.FlowDiag.Nodes()

                    If TypeOf (objNode.Data) Is workQBaseActivity Then

                        If CType(objNode.Data, workQBaseActivity).UniqueName = strActivityName AndAlso CType(objNode.Data, workQBaseActivity).GetType = objActivity.GetType Then

                            For Each propInfo As PropertyInfo In CType(objNode.Data, workQBaseActivity).GetType().GetProperties(BindingFlags.Instance Or BindingFlags.Public)
                                If propInfo.CanWrite Then
                                    propInfo.SetValue(CType(objNode.Data, workQBaseActivity), propInfo.GetValue(objActivity, Nothing), Nothing)
                                End If
                            Next
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "GetActivityByUniqueName")
        End Try
    End Sub
#End Region

End Class
