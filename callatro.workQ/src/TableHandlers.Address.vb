' Pushes the pending inserts, edits and deletes of a DataSet's Address table to SQL Server through
' three stored procedures, all run on the caller's connection and transaction. ApplyDsToAddress
' builds a write-only SqlDataAdapter and maps each command parameter to a column of the Address
' table. The adapter then picks the command for each row from its row state and copies the key
' each procedure returns back into that row. The update command gets both the current and the
' original value of every column. After the write, the table's changes are accepted and the key of
' its last row is returned, with commit and rollback left to the caller.
Imports System
Imports System.Data
Imports System.EventLog
Imports System.Web
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Web.HttpContext
Imports callatro.workQ.CommonObjects
Imports System.Data.SqlClient


Partial Public Class TableHandlers

    ' *******************************************************************************
#Region "Address Class"

    ''' <summary>
    ''' Update Address table
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="strUpdateStatus"></param>
    ''' <param name="con"></param>
    ''' <param name="Trans"></param>
    ''' <param name="workQEnvironment"></param>
    ''' <returns></returns>
    Public shared function ApplyDsToAddress(ds as DataSet, strUpdateStatus As String, con as SqlConnection, Trans As SqlTransaction, workQEnvironment as workQEnvironment) As integer

        ' The adapter is used only for writing and gets no SelectCommand. Update below chooses
        ' among the three commands by each row's RowState: Added rows use the insert, Modified
        ' rows the update, and Deleted rows the delete.
        Dim da As New SqlDataAdapter
        Dim cmdUpdate, cmdInsert, cmdDelete As SqlCommand
        Dim cmdP As System.Data.SqlClient.SqlParameter

        ' The three names are stored procedures reached through the caller's connection. The
        ' CommandType lines that follow make the adapter call them by name instead of running the
        ' strings as SQL text.
        cmdDelete = New SqlCommand("DeleteAddressByID", con)
        cmdUpdate = New SqlCommand("UpdateAddressByID", con)
        cmdInsert = New SqlCommand("InsertAddressByID", con)

        cmdDelete.CommandType = System.Data.CommandType.StoredProcedure
        cmdUpdate.CommandType = System.Data.CommandType.StoredProcedure
        cmdInsert.CommandType = System.Data.CommandType.StoredProcedure

        ' Each command must carry Trans, and Trans must belong to con, because a command without
        ' the connection's open transaction is refused when executed. Since all three share one
        ' transaction, the caller decides whether every row written here is committed or rolled
        ' back together.
        cmdDelete.Transaction = Trans
        cmdUpdate.Transaction = Trans
        cmdInsert.Transaction = Trans

        da.DeleteCommand = cmdDelete
        da.UpdateCommand = cmdUpdate
        da.InsertCommand = cmdInsert

        ' Each SqlParameter is built from its name, type, size, direction, not nullable, precision
        ' and scale 0, source column, source row version and an initial value of 0. At Update time
        ' the adapter replaces that value with the row's value for input parameters, so the 0 is
        ' never what a row sends. For Int the size argument has no effect, because the type has a
        ' fixed length.
        cmdP = da.DeleteCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Address_ID", DataRowVersion.Current, 0))
        cmdP.SourceColumn = "Address_ID"
        ' A deleted row has no Current version, so reading Current here would fail. Switching this
        ' parameter to Original makes the delete send the key the row had when it was loaded or
        ' last accepted.
        cmdP.SourceVersion = DataRowVersion.Original
        ' Output parameter for the delete. With UpdatedRowSource set to OutputParameters, whatever
        ' the procedure puts in it is copied into the row's Address_ID column after the call.
        da.DeleteCommand.Parameters.Add(New SqlParameter("@Address_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Address_ID", DataRowVersion.Current, 0))
        da.DeleteCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' For the update, this sends the row's current Address_ID. If the key itself was edited in
        ' the DataSet, the procedure receives the new key here and the old one through its
        ' original-version counterpart.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Address_ID", DataRowVersion.Current, 0))

        ' The current-version parameters from here to @Date_MovedIn hold the edited values. Their
        ' names, types and sizes match the insert list one for one, so a column added to one
        ' command must also be added to the other and to the stored procedure's parameters.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@AddType_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AddType_ID", DataRowVersion.Current, 0))

        ' For string types the size is the most characters sent, and a longer value in the row is
        ' cut to that length. For example, a 250-character StreetName reaches the procedure as its
        ' first 200 characters.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@POBox", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "POBox", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@StreetNumber", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "StreetNumber", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@NumberSuffix", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "NumberSuffix", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@StreetName", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "StreetName", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@StreetType", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "StreetType", DataRowVersion.Current, 0))
        ' StreetDirection and Mobile use VarChar instead of NVarChar, so their values are sent as
        ' non-Unicode text.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@StreetDirection", SqlDbType.VarChar, 10, ParameterDirection.Input, False, 0, 0, "StreetDirection", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@BuildingType", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "BuildingType", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@MinorMunicipality", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "MinorMunicipality", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@MajorMunicipality", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "MajorMunicipality", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@GoverningDistrict", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "GoverningDistrict", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@PostalArea", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "PostalArea", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Country_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Country_ID", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Phone", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "Phone", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Fax", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "Fax", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Mobile", SqlDbType.VarChar, 30, ParameterDirection.Input, False, 0, 0, "Mobile", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Email", SqlDbType.NVarChar, 80, ParameterDirection.Input, False, 0, 0, "Email", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Website", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Website", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Twitter", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Twitter", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Skype", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Skype", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@LinkedIn", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "LinkedIn", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Facebook", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Facebook", DataRowVersion.Current, 0))
        ' The IsPrimary flags are Bit parameters: a Boolean True in the row is sent as 1, False as
        ' 0, and DBNull as SQL NULL.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsPrimaryAddress", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryAddress", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsPrimaryMobile", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryMobile", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsPrimaryPhone", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryPhone", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsPrimaryEmail", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryEmail", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsPrimaryFax", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryFax", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@IsPrimarySkype", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimarySkype", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        ' These use SQL Server's datetime type, so a .NET DateTime outside that type's range
        ' fails, and finer time parts are rounded to its precision.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Create_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Current, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Date_MovedIn", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Date_MovedIn", DataRowVersion.Current, 0))


        ' @OKeyVal reads the Original version of Address_ID, like the other O parameters.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OKeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Address_ID", DataRowVersion.Original, 0))
        ' The O parameters repeat every column with DataRowVersion.Original, so each update call
        ' receives the row's loaded or last-accepted state alongside its edited state. For
        ' example, a StreetName changed from Main to High arrives as @StreetName High and
        ' @OStreetName Main.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OContact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OOwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OBusiness_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OAddType_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AddType_ID", DataRowVersion.Original, 0))

        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPOBox", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "POBox", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStreetNumber", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "StreetNumber", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ONumberSuffix", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "NumberSuffix", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStreetName", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "StreetName", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStreetType", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "StreetType", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OStreetDirection", SqlDbType.VarChar, 10, ParameterDirection.Input, False, 0, 0, "StreetDirection", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OBuildingType", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "BuildingType", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OMinorMunicipality", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "MinorMunicipality", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OMajorMunicipality", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "MajorMunicipality", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OGoverningDistrict", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "GoverningDistrict", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPostalArea", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "PostalArea", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCountry_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Country_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OPhone", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "Phone", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OFax", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "Fax", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OMobile", SqlDbType.VarChar, 30, ParameterDirection.Input, False, 0, 0, "Mobile", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OEmail", SqlDbType.NVarChar, 80, ParameterDirection.Input, False, 0, 0, "Email", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OWebsite", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Website", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OTwitter", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Twitter", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OSkype", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Skype", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OLinkedIn", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "LinkedIn", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OFacebook", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Facebook", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsPrimaryAddress", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryAddress", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsPrimaryMobile", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryMobile", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsPrimaryPhone", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryPhone", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsPrimaryEmail", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryEmail", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsPrimaryFax", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryFax", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OIsPrimarySkype", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimarySkype", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@OCreate_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Original, 0))
        da.UpdateCommand.Parameters.Add(New SqlParameter("@ODate_MovedIn", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Date_MovedIn", DataRowVersion.Original, 0))

        ' After each update, the procedure's Address_ID output is written back into the row
        ' because UpdatedRowSource on the next line is OutputParameters.
        da.UpdateCommand.Parameters.Add(New SqlParameter("@Address_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Address_ID", DataRowVersion.Current, 0))
        ' OutputParameters replaces the default Both, so any result set the procedure returns is
        ' not read into the row. Only output parameters are mapped back.
        da.UpdateCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' For an Added row, this is whatever Address_ID the new row holds before it is saved. That
        ' may be a placeholder set in the DataSet rather than a database key.
        da.InsertCommand.Parameters.Add(New SqlParameter("@KeyVal", SqlDbType.Int, 16, ParameterDirection.Input, False, 0, 0, "Address_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@Contact_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Contact_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@OwnerUser_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "OwnerUser_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Business_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Business_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@AddType_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "AddType_ID", DataRowVersion.Current, 0))

        da.InsertCommand.Parameters.Add(New SqlParameter("@POBox", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "POBox", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@StreetNumber", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "StreetNumber", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@NumberSuffix", SqlDbType.NVarChar, 20, ParameterDirection.Input, False, 0, 0, "NumberSuffix", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@StreetName", SqlDbType.NVarChar, 200, ParameterDirection.Input, False, 0, 0, "StreetName", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@StreetType", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "StreetType", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@StreetDirection", SqlDbType.VarChar, 10, ParameterDirection.Input, False, 0, 0, "StreetDirection", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@BuildingType", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "BuildingType", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@MinorMunicipality", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "MinorMunicipality", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@MajorMunicipality", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "MajorMunicipality", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@GoverningDistrict", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "GoverningDistrict", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@PostalArea", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "PostalArea", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Country_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "Country_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Phone", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "Phone", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Fax", SqlDbType.NVarChar, 50, ParameterDirection.Input, False, 0, 0, "Fax", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Mobile", SqlDbType.VarChar, 30, ParameterDirection.Input, False, 0, 0, "Mobile", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Email", SqlDbType.NVarChar, 80, ParameterDirection.Input, False, 0, 0, "Email", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Website", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Website", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Twitter", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Twitter", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Skype", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Skype", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@LinkedIn", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "LinkedIn", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Facebook", SqlDbType.NVarChar, 100, ParameterDirection.Input, False, 0, 0, "Facebook", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsPrimaryAddress", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryAddress", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsPrimaryMobile", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryMobile", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsPrimaryPhone", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryPhone", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsPrimaryEmail", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryEmail", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsPrimaryFax", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimaryFax", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@IsPrimarySkype", SqlDbType.Bit, 1, ParameterDirection.Input, False, 0, 0, "IsPrimarySkype", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@User_ID", SqlDbType.Int, 10, ParameterDirection.Input, False, 0, 0, "User_ID", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Create_Date", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Create_Date", DataRowVersion.Current, 0))
        da.InsertCommand.Parameters.Add(New SqlParameter("@Date_MovedIn", SqlDbType.DateTime, 23, ParameterDirection.Input, False, 0, 0, "Date_MovedIn", DataRowVersion.Current, 0))

        ' After each insert the adapter copies this output into the new row's Address_ID. A row
        ' added with Address_ID -1 and given 57 by the procedure therefore holds 57 once Update
        ' returns, and the value returned at the end of the function relies on this write-back.
        da.InsertCommand.Parameters.Add(New SqlParameter("@Address_ID", SqlDbType.Int, 16, ParameterDirection.Output, False, 0, 0, "Address_ID", DataRowVersion.Current, 0))
        da.InsertCommand.UpdatedRowSource = UpdateRowSource.OutputParameters

        ' HasChanges looks at every table in ds, not only Address, so the adapter runs whenever
        ' any table has pending changes. If the Address table itself has none, Update sends
        ' nothing to the server.
        If ds.HasChanges Then
            Try
                ' Rows are written one at a time in the table's row order, each through the
                ' command matching its RowState. By default the adapter accepts each row as soon
                ' as its command succeeds, and it stops with an exception at the first row that
                ' fails or reports no records affected.
                da.Update(ds, "Address")
                ' Accepting the whole table afterwards drops Deleted rows from the Rows collection
                ' and marks the rest Unchanged. The count and index used below therefore cover
                ' only the rows that remain.
                ds.Tables("Address").AcceptChanges()
            Catch ex As Exception
                ' Failures reach the caller with Trans still open and uncommitted, and the
                ' AcceptChanges above is skipped. Rows handled before the failing one may already
                ' be accepted in the DataSet, while their database writes still depend on the
                ' caller's commit or rollback.
                Throw ex
            End Try
        End If

        ' This step runs whether or not anything was saved, so with no pending changes it still
        ' reports the key of the table's last row.
        If ds.Tables("Address").Rows.Count > 0 Then
            ' The key returned belongs to the last row by position, for example index 2 when three
            ' rows remain. When one new row was appended and inserted, this is the key the
            ' procedure just returned. The value is converted to the Integer return type, so it
            ' must be numeric.
            Return ds.Tables("Address").Rows(ds.Tables("Address").Rows.Count - 1)("Address_ID")
        Else
            ' Returning Nothing from an Integer function yields 0, so an empty Address table
            ' reports 0. Callers cannot tell that result from a row whose key is 0.
            Return Nothing
        End If

    End Function


#End Region
    
End Class
