Imports callatro.workQ.CommonObjects

' The connector and derivation metadata that CustomObjectsDBProviders reads.
Public Class CustomObjectsMetadataTests

    ''' <summary>
    ''' Every name saved below carries u, so each lookup and Single() call finds only the rows this
    ''' test inserts.
    ''' </summary>
    <Fact>
    Public Sub ConnectorApplicationAndDerivationOfACustomObjectAreRead()
        Dim u As String = TestDatabase.Unique("")
        Dim intApp As Integer = TestDatabase.Insert("Application", "AppName", "App" & u, "AppDesc", "Application " & u, "WebServiceURL", "http://apps.example/" & u)
        Dim intConnector As Integer = TestDatabase.Insert("Connector_Master", "ConnectorCode", "Con" & u, "Enabled", True, "ConnectorAssembly", "Connectors." & u)
        Dim intParent As Integer = TestDatabase.Insert("Custom_Fields", "OwnerObject", "Parent" & u)
        ' The child points to the parent through LinkedCustomField_ID and carries the connector,
        ' application, remote flag and service method that the connection-params read returns.
        TestDatabase.Insert("Custom_Fields", "OwnerObject", "Child" & u, "LinkedCustomField_ID", intParent, "ConMast_ID", intConnector,
                            "App_ID", intApp, "IsRemote", True, "ServiceMethodName", "Get" & u)
        Dim provider As New CustomObjectsService.CustomObjectsDBProviders

        ' The read is called on the type, not on provider. Single() fails the test if the owner
        ' object gives no rows or more than one.
        Dim row As DataRow = CustomObjectsService.CustomObjectsDBProviders.ExecProcGetExternalAppConnectionParamsByOwnerObject("Child" & u, TestDatabase.Env()).Tables(0).Rows.Cast(Of DataRow).Single()

        Assert.Equal("Con" & u, row("ConnectorCode"))
        Assert.True(CBool(row("IsRemote")))
        Assert.Equal("http://apps.example/" & u, row("WebserviceURL"))
        Assert.Equal("Get" & u, row("ServiceMethodName"))
        ' The derivation of Child is the OwnerObject of the row its LinkedCustomField_ID points
        ' to.
        Assert.Equal("Parent" & u, provider.ExecProcGetDerivationByObjectName("Child" & u, TestDatabase.Env()))
        ' The applications come back keyed by AppName, each holding its AppDesc.
        Assert.Equal("Application " & u, provider.ExecProcGetUserApplications(TestDatabase.Env())("App" & u))
        ' An object that derives from nothing has no derivation to give.
        Assert.Throws(Of TraceableException)(Sub() provider.ExecProcGetDerivationByObjectName("Parent" & u, TestDatabase.Env()))
    End Sub

    <Fact>
    Public Sub FilterColumnsAndTagsOfAnObjectAreRead()
        Dim u As String = TestDatabase.Unique("T")
        TestDatabase.Insert("FilterColumns", "ColName", u & ".Colour", "ColDesc", "Colour", "DisplayMember", "Colour")
        ' This name contains u but does not begin with u followed by a dot, so the Single() below
        ' also checks that a column of another table is left out.
        TestDatabase.Insert("FilterColumns", "ColName", "Other" & u & ".Size", "ColDesc", "Size")
        Dim intBusiness As Integer = TestDatabase.Insert("Business_Master", "BusinessName", u)
        Dim intTag As Integer = TestDatabase.Insert("Tag", "TagText", u)
        ' The tag belongs to the business through the Business global binding, with the business's
        ' ID as OwnerObject_ID.
        TestDatabase.Insert("Object_Tag", "GBinding_ID", CInt(Enums.WorkflowGlobalBinding.Business), "OwnerObject_ID", intBusiness, "Tag_ID", intTag)
        Dim provider As New CustomObjectsService.CustomObjectsDBProviders

        ' The filter sets only the master table name. The columns are read from the result table
        ' named AvailableFilterColumns.
        Dim tblColumns As DataTable = provider.ExecProcGetFilterColumnData(New Filter With {.MasterTableName = u}, TestDatabase.Env()).Tables("AvailableFilterColumns")
        Dim tblTags As DataTable = provider.ExecProcGetObject_TagByOwnerObject_ID(intBusiness, TestDatabase.Env()).Tables(0)

        Assert.Equal(u & ".Colour", tblColumns.Rows.Cast(Of DataRow).Single()("ColName"))
        Assert.Equal(u, tblTags.Rows.Cast(Of DataRow).Single()("TagText"))
    End Sub

End Class
