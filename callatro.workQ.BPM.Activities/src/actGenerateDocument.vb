' Generates a Word or Excel document from a stored template as one workflow activity and records
' the result as attachments or as a stored document. InitDiagSurface must run first: it finds the
' workflow's start activity and keeps the diagram, both of which later steps read. InitProps loads
' the template and, for Excel, collects the workbook's named ranges, tables, sections and charts.
' Execute builds a queue message and sends it either to Azure queues or to a SQL stored procedure.
' When the rendered bytes come back, ProcessDocumentCompletion refreshes the workbook values,
' converts to PDF if needed and saves the output.
Imports Mindscape.WpfDiagramming
Imports Mindscape.WpfDiagramming.Foundation
Imports Contoso.Cloud.Integration.Framework
Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports callatro.Common
Imports callatro.WorkQ
Imports callatro.workQ.CommonObjects
Imports callatro.Common.Documents
Imports Document = callatro.workQ.CommonObjects.Document
Imports callatro.Common.TemplatesEngine
Imports Microsoft.WindowsAzure.ServiceRuntime
Imports System.Xml.Serialization
Imports Aspose.Cells
Imports callatro.Common.BusinessRulesEditor
Imports Aspose

''' <summary>
''' Activity that produces a document from a Word or Excel template
''' </summary>
<Serializable()>
Public Class actGenerateDocument
    Inherits workQBaseActivity
    Implements IDiagramSurfaceConsumer

    ''' <summary>
    ''' Set by InitDiagSurface and read by ProcessDocumentCreation when it scans sibling nodes, so a
    ''' Word template fails with a null reference if the surface was never initialised.
    ''' </summary>
    Private mdiagSurfaceHolder As DiagSurfaceHolder
    Private mintDocTemplate_ID As Integer
    ''' <summary>
    ''' Reset to an empty array at each creation and grown by one element for each completion that
    ''' saves output.
    ''' </summary>
    Private mintProducedDocumentIDs() As Integer
    Private mstrProducedDocFullPath As String
    Private mstrDocumentName As String
    Private mstrDocumentExtension As String
    Private mstrDocumentPath As String
    Private mDocInputType As workQ.CommonObjects.Enums.DocumentType
    Private mDocOutputType As workQ.CommonObjects.Enums.DocumentType
    Private mboolSaveDocument As Boolean
    ''' <summary>
    ''' Holds the input values before generation; InitWorkbookNamedRnages replaces the list with
    ''' values read back from the workbook.
    ''' </summary>
    Private mNamedRanges As List(Of XLNamedRange)
    Private mNamedCharts As Dictionary(Of String, String)
    Private mNamedSections As Dictionary(Of String, String)
    ''' <summary>
    ''' A whole DataSet, schema included, flattened by ToEscapedString and read back with
    ''' LoadFromEscapedString by Word generators.
    ''' </summary>
    Private mNamedTables As String
    Private mintGM_ID As Integer
    Private mManualParams As DynamicMappingProvider
    ''' <summary>
    ''' Base64 text of the rendered bytes, filled only when the output type is an HTML page.
    ''' </summary>
    Private mHTMLDocContainer As String

    <Category("System")> _
    <Description("DiagSurface")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    <SerialisableProperty(False)> _
    Private Property StartActivity As actStart


    <XmlIgnore> _
    <Category("System")> _
    <Description("GM ID")> _
    <Browsable(False)> _
    <SerialisableProperty(False)> _
    Public Property GM_ID As Integer
        Get
            Return mintGM_ID
        End Get
        Set(ByVal value As Integer)
            mintGM_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Used when a document needs to be produced from a template
    ''' </summary>
    <Category("System")> _
    <Description("Template ID")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Property Template_ID() As Integer
        Get
            Return mintDocTemplate_ID
        End Get
        Set(ByVal value As Integer)
            mintDocTemplate_ID = value
        End Set
    End Property
    <Category("System")> _
    <Description("IDs of the documents produced in the Attachments table")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Property ProducedDocumentIDs() As Integer()
        Get
            Return mintProducedDocumentIDs
        End Get
        Set(ByVal value As Integer())
            mintProducedDocumentIDs = value
        End Set
    End Property

    <Category("ProducedDocFullPath Category")> _
    <Description("ProducedDocFullPath")> _
    <Browsable(False)> _
    Public Property ProducedDocFullPath() As String
        Get
            Return mstrProducedDocFullPath
        End Get
        Set(ByVal value As String)
            mstrProducedDocFullPath = value
        End Set
    End Property

    <Category("Parameters")> _
    <workQValidationAttribute(workQValidationAttribute.InvalidValueTypes.IsEmpty, "", False, "The name of the document cannot be blank", "")> _
    <DisplayName("Document Name")> _
    <Description("Document Name")> _
    <Browsable(True)> _
    Public Property DocumentName As String
        Get
            Return mstrDocumentName
        End Get
        Set(ByVal value As String)
            mstrDocumentName = value
        End Set
    End Property

    <Category("Parameters")> _
    <workQValidationAttribute(workQValidationAttribute.InvalidValueTypes.IsEmpty, "", False, "The extension of the document cannot be blank", "")> _
    <DisplayName("Document Extension")> _
    <Description("Document Extension")> _
    <Browsable(True)> _
    Public Property DocumentExtension As String
        Get
            Return mstrDocumentExtension
        End Get
        Set(ByVal value As String)
            mstrDocumentExtension = value
        End Set
    End Property

    <Category("Parameters")> _
    <DisplayName("Document Path")> _
    <Description("Document Path")> _
    <Browsable(False)> _
    Public Property DocumentPath As String
        Get
            Return mstrDocumentPath
        End Get
        Set(ByVal value As String)
            mstrDocumentPath = value
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Document Input Type")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Property DocumentInputType As workQ.CommonObjects.Enums.DocumentType
        Get
            Return mDocInputType
        End Get
        Set(ByVal value As workQ.CommonObjects.Enums.DocumentType)
            mDocInputType = value
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Document Output Type")> _
    <Browsable(True)> _
    <XmlIgnore()> _
    Public Property DocumentOutputType As workQ.CommonObjects.Enums.DocumentType
        Get
            Return mDocOutputType
        End Get
        Set(ByVal value As workQ.CommonObjects.Enums.DocumentType)
            mDocOutputType = value
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Save Produced Document")> _
    <Browsable(True)> _
    <XmlIgnore()> _
    Public Property SaveDocument As Boolean
        Get
            Return mboolSaveDocument
        End Get
        Set(ByVal value As Boolean)
            mboolSaveDocument = value
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Named Ranges")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Property NamedRanges As List(Of XLNamedRange)
        Get
            Return mNamedRanges
        End Get
        Set(ByVal value As List(Of XLNamedRange))
            SetNotify(mNamedRanges, value, "NamedRanges", False)
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Named Charts")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Property NamedCharts As Dictionary(Of String, String)
        Get
            Return mNamedCharts
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            SetNotify(mNamedCharts, value, "NamedCharts", False)
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Named Sections")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Property NamedSections As Dictionary(Of String, String)
        Get
            Return mNamedSections
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            SetNotify(mNamedSections, value, "NamedSections", False)
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Named Tables")> _
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Property NamedTables As String
        Get
            Return mNamedTables
        End Get
        Set(ByVal value As String)
            SetNotify(mNamedTables, value, "NamedTables", False)
        End Set
    End Property

    <Category("Parameters")> _
    <Description("Manual Parameters")> _
    <SerialisableProperty(True)> _
    <XmlIgnore()> _
    <Browsable(True)> _
    Public Property ManualParameters() As DynamicMappingProvider
        Get
            Return mManualParams
        End Get
        Set(ByVal value As DynamicMappingProvider)
            mManualParams = value
        End Set
    End Property

    <Category("Manual Parameters")> _
    <SerialisableProperty(True)> _
    <Description("Base64 encoded HTMLDocContainer")> _
    <XmlIgnore()> _
    <Browsable(False)> _
    Public Property HTMLDocContainer() As String
        Get
            Return mHTMLDocContainer
        End Get
        Set(ByVal value As String)
            mHTMLDocContainer = value
        End Set
    End Property

    ''' <summary>
    ''' Passes Nothing for every base argument and leaves ProducedDocumentIDs and ManualParameters
    ''' unset (Nothing), unlike the named constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Starts with an empty ID array and an empty parameter provider so later ReDim Preserve and
    ''' Params access have objects to work on, and defaults the document name to the activity name.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strCategory As String, ByVal strID As String, ByVal Environment As CommonObjects.workQEnvironment)
        MyBase.New(strName, strCategory, strID, Environment)
        Me.ProducedDocumentIDs = New Integer() {}
        Me.ManualParameters = New DynamicMappingProvider()
        Me.DocumentName = strName
    End Sub


    ''' <summary>
    ''' Keeps the diagram for later sibling scans and picks up the start activity and its grouping
    ''' ID. If several start nodes exist, the last one visited wins, because each match overwrites
    ''' the previous one.
    ''' </summary>
    Public Sub InitDiagSurface(diagSurfaceHolder As DiagSurfaceHolder) Implements IDiagramSurfaceConsumer.InitDiagSurface
        Dim node As IDiagramNode
        Me.mdiagSurfaceHolder = diagSurfaceHolder
        For Each node In diagSurfaceHolder.FlowDiag.Nodes
            ' Check if the current node is a start node
            If TypeOf node.Data Is actStart Then
                Me.StartActivity = node.Data
                Me.GM_ID = CType(node.Data, actStart).WorkflowGroup.Grouping
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only queues the generation request; the produced file arrives later through
    ''' ProcessDocumentCompletion.
    ''' </summary>
    Public Overrides Sub Execute(ByVal workQEnvironment As CommonObjects.workQEnvironment)
        Me.ProcessDocumentCreation()
    End Sub
    ''' <summary>
    ''' Resume and Undo have no behaviour for this activity.
    ''' </summary>
    Public Overrides Sub [Resume](ByVal workQEnvironment As CommonObjects.workQEnvironment)
    End Sub

    Public Overrides Sub Undo(ByVal workQEnvironment As CommonObjects.workQEnvironment)
    End Sub

    ''' <summary>
    ''' Needs a non-zero Template_ID and, when the template carries manual parameters, a
    ''' StartActivity already set by InitDiagSurface. Any failure is wrapped in a TraceableException
    ''' tagged InitialiseDocumentTemplate.
    ''' </summary>
    Public Overrides Sub InitProps()

        MyBase.InitProps()
        Dim serviceDocs As IDocuments = Nothing
        Try
            Me.SaveDocument = True
            'get template bin if ID is provided else throw exception
            If Me.Template_ID = 0 Then
                Throw New InvalidOperationException("Cannot initialise document activity without valid Template ID provided")
            End If
            ' The documents service address is the framework URL joined with the documents service
            ' constant.
            serviceDocs = ServiceFactory.GetHTTPService(Of IDocuments)(Me.workQEnvironment.FrameworkURL & CommonObjects.Constants.DOCUMENTS_SERVICE)
            Dim TemplateSet As DataSet = serviceDocs.ExecProcSelectTemplate_MasterByID(Me.Template_ID, Me.workQEnvironment)
            ' The service is closed once the template row is read; the Catch also casts and closes
            ' it, covering failures that happen before this line.
            serviceDocs.Close()
            If TemplateSet.Tables(0).Rows.Count > 0 Then
                Dim binClassificationTemplate As Byte() = TemplateSet.Tables(0).Rows(0)("Template_Binary")
                Dim strClassificationType As String = TemplateSet.Tables(0).Rows(0)("Template_Type")
                'Load the template into the workbook 
                If strClassificationType = "Excel" Then
                    Me.InitWorkbookNamedRnages(binClassificationTemplate, "", False)
                    Me.DocumentInputType = workQ.CommonObjects.Enums.DocumentType.Workbook
                    Me.DocumentExtension = ".xlsx"
                ElseIf strClassificationType = "Word" Then
                    Me.DocumentInputType = workQ.CommonObjects.Enums.DocumentType.Document
                    Me.DocumentExtension = ".docx"
                End If
            Else
                Throw New InvalidOperationException("The document activity was initialised with a template ID that does not have an assoiciated template")
            End If
            ' The column value can be DBNull when a template has no manual parameters, and then
            ' the existing Params are left untouched.
            If Not TemplateSet.Tables(0).Rows(0)("ManualParams") Is Nothing AndAlso Not TemplateSet.Tables(0).Rows(0)("ManualParams") Is DBNull.Value Then
                Me.ManualParameters.Params = DirectCast(GenericFunctions.DeSerialiseObjectFromBinary(TemplateSet.Tables(0).Rows(0)("ManualParams")), KeyOpValueList)
                ' Links the start activity's workflow-level manual parameters to this activity's
                ' provider.
                Me.ManualParameters.GlobalManualParams = Me.StartActivity.ManualParametersEx
            End If

        Catch ex As Exception
            CType(serviceDocs, workQ.CommonObjects.IContractBase).Close()
            Throw New TraceableException(ex, Me, "InitialiseDocumentTemplate")
        End Try

    End Sub

    ''' <summary>
    ''' Builds one QueueDocumentMessage and queues it. A workbook template carries only the manual
    ''' parameters. A Word template also carries the named ranges, tables, charts and sections
    ''' collected from every workbook-input generator activity in the same diagram.
    ''' </summary>
    Private Sub ProcessDocumentCreation()
        Try
            Dim wio As WorkflowInfo = GetWIO()
            ' Template_ID and DocumentPath are read through reflection, so the property names must
            ' match these strings exactly; a rename makes GetProperty return Nothing and GetValue
            ' throw.
            Dim intSourceTemplateID As Integer = CType(Me.GetType().GetProperty("Template_ID").GetValue(Me, Nothing), Integer)
            Dim strActivityFilePath As String = CType(Me.GetType().GetProperty("DocumentPath").GetValue(Me, Nothing), String)

            ' Clears IDs from any previous run, so each execution reports only the documents it
            ' produces.
            Me.ProducedDocumentIDs = New Integer() {}

            ' A workbook message passes Nothing for all four collections, so the Excel generator
            ' gets only the manual parameters.
            If Me.DocumentInputType = CommonObjects.Enums.DocumentType.Workbook Then 'excel generators are not batch enabled
                Dim docMsg As New QueueDocumentMessage(MyBase.WI_ID, MyBase.UniqueName, intSourceTemplateID, wio, Me.DocumentInputType, Me.DocumentOutputType, Me.ManualParameters.Params, Nothing, Nothing, Nothing, Nothing, workQEnvironment)
                Me.EnqueueDocumentRequest(New CommonObjects.QueueDocumentMessage() {docMsg})
            ElseIf Me.DocumentInputType = CommonObjects.Enums.DocumentType.Document Then 'Word generators could have chart sub packages  
                ' Key names gain the source activity name as a prefix so that values from
                ' different workbooks cannot collide in one Word merge.
                Dim dictNamedRanges As New Dictionary(Of String, String)
                Dim dictNamedCharts As New Dictionary(Of String, Byte())
                Dim dictNamedSections As New Dictionary(Of String, Boolean)
                Dim dsNamedTables As New DataSet("NamedTables")
                For Each node As IDiagramNode In Me.mdiagSurfaceHolder.FlowDiag.Nodes
                    ' Check if the current node is a workbook document node
                    If TypeOf node.Data Is actGenerateDocument Then
                        If (CType(node.Data, actGenerateDocument).DocumentInputType = workQ.CommonObjects.Enums.DocumentType.Workbook) Then
                            With CType(node.Data, actGenerateDocument)
                                If Not .NamedRanges Is Nothing Then
                                    For Each rng As XLNamedRange In .NamedRanges
                                        ' For example, activity "Budget" with range "Total" gives
                                        ' the key "Budget.Total". Two activities with the same
                                        ' Name and range name make Dictionary.Add throw an
                                        ' ArgumentException.
                                        dictNamedRanges.Add(.Name & "." & rng.Name, rng.StrValue)
                                    Next
                                End If
                                If Not .NamedCharts Is Nothing Then
                                    For Each kvp As KeyValuePair(Of String, String) In .NamedCharts
                                        ' Chart images are stored as base64 JPEG text on the
                                        ' sibling and decoded to raw bytes here for the message.
                                        dictNamedCharts.Add(.Name & "." & kvp.Key, Convert.FromBase64String(kvp.Value))
                                    Next
                                End If
                                If Not String.IsNullOrEmpty(.NamedTables) Then
                                    Dim dsNamedChildTable As New DataSet
                                    dsNamedChildTable.LoadFromEscapedString(.NamedTables)
                                    ' Walks backwards so RemoveAt does not shift tables not yet
                                    ' visited. Each table must leave its source DataSet before it
                                    ' can be added to dsNamedTables, because a DataTable can
                                    ' belong to only one DataSet.
                                    For intNamedChildTableQty As Integer = dsNamedChildTable.Tables.Count - 1 To 0 Step -1
                                        Dim tbl As DataTable = dsNamedChildTable.Tables(intNamedChildTableQty)
                                        dsNamedChildTable.Tables.RemoveAt(intNamedChildTableQty)
                                        tbl.TableName = .Name & "." & tbl.TableName
                                        dsNamedTables.Tables.Add(tbl)
                                    Next
                                End If
                                If Not .NamedSections Is Nothing Then
                                    For Each kvp As KeyValuePair(Of String, String) In .NamedSections
                                        ' Section values were written as Boolean.ToString, so
                                        ' CBool turns "True" or "False" back into a flag.
                                        dictNamedSections.Add(.Name & "." & kvp.Key, CBool(kvp.Value))
                                    Next
                                End If
                            End With
                        End If
                    End If
                Next
                ' Unlike the workbook branch, this message carries the four collections built
                ' above.
                Dim docMsg As New QueueDocumentMessage(MyBase.WI_ID, MyBase.UniqueName, intSourceTemplateID, wio, Me.DocumentInputType, Me.DocumentOutputType, ManualParameters.Params, dictNamedRanges, dsNamedTables, dictNamedCharts, dictNamedSections, workQEnvironment)

                Me.EnqueueDocumentRequest(New CommonObjects.QueueDocumentMessage() {docMsg})
            End If


            ' Also reached when the input type is neither Workbook nor Document; nothing is queued
            ' then, yet the activity is still marked as executed.
            Me.HasExecuted = True
        Catch ex As Exception
            ' Logs the message and any inner exception before wrapping, so the failure is recorded
            ' even if the caller discards the TraceableException.
            callatro.workQ.LoggingService.LoggingDBProviders.LogMessage("Exception generating document - " & ex.Message, ex.StackTrace, "", "", "", 1, "1.0", workQEnvironment)
            If ex.InnerException IsNot Nothing Then
                callatro.workQ.LoggingService.LoggingDBProviders.LogMessage("Exception inner ex - " & ex.InnerException.Message, ex.InnerException.StackTrace, "", "", "", 1, "1.0", workQEnvironment)
            End If

            Throw New TraceableException(ex, Me, "ProcessDocumentCreation")
        End Try
    End Sub


    ''' <summary>
    ''' Receives the rendered bytes. It refreshes the workbook's named values, keeps an HTML copy
    ''' when needed and, if SaveDocument is set, saves the file. It saves one attachment per owner
    ''' when the workflow binding names an owner list. Otherwise it saves a single attachment, or a
    ''' stored document when every ID is still the default 1.
    ''' </summary>
    Public Sub ProcessDocumentCompletion(ByVal binFile As Byte())
        Try
            Dim wio As WorkflowInfo = GetWIO()
            Dim strFileExt As String = CType(Me.GetType().GetProperty("DocumentExtension").GetValue(Me, Nothing), String)
            ' For example, Name "Quote" with extension ".xlsx" gives "Quote.xlsx". The extension
            ' comes from the template type, not the output type.
            Dim strName As String = CType(Me.GetType().GetProperty("Name").GetValue(Me, Nothing), String) & strFileExt
            ' Re-reads the output workbook with values so Word generators later in the flow can
            ' merge its calculated ranges, tables, sections and charts.
            If Me.DocumentInputType = CommonObjects.Enums.DocumentType.Workbook AndAlso Me.DocumentOutputType = CommonObjects.Enums.DocumentType.Workbook Then
                Me.InitWorkbookNamedRnages(binFile, "", True)
            End If
            If Me.DocumentOutputType = CommonObjects.Enums.DocumentType.HTMLPage Then
                HTMLDocContainer = Convert.ToBase64String(binFile)
            End If
            If Me.SaveDocument Then
                'case where the BO has a Business ID
                Dim arrBoBusinessIDs As Integer() = Nothing

                'Define the owner of the report
                Select Case wio.GlobalBinding
                    Case CommonObjects.Enums.GlobalBinding.CustomerOrigination
                        arrBoBusinessIDs = Me.Business_ID
                    Case CommonObjects.Enums.GlobalBinding.CreditRequest
                        arrBoBusinessIDs = Me.Client_ID
                    Case CommonObjects.Enums.GlobalBinding.Contact
                        arrBoBusinessIDs = Me.Contact_ID
                    Case CommonObjects.Enums.GlobalBinding.User
                        arrBoBusinessIDs = Me.User_ID
                End Select

                If Not arrBoBusinessIDs Is Nothing Then
                    Dim objAttachment As New Attachment(workQEnvironment)
                    objAttachment.ApplicationSettings = ApplicationSettings

                    ' Adds one attachment row per owner to the same Attachment object, so a single
                    ' Save writes all of them.
                    For qtyOfOwners As Integer = 0 To arrBoBusinessIDs.Count - 1
                        Dim intContactID As Integer
                        Dim intBusinessID As Integer
                        Dim intClientID As Integer
                        Dim intAttDocumentPath_ID As Integer
                        Dim intAttDocument_ID As Integer
                        Dim intUserID As Integer
                        Dim boolCanDelete As Boolean
                        Dim intMemberID As Integer
                        Dim strDocComments As String
                        ' Each non-empty ID array is indexed by the owner position, so every
                        ' non-empty array must be at least as long as the owner array or this line
                        ' throws IndexOutOfRangeException. Empty or missing arrays fall back to 1.
                        If Not Me.Contact_ID Is Nothing AndAlso Me.Contact_ID.Length > 0 Then
                            intContactID = Me.Contact_ID(qtyOfOwners)
                        Else : intContactID = 1
                        End If
                        If Not Me.Business_ID Is Nothing AndAlso Me.Business_ID.Length > 0 Then
                            intBusinessID = Me.Business_ID(qtyOfOwners)
                        Else : intBusinessID = 1
                        End If
                        If Not Me.Client_ID Is Nothing AndAlso Me.Client_ID.Length > 0 Then
                            intClientID = Me.Client_ID(qtyOfOwners)
                        Else : intClientID = 1
                        End If
                        ' Document path and document IDs are fixed at 1 for generated attachments;
                        ' boolCanDelete, intMemberID and strDocComments are assigned but not
                        ' passed to the row.
                        intAttDocumentPath_ID = 1
                        intAttDocument_ID = 1
                        If Not Me.User_ID Is Nothing AndAlso Me.User_ID.Length > 0 Then
                            intUserID = Me.User_ID(qtyOfOwners)
                        Else : intUserID = 1
                        End If
                        boolCanDelete = False
                        intMemberID = 1
                        strDocComments = ""

                        objAttachment.Tables.Attachment_Master.AddAttachment_MasterRow(binFile, strName, "Autogenerated " & wio.GlobalBinding.ToString & " document", strFileExt, False, 1, Date.Now, intContactID, intClientID, intUserID, intBusinessID, intAttDocumentPath_ID, intAttDocument_ID, Date.Now, Me.GM_ID)
                    Next


                    ' Only row 0's ATM_ID is recorded, so with three owners three rows are saved
                    ' but ProducedDocumentIDs grows by one entry.
                    objAttachment.Save()
                    ' ReDim Preserve grows the array by one and keeps existing entries, for
                    ' example from length 0 to 1, with the new ID written at index 0.
                    ReDim Preserve Me.ProducedDocumentIDs(Me.ProducedDocumentIDs.Length)
                    Me.ProducedDocumentIDs(Me.ProducedDocumentIDs.Length - 1) = CInt(objAttachment.Tables.Attachment_Master.Rows(0)(objAttachment.Tables.Attachment_Master.ATM_IDColumn))
                Else
                    ' Without an owner binding, the first element of each ID array is used, and 1
                    ' stands for "not supplied".
                    Dim intContactID As Integer = 1
                    Dim intBusinessID As Integer = 1
                    Dim intClientID As Integer = 1
                    Dim intAttDocumentPath_ID As Integer = 1
                    Dim intUserID As Integer = 1
                    Dim intAttDocument_ID As Integer = 1
                    Dim boolCanDelete As Boolean = False
                    Dim intMemberID As Integer = 1
                    Dim strDocComments As String = ""
                    If Not Me.Business_ID Is Nothing AndAlso Me.Business_ID.Length > 0 Then
                        intBusinessID = Me.Business_ID(0)
                    End If
                    If Not Me.Client_ID Is Nothing AndAlso Me.Client_ID.Length > 0 Then
                        intClientID = Me.Client_ID(0)
                    End If
                    If Not Me.Contact_ID Is Nothing AndAlso Me.Contact_ID.Length > 0 Then
                        intContactID = Me.Contact_ID(0)
                    End If
                    If Not Me.User_ID Is Nothing AndAlso Me.User_ID.Length > 0 Then
                        intUserID = Me.User_ID(0)
                    End If
                    ' With every ID at 1 there is no owner to attach to, so the file goes to
                    ' document storage instead. A genuine ID of 1 in every array is treated the
                    ' same way.
                    If intBusinessID = 1 AndAlso intClientID = 1 AndAlso intContactID = 1 AndAlso intUserID = 1 Then
                        ' The name is built from "Report ", the workflow parameter values joined
                        ' with nothing between them, and a new GUID. For example, parameters "42"
                        ' and "Q1" give "Report 42Q1<guid>".
                        Dim strReportName As String = "Report "
                        If StartActivity.WorkflowParameters IsNot Nothing Then
                            For Each wfParam As KeyOpValuePair In StartActivity.WorkflowParameters
                                strReportName &= wfParam.ParamValue
                            Next
                        End If
                        strReportName &= Guid.NewGuid().ToString()
                        ' Only four input and output pairs add an extension; any other pair leaves
                        ' the name without one.
                        If Me.DocumentInputType = CommonObjects.Enums.DocumentType.Document AndAlso Me.DocumentOutputType = CommonObjects.Enums.DocumentType.Document Then
                            strReportName &= ".docx"
                        ElseIf Me.DocumentInputType = CommonObjects.Enums.DocumentType.Document AndAlso Me.DocumentOutputType = CommonObjects.Enums.DocumentType.PDF Then
                            strReportName &= ".pdf"
                        ElseIf Me.DocumentInputType = CommonObjects.Enums.DocumentType.Workbook AndAlso Me.DocumentOutputType = CommonObjects.Enums.DocumentType.Workbook Then
                            strReportName &= ".xlsx"
                        ElseIf Me.DocumentInputType = CommonObjects.Enums.DocumentType.Workbook AndAlso Me.DocumentOutputType = CommonObjects.Enums.DocumentType.PDF Then
                            ' Only workbook-to-PDF is converted here; word-to-PDF just takes the
                            ' ".pdf" extension, so the received bytes are stored as they are.
                            binFile = Me.ConvertExcelBinToPdfBin(binFile)
                            strReportName &= ".pdf"
                        End If
                        ' The new document's ID is read from the first row of its Document table
                        ' after the save.
                        Dim savedDocument As Document = Me.ProcessSaveToDocStorage(binFile, strReportName, "Autogenerated document", Me.GM_ID)
                        ReDim Preserve Me.ProducedDocumentIDs(Me.ProducedDocumentIDs.Length)
                        Me.ProducedDocumentIDs(Me.ProducedDocumentIDs.Length - 1) = CInt(savedDocument.Tables.Document.Rows(0)(savedDocument.Tables.Document.Document_IDColumn))
                    Else
                        ' At least one real owner ID exists, so a single attachment row is saved
                        ' carrying the first element of each array.
                        Dim objAttachment As New Attachment(workQEnvironment)
                        objAttachment.ApplicationSettings = ApplicationSettings
                        objAttachment.Tables.Attachment_Master.AddAttachment_MasterRow(binFile, strName, "Autogenerated document", strFileExt, False, 1, Date.Now, intContactID, intClientID, intUserID, intBusinessID, intAttDocumentPath_ID, intAttDocument_ID, Date.Now, Me.GM_ID)

                        objAttachment.Save()
                        ReDim Preserve Me.ProducedDocumentIDs(Me.ProducedDocumentIDs.Length)
                        Me.ProducedDocumentIDs(Me.ProducedDocumentIDs.Length - 1) = CInt(objAttachment.Tables.Attachment_Master.Rows(0)(objAttachment.Tables.Attachment_Master.ATM_IDColumn))
                    End If
                End If
            End If
        Catch ex As Exception
            ' Logs outer and inner messages, as in ProcessDocumentCreation, then wraps the
            ' exception for the caller.
            callatro.workQ.LoggingService.LoggingDBProviders.LogMessage("Exception processing document completion - " & ex.Message, ex.StackTrace, "", "", "", 1, "1.0", workQEnvironment)
            If ex.InnerException IsNot Nothing Then
                callatro.workQ.LoggingService.LoggingDBProviders.LogMessage("Exception inner ex - " & ex.InnerException.Message, ex.InnerException.StackTrace, "", "", "", 1, "1.0", workQEnvironment)
            End If
            Throw New TraceableException(ex, Me, "ProcessDocumentCompletion")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the workbook bytes with Aspose.Cells after applying the license, saves as PDF into
    ''' memory and returns the bytes. Errors are wrapped rather than returning Nothing.
    ''' </summary>
    Private Function ConvertExcelBinToPdfBin(ByVal excelBin As Byte()) As Byte()
        Dim bin As Byte() = Nothing
        Try
            'convert the workbook to pdf
            Dim xlWorkbook As Workbook
            Dim cellsLicense As New Aspose.Cells.License
            cellsLicense.SetLicense("Aspose.Total.Lic")
            Dim xlStream As New MemoryStream(excelBin)
            ' A new MemoryStream over an array already starts at 0, so this only makes the read
            ' start explicit.
            xlStream.Position = 0
            xlWorkbook = New Aspose.Cells.Workbook(xlStream)
            Dim pdfStream As New MemoryStream
            xlWorkbook.Save(pdfStream, Aspose.Cells.SaveFormat.Pdf)
            bin = pdfStream.ToArray

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "ConvertExcelBinToPdfBin")
        End Try

        Return bin
    End Function
    ''' <summary>
    ''' Mirrors the Excel conversion, using Aspose.Words to load the document bytes and save them as
    ''' PDF.
    ''' </summary>
    Private Function ConvertWordBinToPdfBin(ByVal wordBin As Byte()) As Byte()
        Dim bin As Byte() = Nothing
        Try
            'convert the document to pdf
            Dim wordDocument As Words.Document
            Dim wordsLicense As New Aspose.Words.License
            wordsLicense.SetLicense("Aspose.Total.Lic")
            Dim wordStream As New MemoryStream(wordBin)
            wordStream.Position = 0
            wordDocument = New Aspose.Words.Document(wordStream)
            Dim pdfStream As New MemoryStream
            wordDocument.Save(pdfStream, Aspose.Words.SaveFormat.Pdf)
            bin = pdfStream.ToArray

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "ConvertWordBinToPdfBin")
        End Try

        Return bin
    End Function

    ''' <summary>
    ''' Opens the workbook bytes and writes the current NamedRanges inputs into it, then
    ''' recalculates. It exports every named range whose name starts with namedRangeKey and every
    ''' chart, and replaces NamedRanges, NamedTables, NamedSections and NamedCharts with the result.
    ''' With GetValues False, single cells become empty strings, sections stay empty and charts get
    ''' empty images; multi-cell tables are exported either way.
    ''' </summary>
    Private Sub InitWorkbookNamedRnages(ByVal excelBin As Byte(), ByVal namedRangeKey As String, ByVal GetValues As Boolean)
        Dim namedRangeValuesList As New List(Of XLNamedRange)
        Dim namedSectionValuesDict As New Dictionary(Of String, String)
        ' The DataSet takes the document name, and each exported table is named after its range.
        Dim dsNamedTables As New DataSet(DocumentName)
        Dim DictNamedCharts As New Dictionary(Of String, String)
        Try
            Dim cellsLicense As New Aspose.Cells.License
            cellsLicense.SetLicense("Aspose.Total.Lic")

            Dim srcXLStream As New MemoryStream(excelBin)
            Dim srcXLWorkbook As Workbook
            srcXLWorkbook = New Workbook(srcXLStream)
            'first pass through the named exps is to set their values
            If Not Me.NamedRanges Is Nothing Then
                For Each xlnr As XLNamedRange In Me.NamedRanges
                    If Not xlnr.Value Is Nothing Then
                        ' Blank inputs are skipped, so a blank value leaves the template's own
                        ' cell content in place.
                        If CStr(xlnr.Value) = "" Then
                            Continue For
                        End If
                        Dim rng As Range = srcXLWorkbook.Worksheets.GetRangeByName(xlnr.Name)
                        If rng IsNot Nothing Then
                            Dim ws As Worksheet = rng.Worksheet
                            ' Only the top-left cell of a named range receives the value, even
                            ' when the range spans several cells.
                            Dim cellName As String = rng.GetCellOrNull(0, 0).Name
                            ws.Cells(cellName).Value = xlnr.Value
                        End If
                    End If
                Next
            End If
            'calculate the workbook
            srcXLWorkbook.CalculateFormula()
            Dim xlNamedRange As Range

            ' These ranges are read after CalculateFormula, so single cells and tables carry
            ' recalculated results.
            Dim rngs As Range() = srcXLWorkbook.Worksheets.GetNamedRanges()
            For Each xlNamedRange In rngs
                ' An empty key matches every range, since every string starts with the empty
                ' string; both callers here pass "".
                If xlNamedRange.Name.StartsWith(namedRangeKey, StringComparison.OrdinalIgnoreCase) Then
                    'Using Collection Index starts from 0, so A1 has (0, 0) index in Collection.
                    'for named ranges only a 1X1 range is exported as type Object or as a datatable otherwise
                    If xlNamedRange.Value IsNot Nothing AndAlso Not xlNamedRange.Value.ToString.Contains("#REF!") Then
                        ' A 1x1 range becomes one typed XLNamedRange; anything larger becomes a
                        ' DataTable. Ranges whose value shows #REF! are skipped entirely.
                        If xlNamedRange.RowCount = 1 AndAlso xlNamedRange.ColumnCount = 1 Then
                            'single cell
                            If GetValues Then
                                ' Values are read through the worksheet cell named by the range's
                                ' top-left cell, for example "B4".
                                Dim ws As Worksheet = xlNamedRange.Worksheet
                                Dim cellName As String = xlNamedRange.GetCellOrNull(0, 0).Name
                                'Availabe xItemTypes of this range are, Converting to appropriate type as needed
                                Dim val As Object = ws.Cells(cellName).Value
                                ' A range named "OptSectIntro" becomes section "Intro" with value
                                ' "True" or "False", and it is not also added as a named range.
                                If xlNamedRange.Name.StartsWith("OptSect", StringComparison.OrdinalIgnoreCase) Then
                                    namedSectionValuesDict.Add(xlNamedRange.Name.Substring("OptSect".Length), CBool(val).ToString())
                                    Continue For
                                End If
                                ' Null and error cells become empty strings so a merge never
                                ' receives an error marker.
                                Select Case ws.Cells(cellName).Type
                                    Case CellValueType.IsNull
                                        namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(String), ""))
                                    Case CellValueType.IsError
                                        namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(String), ""))
                                    Case CellValueType.IsBool
                                        namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(Boolean), CBool(val)))
                                    Case CellValueType.IsNumeric
                                        Dim dblVal As Double
                                        ' Numeric values try Double first, then Integer, then
                                        ' Date; if none parses, no entry is added for that range.
                                        If Double.TryParse(val, dblVal) Then
                                            namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(Double), CDbl(val)))
                                        Else
                                            Dim intVal As Integer
                                            If Integer.TryParse(val, intVal) Then
                                                namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(Integer), CInt(val)))
                                            Else
                                                Dim dteVal As DateTime
                                                If DateTime.TryParse(val, dteVal) Then
                                                    namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(Date), CDate(val)))
                                                End If
                                            End If
                                        End If
                                    Case CellValueType.IsString
                                        namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(String), CStr(val)))
                                End Select
                            Else
                                ' Without values, the range name is kept with an empty string so
                                ' the name list can be shown before generation.
                                namedRangeValuesList.Add(New XLNamedRange(xlNamedRange.Name, GetType(String), ""))
                            End If
                        Else
                            'a table was selected
                            Dim dtRange As DataTable = xlNamedRange.ExportDataTableAsString()
                            ' The table name is the range name, which Word generators later prefix
                            ' with the activity name.
                            dtRange.TableName = xlNamedRange.Name
                            Dim clone As DataTable = dtRange.Clone
                            ' Rows where every column is null, DBNull or empty are dropped. For
                            ' example, a three-column row with two empty cells is kept, while one
                            ' with three empty cells is not.
                            For rowIndex As Integer = 0 To (dtRange.Rows.Count - 1)
                                Dim nullOrEmptyValsColQty As Integer = 0
                                For intColQty As Integer = 0 To (dtRange.Columns.Count - 1)
                                    If dtRange.Rows(rowIndex)(intColQty) Is Nothing OrElse dtRange.Rows(rowIndex)(intColQty) Is DBNull.Value Then
                                    ElseIf CStr(dtRange.Rows(rowIndex)(intColQty)) = "" Then
                                    Else
                                        Continue For
                                    End If
                                    nullOrEmptyValsColQty += 1
                                Next
                                ' Continue For only skips to the next column, so the counter ends
                                ' at the number of empty cells in the row and is compared with the
                                ' column count.
                                If nullOrEmptyValsColQty <> dtRange.Columns.Count Then clone.Rows.Add(dtRange.Rows(rowIndex).ItemArray)
                            Next
                            dtRange.AcceptChanges()
                            dsNamedTables.Tables.Add(clone)


                        End If
                    End If

                End If
            Next
            ' These assignments replace any earlier collections rather than merging with them.
            Me.NamedRanges = namedRangeValuesList
            ' The schema is written so column definitions survive the round trip through
            ' LoadFromEscapedString.
            Me.NamedTables = dsNamedTables.ToEscapedString(XmlWriteMode.WriteSchema)
            Me.NamedSections = namedSectionValuesDict
            ' Every chart on every sheet is captured, whatever namedRangeKey is.
            For startIndex As Integer = 0 To srcXLWorkbook.Worksheets.Count - 1
                For Each xlChart As Aspose.Cells.Charts.Chart In srcXLWorkbook.Worksheets(startIndex).Charts
                    Dim base64Chart As String
                    If GetValues Then
                        With xlChart
                            ' Renders the chart as a JPEG at quality 100 and 100 dpi; the stream
                            ' and bitmap are released right after encoding.
                            Dim img As System.Drawing.Bitmap = .ToImage(New Aspose.Cells.Rendering.ImageOrPrintOptions With {.ImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg, .Quality = 100, .HorizontalResolution = 100, .VerticalResolution = 100})
                            Dim imgStream As New MemoryStream
                            imgStream.Position = 0
                            img.Save(imgStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                            imgStream.Flush()
                            base64Chart = Convert.ToBase64String(imgStream.ToArray, Base64FormattingOptions.None)
                            imgStream.Close()
                            imgStream.Dispose()
                            imgStream = Nothing
                            img.Dispose()
                            img = Nothing
                        End With
                    Else : base64Chart = ""
                    End If
                    ' Keys are bare chart names, so two charts with the same name on different
                    ' sheets make Dictionary.Add throw.
                    DictNamedCharts.Add(xlChart.Name, base64Chart)
                Next
            Next


            ' Charts are assigned last, so an exception during rendering leaves the earlier
            ' properties already replaced but the charts unchanged.
            Me.NamedCharts = DictNamedCharts
        Catch ex As Exception
            Throw New TraceableException(ex, Me.workQEnvironment, Me, "InitWorkbookNamedRnages")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new Document with one metadata row (unlocked, created now by the current user, with
    ''' the given file name, description and group ID). It adds a DocumentBinaries table holding the
    ''' bytes, marks the action as Add and saves. Failures are logged and wrapped; the outer Finally
    ''' does nothing.
    ''' </summary>
    Private Function ProcessSaveToDocStorage(binFile As Byte(), strFileName As String, strDescription As String, intGM_ID As Integer) As Document
        Dim newDocument As Document = Nothing
        Try
            Try
                newDocument = New Document(Me.workQEnvironment)
                Dim row As DataRow = newDocument.Tables.Document.NewDocumentRow
                row(newDocument.Tables.Document.URIColumn) = ""
                row(newDocument.Tables.Document.IsLockedColumn) = False
                row(newDocument.Tables.Document.LockUser_IDColumn) = 1
                row(newDocument.Tables.Document.User_IDColumn) = Me.workQEnvironment.User_ID
                row(newDocument.Tables.Document.CreateDateColumn) = Date.Now
                row(newDocument.Tables.Document.FilenameColumn) = strFileName
                row(newDocument.Tables.Document.DescriptionColumn) = strDescription
                row(newDocument.Tables.Document.GM_IDColumn) = intGM_ID
                row(newDocument.Tables.Document.IsLockedColumn) = False
                newDocument.Tables.Document.Rows.Add(row)
                newDocument.Action = callatro.workQ.CommonObjects.Enums.ObjectAction.Add

                ' The file bytes travel in a separate one-row, one-column table next to the
                ' metadata row.
                Dim binTable As New DataTable("DocumentBinaries")

                binTable.Columns.Add("FileBin", GetType(Byte()))
                binTable.Rows.Add(New Object() {binFile})
                newDocument.Tables.Tables.Add(binTable)

                newDocument.Save()

            Catch ex As Exception
                callatro.workQ.LoggingService.LoggingDBProviders.LogMessage("Exception processing save to storage - " & ex.Message, ex.StackTrace, "", "", "", 1, "1.0", workQEnvironment)
                Throw New TraceableException(ex, Me.workQEnvironment, Me, "ProcessSave")
            End Try
        Finally

        End Try
        Return newDocument
    End Function

    ''' <summary>
    ''' Sends each message either to Azure storage queues or to the database queue through
    ''' ExecProcEnqueueDocumentRequest. Messages are stamped with the queue session token first, and
    ''' any opened queue objects are disposed in Finally.
    ''' </summary>
    Private Function EnqueueDocumentRequest(ByVal docs As workQ.CommonObjects.QueueDocumentMessage()) As Boolean
        ' Azure queues are used only when running inside an Azure role with DocQueueUseAzure set
        ' to true; otherwise the SQL stored procedure is used.
        Dim blnUseAzure As Boolean = If(RoleEnvironment.IsAvailable, CBool(ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("DocQueueUseAzure")), False)
        Dim strInputQueueStorageAccountKey As String
        ' The session token is read even on the SQL path because every message is stamped with it.
        Dim QueueMngrSessionToken As String = ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("QueueSessionToken")
        Dim listDocInputQs As List(Of QueueStorage(Of QueueDocumentMessage)) = Nothing
        Dim intInputQAlternateQMIndex As Integer = 0
        Dim strInputQueueStorageAccountName As String
        Dim strInputQueueNamePrefix As String
        Dim intQueueQty As Integer
        Dim intNewQMsgLength As Integer
        Dim intInputQMsgMinLength As Integer
        Try

            If blnUseAzure Then
                strInputQueueStorageAccountName = ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("DocQueueAccountName")
                strInputQueueStorageAccountKey = ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("DocQueueAccountKey")
                strInputQueueNamePrefix = ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("DocQueueNamePrefix")
                intQueueQty = CInt(ConfigurationLoader.ConfigurationLoader.GetConfigurationSettingValue("DocQueueQty"))
                ' Starts the running minimum at Int16.MaxValue so the first queue's length becomes
                ' the initial minimum.
                intInputQMsgMinLength = Int16.MaxValue
                listDocInputQs = New List(Of QueueStorage(Of QueueDocumentMessage))(intQueueQty)
                For qCount As Integer = 1 To intQueueQty
                    ' Queue names follow prefix-"-req-"-number. For example, the prefix "docs"
                    ' with DocQueueQty 3 gives docs-req-1, docs-req-2 and docs-req-3.
                    listDocInputQs.Add(New QueueStorage(Of QueueDocumentMessage)(strInputQueueStorageAccountName, strInputQueueStorageAccountKey, strInputQueueNamePrefix & "-req-" & qCount, "", "", Nothing, Nothing))
                    intNewQMsgLength = Math.Min(intInputQMsgMinLength, listDocInputQs.Item(listDocInputQs.Count - 1).GetLength())
                    If intNewQMsgLength <= intInputQMsgMinLength Then
                        intInputQMsgMinLength = intNewQMsgLength
                        intInputQAlternateQMIndex = qCount
                    End If
                Next
            End If

            For Each DocMessage As QueueDocumentMessage In docs
                ' Overwrites the environment's session token on each message before it is queued
                ' or serialised.
                DocMessage.workQEnvironment.SessionToken = QueueMngrSessionToken
                If blnUseAzure Then
                    listDocInputQs(intInputQAlternateQMIndex - 1).Put(DocMessage)
                Else
                    ' The database path always queues at priority 1 with status "PENDING".
                    ExecProcEnqueueDocumentRequest(DocMessage, 1, "PENDING")
                End If
                If blnUseAzure Then
                    intInputQAlternateQMIndex += 1
                    If intInputQAlternateQMIndex >= listDocInputQs.Count Then
                        intInputQAlternateQMIndex = 0
                    End If
                End If
                ' Batches of more than one message pause 10 seconds after each send; a single
                ' message is sent without delay.
                If docs.Length > 1 Then
                    Dim interval As New System.TimeSpan(0, 0, 10)
                    System.Threading.Thread.Sleep(interval)
                End If
            Next
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "EnqueueDocumentRequest")
        Finally
            ' Queue objects are disposed whether the sends succeed or throw.
            If Not listDocInputQs Is Nothing Then
                For Each docinputq As QueueStorage(Of QueueDocumentMessage) In listDocInputQs
                    docinputq.Dispose()
                Next
            End If
        End Try
    End Function

    ''' <summary>
    ''' Calls the EnqueueDocumentRequest stored procedure on the message's own database connection.
    ''' It passes the work item, template, activity ID, priority, status and user, plus the whole
    ''' message serialised to binary. It returns True only after ExecuteNonQuery completes; any
    ''' exception propagates after the command and connection are disposed.
    ''' </summary>
    Public Shared Function ExecProcEnqueueDocumentRequest(ByVal DocMessage As workQ.CommonObjects.QueueDocumentMessage, ByVal intPriority As Integer, ByVal strStatus As String) As Boolean
        Dim blnDocumentEnqueued As Boolean = False
        Dim SqlConn As New SqlConnection(DocMessage.workQEnvironment.DatabaseConnection)
        Dim SqlComm As New SqlCommand("EnqueueDocumentRequest", SqlConn)
        SqlComm.CommandType = CommandType.StoredProcedure
        Dim param As SqlParameter = SqlComm.Parameters.Add("@WI_ID", SqlDbType.Int)
        param.Value = DocMessage.WIID
        param = SqlComm.Parameters.Add("@Template_ID", SqlDbType.Int)
        param.Value = DocMessage.TemplateID
        param = SqlComm.Parameters.Add("@ActivityUniqueID", SqlDbType.NVarChar)
        param.Value = DocMessage.ActivityUniqueID
        param = SqlComm.Parameters.Add("@Priority", SqlDbType.Int)
        param.Value = intPriority
        param = SqlComm.Parameters.Add("@Status", SqlDbType.NVarChar)
        param.Value = strStatus
        param = SqlComm.Parameters.Add("@DocQueueObject", SqlDbType.VarBinary)
        ' The full message, including named tables, charts and parameters, is stored as one binary
        ' object for later deserialisation.
        param.Value = GenericFunctions.SerialiseObjectToBinary(DocMessage)
        param = SqlComm.Parameters.Add("@User_ID", SqlDbType.Int)
        param.Value = DocMessage.workQEnvironment.User_ID
        param = SqlComm.Parameters.Add("@CreateDate", SqlDbType.DateTime)
        param.Value = Date.Now
        param = SqlComm.Parameters.Add("@DateLastModified", SqlDbType.DateTime)
        param.Value = Date.Now
        Try
            SqlConn.Open()
            SqlComm.ExecuteNonQuery()
            blnDocumentEnqueued = True
        Catch ex As Exception
            Throw ex
        Finally
            SqlComm.Dispose()
            SqlConn.Close()
            SqlConn.Dispose()
        End Try
        ' This point is reached only when ExecuteNonQuery succeeded, because failures leave
        ' through the rethrow.
        Return blnDocumentEnqueued
    End Function
End Class
