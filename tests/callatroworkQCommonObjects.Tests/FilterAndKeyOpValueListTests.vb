Imports System.Net
Imports System.Net.Sockets
Imports System.ServiceModel

' Filter and KeyOpValueList in their XML, binary and DataSet forms, and the merge of stored
' custom fields with the current custom-field schema.
Public Class FilterAndKeyOpValueListTests

    ''' <summary>
    ''' Builds a field with an unset operator and an empty default in the given connector, the shape
    ''' custom fields take throughout these tests.
    ''' </summary>
    Private Shared Function NewField(strKey As String, strValue As String, type As KeyOpValuePair.AvailableDataTypes, strConnector As String) As KeyOpValuePair
        Dim kop As New KeyOpValuePair(strKey, KeyOpValuePair.Operators.Unset, strValue, type)
        kop.ConnectorName = strConnector
        kop.DefaultValue = ""
        Return kop
    End Function

    <Fact>
    Public Sub FilterKeepsItsParamsThroughXmlAndBinary()
        ' The constructor arguments are not all checked, but GetLookupTables is expected to be
        ' true in both copies.
        Dim flt As New Filter(False, True, 7)
        flt.MasterTableName = "Task_Master"
        flt.Params.Add("Status", KeyOpValuePair.Operators.Equals, "Open", KeyOpValuePair.AvailableDataTypes.Text)
        flt.Params.Add("AM_ID", KeyOpValuePair.Operators.GreaterThan, "12", KeyOpValuePair.AvailableDataTypes.Number)

        ' SerialisableParams packs each param's name, codes and value into one string, with params
        ' joined by "-". The exact text is pinned so that any layout change is caught.
        Assert.Equal("Status10:Open-AM_ID30:12", flt.SerialisableParams)

        ' Deserialise accepts both the XML string and the binary form. Each copy must keep the
        ' table name, the lookup flag, and both params with their operator and value.
        Dim fromXml As Filter = Filter.Deserialise(flt.SerialiseToXml())
        Dim fromBinary As Filter = Filter.Deserialise(flt.SerialiseToBinary())

        For Each copy As Filter In {fromXml, fromBinary}
            Assert.Equal("Task_Master", copy.MasterTableName)
            Assert.True(copy.GetLookupTables)
            Assert.Equal(2, copy.Params.Count)
            Assert.Equal(KeyOpValuePair.Operators.GreaterThan, copy.Params.GetParamByName("AM_ID").Operator)
            Assert.Equal("12", copy.Params.GetParamByName("AM_ID").ParamValue)
        Next
    End Sub

    <Fact>
    Public Sub FilterReadsParamsBoundToGlobalParameters()
        Dim flt As New Filter
        flt.Params.Add("Status", KeyOpValuePair.Operators.Equals, "Open", KeyOpValuePair.AvailableDataTypes.Text)
        ' Only the first param is flagged, to check that the bound flag travels per param and does
        ' not spread to AM_ID.
        flt.Params(0).IsGlobalParameterBound = True
        flt.Params.Add("AM_ID", KeyOpValuePair.Operators.GreaterThan, "12", KeyOpValuePair.AvailableDataTypes.Number)

        Dim back As Filter = Filter.Deserialise(flt.SerialiseToXml())
        ' The same params as stored where the bound flag was written as -1.
        Dim stored As New Filter With {.SerialisableParams = "Status1-1:Open-AM_ID30:12"}

        ' The round-tripped filter and the one built from stored text must agree, so the reader
        ' treats the -1 flag as bound.
        For Each copy As Filter In {back, stored}
            Assert.Equal(2, copy.Params.Count)
            Assert.True(copy.Params.GetParamByName("Status").IsGlobalParameterBound)
            Assert.Equal("Open", copy.Params.GetParamByName("Status").ParamValue)
            Assert.False(copy.Params.GetParamByName("AM_ID").IsGlobalParameterBound)
            Assert.Equal("12", copy.Params.GetParamByName("AM_ID").ParamValue)
        Next
    End Sub

    <Fact>
    Public Sub CustomFieldsGoThroughXmlPerConnectorAndThroughADataSet()
        Dim lst As New KeyOpValueList
        ' Budget is a currency field with an empty value. Budget and Owner share the Finance
        ' connector, while Region sits in Sales.
        lst.Add(NewField("Budget", "", KeyOpValuePair.AvailableDataTypes.Currency, "Finance"))
        lst.Add(NewField("Region", "North", KeyOpValuePair.AvailableDataTypes.Text, "Sales"))
        lst.Add(NewField("Owner", "Ann", KeyOpValuePair.AvailableDataTypes.Text, "Finance"))
        ' Only Owner is required, to check that the flag survives each form.
        lst(2).IsRequired = True

        ' The multi-connector XML is split back into one list per connector, in first-seen order:
        ' Finance, then Sales.
        Dim groups As KeyOpValueList() = KeyOpValueList.LoadFromXmlForMultipleGroups(lst.ToXmlWithMultipleConnectors())

        Assert.Equal({"Finance", "Sales"}, groups.Select(Function(g) g.ConnectorName).ToArray())
        Dim finance As KeyOpValueList = groups(0)
        ' An empty currency value is written as 0 and comes back typed.
        Assert.Equal("0", finance.GetParamByName("Budget").ParamValue)
        Assert.Equal(KeyOpValuePair.AvailableDataTypes.Currency, finance.GetParamByName("Budget").Type)
        Assert.True(finance.GetParamByName("Owner").IsRequired)
        Assert.Equal("North", groups(1).GetParamByName("Region").ParamValue)

        ' SaveToDataSet makes one table per connector, named after it, holding one row of values
        ' keyed by field name.
        Dim ds As DataSet = lst.SaveToDataSet()
        ' Each connector's table carries one row of its values, the last connector's too.
        Assert.Equal("Ann", ds.Tables("Finance").Rows.Cast(Of DataRow).Single()("Owner"))
        Assert.Equal("North", ds.Tables("Sales").Rows.Cast(Of DataRow).Single()("Region"))
        Dim fromDataSet As New KeyOpValueList
        ' LoadFromDataSet flattens the tables back into one list of three, keeping connector names
        ' and required flags.
        fromDataSet.LoadFromDataSet(ds)
        Assert.Equal(3, fromDataSet.Count)
        Assert.Equal("Sales", fromDataSet.GetParamByName("Region").ConnectorName)
        Assert.True(fromDataSet.GetParamByName("Owner").IsRequired)

        ' One connector's group rewritten into the stored XML keeps its grid visibility.
        Dim sales As KeyOpValueList = groups(1)
        sales(0).IsGridVisible = True
        Dim reloaded As New KeyOpValueList
        ' ToXml takes the whole stored XML and writes this group's change into it. Reloading the
        ' result must show Region as grid-visible.
        reloaded.LoadFromXml(sales.ToXml(lst.ToXmlWithMultipleConnectors()))
        Assert.True(reloaded.GetParamByName("Region").IsGridVisible)

        ' Fields without a connector name keep their table and values row.
        Dim unnamed As New KeyOpValueList
        unnamed.Add("Note", KeyOpValuePair.Operators.Unset, "hello", KeyOpValuePair.AvailableDataTypes.Text)
        ' The single table's first row carries the value under the field's key.
        Assert.Equal("hello", unnamed.SaveToDataSet().Tables.Cast(Of DataTable).Single().Rows(0)("Note"))

        ' A column that carries no internal type is read as text.
        Dim plain As New DataSet
        ' A plain untyped column, with nothing marking its field type.
        plain.Tables.Add("Extra").Columns.Add("Note")
        plain.Tables(0).Rows.Add("hi")
        Dim fromPlain As New KeyOpValueList
        fromPlain.LoadFromDataSet(plain)
        Dim sbPlain As New Text.StringBuilder
        ' The same data set, written with its schema, is read by LoadFromXmlForMultipleGroups into
        ' one group whose first value is "hi".
        plain.WriteXml(New IO.StringWriter(sbPlain), XmlWriteMode.WriteSchema)
        Assert.Equal(KeyOpValuePair.AvailableDataTypes.Text, fromPlain(0).Type)
        Assert.Equal("hi", KeyOpValueList.LoadFromXmlForMultipleGroups(sbPlain.ToString()).Single()(0).ParamValue)
    End Sub

    <Fact>
    Public Sub RequiredFieldsWithoutValueAreInvalid()
        Dim lst As New KeyOpValueList
        lst.Add(NewField("A", "", KeyOpValuePair.AvailableDataTypes.Text, "X"))
        lst.Add(NewField("B", "set", KeyOpValuePair.AvailableDataTypes.Text, "X"))
        lst(0).IsRequired = True
        lst(1).IsRequired = True

        ' A required field with an empty value is invalid. B has a value, so only A is listed, and
        ' A's HasPassedValidation is false after the check.
        Assert.Equal({"A"}, lst.GetInvalidFields().ToArray())
        Assert.False(lst(0).HasPassedValidation)
        ' A list spanning two connectors has no single connector name.
        lst(1).ConnectorName = "Y"
        ' Once the list holds both X and Y, reading ConnectorName throws
        ' InvalidOperationException.
        Assert.Throws(Of InvalidOperationException)(Function() lst.ConnectorName)
    End Sub

    <Fact>
    Public Sub MergeKeepsStoredValuesTakesTheSchemaAndDropsRemovedFields()
        Dim stored As New KeyOpValueList
        stored.Add(NewField("Region", "North", KeyOpValuePair.AvailableDataTypes.Text, "Sales"))
        stored.Add(NewField("Retired", "x", KeyOpValuePair.AvailableDataTypes.Text, "Sales"))
        ' The stored values include Retired, a field the schema served below does not have.
        Dim strStoredXml As String = stored.ToXmlWithMultipleConnectors()

        ' A free loopback port is used so that the self-hosted service does not clash with other
        ' listeners.
        Dim port As Integer = FreePort()
        Dim url As String = "http://127.0.0.1:" & port & "/wq"
        Using host As New ServiceHost(GetType(SchemaService))
            ' The endpoint address is the base URL plus Constants.BPM_SERVICE.
            ' TestEnvironment.Create(url) gives the merge the same base, so its calls reach this
            ' host, as LastObjectType confirms.
            host.AddServiceEndpoint(GetType(ISchemaService), New callatro.Common.workQHTTPBinding(1), url & Constants.BPM_SERVICE)
            host.Open()

            Dim merged As New KeyOpValueList
            ' The merge reads the stored XML, asks the service for the "Business" schema and the
            ' disabled connectors, and combines the two.
            merged.LoadFromXMLWithMerge(strStoredXml, "Business", TestEnvironment.Create(url))

            ' Retired is dropped and Priority is added from the schema. The keys are sorted before
            ' the comparison, so merge order does not matter.
            Assert.Equal({"Priority", "Region"}, merged.Select(Function(k) k.Key).OrderBy(Function(k) k).ToArray())
            Dim region As KeyOpValuePair = merged.GetParamByName("Region")
            ' Region keeps its stored value North but takes IsRequired from the schema. Its
            ' connector code CRM is in the disabled list, so IsConnectorEnabled is false.
            Assert.Equal("North", region.ParamValue)
            Assert.True(region.IsRequired)
            Assert.False(region.IsConnectorEnabled)
            ' Priority had no stored value, so the schema default "High" is used.
            Assert.Equal("High", merged.GetParamByName("Priority").ParamValue)
            Assert.Equal("Business", SchemaService.LastObjectType)
        End Using
    End Sub

    ''' <summary>
    ''' Binding a listener to port 0 lets the OS pick a free port. The port is read, and then
    ''' released for the service host.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

End Class

' The two BPM operations the merge calls, under the contract name the client uses.
<ServiceContract(Name:="IBPM")>
Public Interface ISchemaService
    <OperationContract()> Function GetDisabledConnectors(ByVal workQEnvironment As workQEnvironment) As List(Of String)
    <OperationContract()> Function GetCustomFieldsSchemaByBinding(ByVal strObjectType As String, ByVal workQEnvironment As workQEnvironment) As KeyOpValueList()
End Interface

Public Class SchemaService
    Implements ISchemaService

    ''' <summary>
    ''' Shared, so the test can read the requested object type after the call returns; the value is
    ''' shared by all instances and tests.
    ''' </summary>
    Public Shared LastObjectType As String

    Public Function GetDisabledConnectors(workQEnvironment As workQEnvironment) As List(Of String) Implements ISchemaService.GetDisabledConnectors
        ' Only the CRM connector is disabled, which is the code given to Region below.
        Return New List(Of String) From {"CRM"}
    End Function

    ''' <summary>
    ''' Records the requested object type, then serves a single Sales group: Region, required, with
    ''' code CRM and no default, and Priority, which defaults to "High".
    ''' </summary>
    Public Function GetCustomFieldsSchemaByBinding(strObjectType As String, workQEnvironment As workQEnvironment) As KeyOpValueList() Implements ISchemaService.GetCustomFieldsSchemaByBinding
        LastObjectType = strObjectType
        Dim lst As New KeyOpValueList
        Dim region As New KeyOpValuePair("Region", KeyOpValuePair.Operators.Unset, "", KeyOpValuePair.AvailableDataTypes.Text)
        region.ConnectorName = "Sales"
        region.ConnectorCode = "CRM"
        region.IsRequired = True
        lst.Add(region)
        Dim priority As New KeyOpValuePair("Priority", KeyOpValuePair.Operators.Unset, "High", KeyOpValuePair.AvailableDataTypes.Text)
        priority.ConnectorName = "Sales"
        lst.Add(priority)
        Return {lst}
    End Function
End Class
