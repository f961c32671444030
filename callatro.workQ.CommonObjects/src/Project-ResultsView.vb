Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic
Imports callatro.Common.ServiceFactory
Imports callatro.workQ.CommonObjects.Constants
Imports callatro.workQ.ServiceInterfaces


''' <summary>
''' This class defines a project in the workQ framework; it is derived from an abstract class
'''   so when a compulsory change is made to its parent, it will not build until an
'''   equivalent change is made to it.
''' </summary>
<CLSCompliant(True), DataContract()> Public Class Project
    Inherits ProjectAG

#Region " constructors "

    Public Sub New(ByVal env As workQEnvironment)
        MyBase.new(env)
    End Sub

    Public Sub New()
        MyBase.new()
    End Sub

#End Region

    ''' <summary>
    ''' Uses the environment passed in, not one stored on the object, and returns whatever DataSet
    ''' the projects service gives for intPMID.
    ''' </summary>
    Public Function GetProjectRoles(ByVal intPMID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim dstData As DataSet = Nothing
        Dim objService As IProjects = Nothing
        Try
            objService = callatro.Common.ServiceFactory.GetHTTPService(Of IProjects)(workQEnvironment.FrameworkURL & PROJECTS_SERVICE)
            dstData = objService.GetProjectRoles(intPMID, workQEnvironment)
        Catch ex As Exception
            Throw New TraceableException(ex, workQEnvironment, Me, "GetProjectRoles")
        Finally
            ' Close is the channel extension: it skips Nothing and aborts a channel that fails to close.
            objService.Close()
        End Try
        ' Reached only when the call succeeded; any failure has already been rethrown wrapped,
        ' after the Finally closed the channel.
        Return dstData

    End Function

End Class


''' <summary>
''' Carries everything needed to produce one workflow document as a single binary-serialised
''' message; every property type must itself be serialisable, or SerialiseMessage throws.
''' </summary>
<Serializable()> Public Class QueueDocumentMessage

#Region "properties"
  Public Property WIID As Integer
  Public Property ActivityUniqueID As String    ' Unique within the workflow
  ''' <summary>
  ''' The constructor does not set this, so it stays Nothing until a producer fills it.
  ''' </summary>
  Public Property ProducedDocument As Byte()
  Public Property TemplateID As Integer
  Public Property WIO As WorkflowInfo
  Public Property DocumentInputType As Enums.DocumentType
  Public Property DocumentOutputType As Enums.DocumentType
  Public Property ManualParams As KeyOpValueList
  Public Property NamedRanges As Dictionary(Of String, String)
  Public Property NamedTables As DataSet
  Public Property NamedCharts As Dictionary(Of String, Byte())
  Public Property NamedSections As Dictionary(Of String, Boolean)
  Public Property workQEnvironment As workQEnvironment
  ''' <summary>
  ''' Set from the local clock when the object is built; deserialising restores the stored time,
  ''' because BinaryFormatter runs no initialisers.
  ''' </summary>
  Public Property MessageCreateTime As Date = Now
  ''' <summary>
  ''' Not set by the constructor, so it is 0 until assigned.
  ''' </summary>
  Public Property DocQueueID As Integer

#End Region

  Public Sub New()

  End Sub
  ''' <summary>
  ''' InputType, OutputType and Environment land in DocumentInputType, DocumentOutputType and
  ''' workQEnvironment; the dictionaries, DataSet and WIO are kept by reference, so later changes by
  ''' the caller show here.
  ''' </summary>
  Public Sub New(WIID As Integer, ActivityUniqueID As String, TemplateID As Integer, WIO As WorkflowInfo, InputType As Enums.DocumentType, OutputType As Enums.DocumentType, ManualParams As KeyOpValueList, NamedRanges As Dictionary(Of String, String), NamedTables As DataSet, NamedCharts As Dictionary(Of String, Byte()), NamedSections As Dictionary(Of String, Boolean), Environment As workQEnvironment)
    MyClass.New()
    Me.WIID = WIID
    Me.ActivityUniqueID = ActivityUniqueID
    Me.TemplateID = TemplateID
    Me.WIO = WIO
    Me.DocumentInputType = InputType
    Me.DocumentOutputType = OutputType
    Me.ManualParams = ManualParams
    Me.NamedRanges = NamedRanges
    Me.NamedTables = NamedTables
    Me.NamedCharts = NamedCharts
    Me.NamedSections = NamedSections
    Me.workQEnvironment = Environment

  End Sub

  ''' <summary>
  ''' Builds the message and serialises it in one step; a serialisation error is wrapped twice,
  ''' first by SerialiseMessage and again here with the environment.
  ''' </summary>
  Public Shared Function GetSerialisedMessage(WIID As Integer, ActivityUniqueID As String, TemplateID As Integer, WIO As WorkflowInfo, InputType As Enums.DocumentType, OutputType As Enums.DocumentType, ManualParams As KeyOpValueList, NamedRanges As Dictionary(Of String, String), NamedTables As DataSet, NamedCharts As Dictionary(Of String, Byte()), NamedSections As Dictionary(Of String, Boolean), Environment As workQEnvironment) As Byte()
    Dim bytRetVal As Byte() = Nothing
    Try
      Dim msg As New QueueDocumentMessage(WIID, ActivityUniqueID, TemplateID, WIO, InputType, OutputType, ManualParams, NamedRanges, NamedTables, NamedCharts, NamedSections, Environment)
      bytRetVal = SerialiseMessage(msg)
    Catch ex As Exception
      Throw New TraceableException(ex, Environment, "QueueDocumentMessage", "GetQueueDocumentMessage")
    End Try
    Return bytRetVal
  End Function
  Public Shared Function SerialiseMessage(msg As QueueDocumentMessage) As Byte()
    Dim bytRetVal As Byte() = Nothing

    Try
      Dim formatter As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
      Dim ms As New System.IO.MemoryStream()
      ' The whole object graph is written, including WIO, the environment, the DataSet and the
      ' dictionaries.
      formatter.Serialize(ms, msg)
      ms.Flush()
      ' ToArray returns every byte written, whatever the stream position.
      bytRetVal = ms.ToArray
      ms.Close()
      ms.Dispose()
    Catch ex As Exception
      Throw New TraceableException(ex, "QueueDocumentMessage", "SerialiseMessage")
    End Try
    Return bytRetVal
  End Function
  Public Shared Function DeserialiseMessage(msg As Byte()) As QueueDocumentMessage
    Dim objRetVal As QueueDocumentMessage = Nothing

    Try
      Dim formatter As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
      ' Type lookup during deserialisation goes through ProgramTypesBinder instead of the default
      ' resolution.
      formatter.Binder = New GenericFunctions.ProgramTypesBinder()
      ' Bytes holding any other type make CType throw; a Nothing array makes the MemoryStream
      ' constructor throw; both are wrapped below.
      objRetVal = CType(formatter.Deserialize(New IO.MemoryStream(msg)), QueueDocumentMessage)
    Catch ex As Exception
      Throw New TraceableException(ex, "QueueDocumentMessage", "DeserialiseMessage")
    End Try

    Return objRetVal
  End Function


End Class

''' <summary>
''' Base of the result views: the counts, the limit flag, the action and the last deleted ID travel
''' with the results under both serialisers.
''' </summary>
<Serializable(), DataContract(), CLSCompliantAttribute(True)> Public Class ResultsView

#Region " properties "
    ''' <summary>
    ''' Defaults to 0 until set.
    ''' </summary>
    <DataMember(IsRequired:=True)> Public Property LastDeletedRecord_ID() As Integer = 0
    Private mintQtyResultsYielded As Integer
    Private mintQtyResultsReturned As Integer
    Private mboolResultsOverLimit As Boolean
    Private mAction As Enums.ObjectAction

#End Region

    <DataMember(IsRequired:=True)> Public Property Action As Enums.ObjectAction
        Get
            Return mAction
        End Get
        Set(ByVal value As Enums.ObjectAction)
            mAction = value
        End Set
    End Property

    ''' <summary>
    ''' This and the next two counts are plain stored values; nothing in this class computes them or
    ''' keeps them consistent with each other.
    ''' </summary>
    <DataMember(IsRequired:=True)> Public Property QtyResultsReturned() As Integer
        Get
            Return (mintQtyResultsReturned)
        End Get
        Set(ByVal intValue As Integer)
            mintQtyResultsReturned = intValue
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property QtyResultsYielded() As Integer
        Get
            Return (mintQtyResultsYielded)
        End Get
        Set(ByVal intValue As Integer)
            mintQtyResultsYielded = intValue
        End Set
    End Property

    <DataMember(IsRequired:=True)> Public Property ResultsOverLimit() As Boolean
        Get
            Return (mboolResultsOverLimit)
        End Get
        Set(ByVal boolValue As Boolean)
            mboolResultsOverLimit = boolValue
        End Set
    End Property

    ''' <summary>
    ''' Each LIKE wildcard and each bracket is wrapped in brackets so it matches literally, for
    ''' example "50%" becomes "50[%]". Quotes are doubled so the text stays inside the literal.
    ''' Nothing gives an empty pattern, and '%%' matches every row of a searched column.
    ''' </summary>
    Protected Shared Function EscapeLikeValue(ByVal strValue As String) As String
        If strValue Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder()
        ' Each character is handled alone, so "[x]" becomes "[[]x[]]", and an empty string returns
        ' "".
        For Each c As Char In strValue
            Select Case c
                ' "*" is listed with "%" because a DataView LIKE treats both as wildcards.
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

End Class
