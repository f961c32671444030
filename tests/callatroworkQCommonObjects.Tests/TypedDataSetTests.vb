Imports System.IO
Imports System.Runtime.Serialization

''' <summary>
''' A business object carries its typed DataSet over WCF as a DataContract member. What the
''' server saves (008's Apply*) rests on the rows coming back typed, related and with their
''' row states and original values.
''' </summary>
Public Class TypedDataSetTests

    ''' <summary>
    ''' Imitates a WCF hop: the object is written with DataContractSerializer and read back from the
    ''' same stream.
    ''' </summary>
    Private Shared Function OverTheWire(Of T)(ByVal obj As T) As T
        Dim serializer As New DataContractSerializer(GetType(T))
        Using ms As New MemoryStream()
            serializer.WriteObject(ms, obj)
            ' Rewinding is required; otherwise ReadObject would start at the end of the written
            ' data.
            ms.Position = 0
            Return DirectCast(serializer.ReadObject(ms), T)
        End Using
    End Function

    Private Shared Function AddUser(ByVal ds As UserSTDS, ByVal login As String) As UserSTDS.User_MasterRow
        Dim row As UserSTDS.User_MasterRow = ds.User_Master.NewUser_MasterRow()
        row.UserCode = login.ToUpper()
        row.FirstName = "Ann"
        row.LastName = "Lee"
        row.LoginName = login
        row.MaxHighPriorityTasks = 2
        row.MaxTasks = 10
        row.Cost = 12.5D
        row.IsStudioLicenced = False
        row.IsProcMonitorLicenced = False
        ds.User_Master.AddUser_MasterRow(row)
        Return row
    End Function

    <Fact>
    Public Sub UserCrossesTheWireWithTypedRowsAndRelations()
        Dim user As New User()
        Dim ds As UserSTDS = user.Tables
        Dim staff As UserSTDS.User_MasterRow = AddUser(ds, "ann")
        Dim grp As UserSTDS.Group_MasterRow = ds.Group_Master.AddGroup_MasterRow("Sales")
        ' Passing the parent rows sets both relations of the link row; 3 and 50D fill its
        ' remaining columns.
        ds.Group_User.AddGroup_UserRow(grp, staff, 3, 50D)

        Dim back As User = OverTheWire(user)

        Assert.IsType(Of UserSTDS)(back.Tables)
        Dim member As UserSTDS.Group_UserRow = back.Tables.Group_User(0)
        ' The relation properties still work after the round trip, so the relations came back
        ' along with the rows.
        Assert.Equal("Sales", member.Group_MasterRow.GroupDesc)
        Assert.Equal("ann", member.User_MasterRow.LoginName)
        Assert.Equal(50D, member.Percentage)
        Assert.Single(back.Tables.User_Master(0).GetGroup_UserRows())
        Assert.True(back.Tables.User_Master(0).IsUserFullNameNull())
        ' Reading a null typed column throws StrongTypingException, not Nothing.
        Assert.Throws(Of StrongTypingException)(Function() back.Tables.User_Master(0).UserFullName)
    End Sub

    <Fact>
    Public Sub ChangesKeepTheirRowStateAndOriginalValuesOverTheWire()
        Dim user As New User()
        Dim ds As UserSTDS = user.Tables
        Dim kept As UserSTDS.User_MasterRow = AddUser(ds, "kept")
        Dim gone As UserSTDS.User_MasterRow = AddUser(ds, "gone")
        ' AcceptChanges makes both rows Unchanged, so the rename yields a Modified row with an
        ' Original version and the delete yields a Deleted row.
        ds.AcceptChanges()
        kept.LoginName = "renamed"
        gone.Delete()
        Dim added As UserSTDS.User_MasterRow = AddUser(ds, "new")

        Dim back As UserSTDS = OverTheWire(user).Tables

        ' byState returns the single row in a given state and throws if there are none or several.
        Dim byState = Function(state As DataRowState) back.User_Master.Rows.Cast(Of DataRow)().Single(Function(r) r.RowState = state)
        Dim modified As DataRow = byState(DataRowState.Modified)
        Assert.Equal("renamed", modified(back.User_Master.LoginNameColumn))
        Assert.Equal("kept", modified(back.User_Master.LoginNameColumn, DataRowVersion.Original))
        ' A deleted row can only be read through its Original version.
        Assert.Equal("gone", byState(DataRowState.Deleted)(back.User_Master.LoginNameColumn, DataRowVersion.Original))
        Dim inserted As UserSTDS.User_MasterRow = DirectCast(byState(DataRowState.Added), UserSTDS.User_MasterRow)
        Assert.Equal("new", inserted.LoginName)
        ' The added row's key is still below zero after crossing, so it was not renumbered on the
        ' way.
        Assert.True(inserted.User_ID < 0)
    End Sub
End Class
