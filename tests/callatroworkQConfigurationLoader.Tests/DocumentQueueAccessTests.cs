/*
 * Integration tests against a live SQL Server workQ database, named by WORKQ_DB_CONNECTION or else
 * by a local default. One test inserts a licence row and checks that its id maps to the stored
 * connection string. The other enqueues a request through a stored procedure and follows it from
 * pending request to answered response to deactivated item. Each test keys its rows by a new Guid,
 * so rows from other runs stay out of its assertions.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using callatro.workQ.CommonObjects;
using callatro.workQ.ConfigurationLoader;
using Xunit;

// The per-licence database lookup and the document-production queue, against the workQ
// database behind the SQL Server stand-in (stubs/SqlServer/service.sh start).
public class DocumentQueueAccessTests
{
	private static readonly string Db = Environment.GetEnvironmentVariable("WORKQ_DB_CONNECTION")
		?? "Data Source=127.0.0.1,14330;Initial Catalog=workQ;User ID=workq;Password=workq";

	private static object Run(string strSql, CommandType type, params object[] nameValues)
	{
		using (SqlConnection con = new SqlConnection(Db))
		{
			SqlCommand cmd = new SqlCommand(strSql, con) { CommandType = type };
			for (int i = 0; i < nameValues.Length; i += 2)
				cmd.Parameters.AddWithValue((string)nameValues[i], nameValues[i + 1]);
			con.Open();
			return cmd.ExecuteScalar();
		}
	}

	[Fact]
	public void LicenceIdsGiveTheirDatabaseConnections()
	{
		// The unique name lets the SELECT that follows find the id of this row alone.
		string strName = "G2 " + Guid.NewGuid().ToString("N");
		Run("INSERT INTO [Licence_Master] ([LicenceName], [DatabaseConnection]) VALUES (@Name, @Conn)", CommandType.Text,
			"@Name", strName, "@Conn", "Initial Catalog=" + strName);
		int intID = Convert.ToInt32(Run("SELECT [Licence_ID] FROM [Licence_Master] WHERE [LicenceName] = @Name", CommandType.Text, "@Name", strName));

		// The id is passed as a string, and one id gives a one-element array holding that
		// licence's connection.
		Assert.Equal(new[] { "Initial Catalog=" + strName }, DocumentQueueAccess.GetworkQDBConnStringsForLicences(new[] { intID.ToString() }, Db));
	}

	[Fact]
	public void AQueuedRequestIsAnsweredAndThenDeactivated()
	{
		string strActivity = Guid.NewGuid().ToString("N");
		QueueDocumentMessage msg = new QueueDocumentMessage { ActivityUniqueID = strActivity, TemplateID = 7 };
		// The message is stored in binary-serialised form as DocQueueObject, with status PENDING.
		Run("EnqueueDocumentRequest", CommandType.StoredProcedure, "@WI_ID", 1, "@Template_ID", 7, "@ActivityUniqueID", strActivity,
			"@Priority", 1, "@Status", "PENDING", "@DocQueueObject", GenericFunctions.SerialiseObjectToBinary(msg), "@User_ID", 3,
			"@CreateDate", DateTime.Now, "@DateLastModified", DateTime.Now);
		Func<QueueDocumentMessage, bool> ours = m => m.ActivityUniqueID == strActivity;

		// The queue can hold other requests, so Single(ours) picks out this test's request.
		QueueDocumentMessage request = DocumentQueueAccess.GetDocumentProductionRequestsCompiled(10000, new[] { Db }).Single(ours);
		Assert.Equal(7, request.TemplateID);
		// A nonzero DocQueueID shows the row's key was carried back; deactivation later uses it.
		Assert.NotEqual(0, request.DocQueueID);

		request.ProducedDocument = new byte[] { 1, 2, 3 };
		// Once a COMPLETED response is submitted, the item leaves the request list and shows up
		// among the responses with its produced bytes.
		DocumentQueueAccess.ExecProcSubmitDocumentProductionResponse(request, "COMPLETED", Db);
		Assert.DoesNotContain(DocumentQueueAccess.GetDocumentProductionRequestsCompiled(10000, new[] { Db }), m => ours(m));
		Assert.Equal(new byte[] { 1, 2, 3 }, DocumentQueueAccess.GetDocumentProductionResponsesCompiled(10000, new[] { Db }).Single(ours).ProducedDocument);

		// Deactivating the item by its DocQueueID also removes it from the response list.
		DocumentQueueAccess.ExecProcDeactivateDocumentQueueItem(request.DocQueueID, Db);
		Assert.DoesNotContain(DocumentQueueAccess.GetDocumentProductionResponsesCompiled(10000, new[] { Db }), m => ours(m));
	}
}
