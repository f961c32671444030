using Microsoft.VisualBasic;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Collections.Generic;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Resources;
using System.Runtime.CompilerServices;
using System.Xml;
using callatro.workQ.CommonObjects;
using Microsoft.WindowsAzure.ServiceRuntime;
using callatro.workQ.ConfigurationLoader.My.Resources;

namespace callatro.workQ.ConfigurationLoader.My
{
	[Microsoft.VisualBasic.CompilerServices.StandardModule]
	[global::System.Diagnostics.DebuggerNonUserCode]
	[Microsoft.VisualBasic.HideModuleName]
	internal sealed class MySettingsProperty
	{
		[global::System.ComponentModel.Design.HelpKeyword("My.Settings")]
		internal static global::callatro.workQ.ConfigurationLoader.My.MySettings Settings
		{
			get
			{
				return global::callatro.workQ.ConfigurationLoader.My.MySettings.Default;
			}
		}
	}
}

namespace callatro.workQ.ConfigurationLoader
{
	public class ConfigurationLoader
	{
		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		private static Dictionary<string, string> _ConfigurationDictionary;

		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		private static Dictionary<string, string> _EndpointPorts;

		public static Dictionary<string, string> ConfigurationDictionary
		{
			[DebuggerNonUserCode]
			get
			{
				return _ConfigurationDictionary;
			}
			[DebuggerNonUserCode]
			set
			{
				_ConfigurationDictionary = value;
			}
		}

		public static Dictionary<string, string> EndpointPorts
		{
			[DebuggerNonUserCode]
			get
			{
				return _EndpointPorts;
			}
			[DebuggerNonUserCode]
			set
			{
				_EndpointPorts = value;
			}
		}

		[DebuggerNonUserCode]
		public ConfigurationLoader()
		{
		}

		[MethodImpl(MethodImplOptions.NoOptimization | MethodImplOptions.NoInlining)]
		public static void InitConfig()
		{
			if (!RoleEnvironment.IsAvailable)
			{
				DirectoryInfo directoryInfo = new DirectoryInfo(My.MyProject.Application.Info.DirectoryPath);
				FileInfo[] enumerable = directoryInfo.GetFiles("*.*cfg");
				foreach (FileInfo current in enumerable)
				{
					if (File.ReadAllText(current.FullName).Contains("<ConfigurationSettings>"))
					{
						XmlDocument xmlDocument = new XmlDocument();
						xmlDocument.XmlResolver = null;
						xmlDocument.Load(current.FullName);
						XmlNodeList elementsByTagName = xmlDocument.GetElementsByTagName("ConfigurationSettings");
						if (elementsByTagName.Count > 0)
						{
							ConfigurationDictionary = new Dictionary<string, string>(elementsByTagName.Count);
							foreach (XmlNode xmlNode in ((XmlElement)elementsByTagName[0]).ChildNodes)
							{
								if (xmlNode is XmlElement && !ConfigurationDictionary.Keys.Contains(((XmlElement)xmlNode).GetAttribute("name")))
								{
									ConfigurationDictionary.Add(((XmlElement)xmlNode).GetAttribute("name"), ((XmlElement)xmlNode).GetAttribute("value"));
								}
							}
							xmlDocument = null;
							break;
						}
					}
				}
				FileInfo[] enumerable2 = directoryInfo.GetFiles("*.*def");
				foreach (FileInfo current2 in enumerable2)
				{
					if (File.ReadAllText(current2.FullName).Contains("<Endpoints>"))
					{
						XmlDocument xmlDocument2 = new XmlDocument();
						xmlDocument2.XmlResolver = null;
						xmlDocument2.Load(current2.FullName);
						XmlNodeList elementsByTagName2 = xmlDocument2.GetElementsByTagName("Endpoints");
						if (elementsByTagName2.Count > 0)
						{
							EndpointPorts = new Dictionary<string, string>(elementsByTagName2.Count);
							foreach (XmlNode xmlNode2 in elementsByTagName2)
							{
								foreach (XmlNode xmlNode3 in xmlNode2.ChildNodes)
								{
									if (xmlNode3 is XmlElement && !EndpointPorts.Keys.Contains(((XmlElement)xmlNode3).GetAttribute("name")))
									{
										EndpointPorts.Add(((XmlElement)xmlNode3).GetAttribute("name"), ((XmlElement)xmlNode3).GetAttribute("port"));
									}
								}
							}
							xmlDocument2 = null;
							break;
						}
					}
				}
			}
		}

		public static string GetConfigurationSettingValue(string strSettingName)
		{
			string result = "";
			try
			{
				if (RoleEnvironment.IsAvailable)
				{
					result = RoleEnvironment.GetConfigurationSettingValue(strSettingName);
				}
				else
				{
					if (ConfigurationDictionary == null)
					{
						InitConfig();
					}
					if (ConfigurationDictionary != null && ConfigurationDictionary.Keys.Contains(strSettingName))
					{
						result = ConfigurationDictionary[strSettingName];
					}
				}
				return result;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
		}

		public static string GetEndpointPort(string strEndpointName)
		{
			string result = "";
			try
			{
				if (EndpointPorts == null)
				{
					InitConfig();
				}
				if (EndpointPorts != null && EndpointPorts.Keys.Contains(strEndpointName))
				{
					result = EndpointPorts[strEndpointName];
				}
				return result;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
		}
	}
	public class DocumentQueueAccess
	{
		[DebuggerNonUserCode]
		public DocumentQueueAccess()
		{
		}

		public static List<string> GetworkQDBConnStringsForLicences(string[] strLicenceIDs, string strLicenceDBConnection)
		{
			List<string> list = null;
			try
			{
				list = new List<string>();
				foreach (string current in strLicenceIDs)
				{
					IEnumerator enumerator2 = default(IEnumerator);
					try
					{
						enumerator2 = ExecProcSelectLicence_MasterByID(Conversions.ToInteger(current), strLicenceDBConnection).Tables[0].Rows.GetEnumerator();
						while (enumerator2.MoveNext())
						{
							DataRow dataRow = (DataRow)enumerator2.Current;
							list.Add(Conversions.ToString(dataRow["DatabaseConnection"]));
						}
					}
					finally
					{
						IDisposable disposable;
						if ((disposable = (enumerator2 as IDisposable)) != null)
						{
							disposable.Dispose();
						}
					}
				}
				return list;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
		}

		public static DataSet ExecProcSelectLicence_MasterByID(int @int, string strDbConnection)
		{
			SqlConnection sqlConnection = new SqlConnection();
			sqlConnection = new SqlConnection(strDbConnection);
			SqlCommand selectCommand = new SqlCommand("SelectLicence_MasterByID", sqlConnection);
			SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(selectCommand);
			DataSet dataSet = new DataSet("SelectLicence_MasterByID");
			selectCommand.CommandType = CommandType.StoredProcedure;
			SqlParameter sqlParameter = selectCommand.Parameters.Add("@KeyVal", SqlDbType.Int);
			sqlParameter.Value = @int;
			try
			{
				sqlConnection.Open();
				sqlDataAdapter.FillSchema(dataSet, SchemaType.Source, "SelectLicence_MasterByID");
				sqlDataAdapter.Fill(dataSet, "SelectLicence_MasterByID");
				return dataSet;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
			finally
			{
				sqlConnection.Close();
				sqlConnection.Dispose();
			}
		}

		public static List<QueueDocumentMessage> GetDocumentProductionResponsesCompiled(int intQty, string[] strDbConnections)
		{
			List<QueueDocumentMessage> list = null;
			try
			{
				list = new List<QueueDocumentMessage>(intQty);
				DataSet dataSet = new DataSet("GetDocumentProductionRequestsCompiled");
				foreach (string current in strDbConnections)
				{
					dataSet.Merge(ExecProcGetDocumentProductionResponses(intQty, current));
				}
				if (dataSet.Tables.Count > 0)
				{
					DataRow[] array = dataSet.Tables[0].Select("DocQueue_ID > 0", "Priority ASC");
					if (array.Length > 0)
					{
						int num = 0;
						int num2 = checked(Math.Min(intQty, array.Length) - 1);
						for (int i = num; i <= num2; i = checked(i + 1))
						{
							QueueDocumentMessage queueDocumentMessage = (QueueDocumentMessage)GenericFunctions.DeSerialiseObjectFromBinary((byte[])array[i]["DocQueueObject"]);
							queueDocumentMessage.DocQueueID = Conversions.ToInteger(array[i]["DocQueue_ID"]);
							list.Add(queueDocumentMessage);
						}
					}
				}
				return list;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
		}

		public static DataSet ExecProcGetDocumentProductionResponses(int intQty, string strDbConnection)
		{
			SqlConnection sqlConnection = new SqlConnection(strDbConnection);
			SqlCommand selectCommand = new SqlCommand("GetDocumentProductionResponses", sqlConnection);
			SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(selectCommand);
			DataSet dataSet = new DataSet("GetDocumentProductionResponses");
			selectCommand.CommandType = CommandType.StoredProcedure;
			SqlParameter sqlParameter = selectCommand.Parameters.Add("@Qty", SqlDbType.Int);
			sqlParameter.Value = intQty;
			try
			{
				sqlConnection.Open();
				sqlDataAdapter.Fill(dataSet, "GetDocumentProductionResponses");
			}
			catch (SqlException ex)
			{
				ProjectData.SetProjectError(ex);
				SqlException ex2 = ex;
				ProjectData.ClearProjectError();
			}
			catch (Exception ex3)
			{
				ProjectData.SetProjectError(ex3);
				Exception ex4 = ex3;
				throw ex4;
			}
			finally
			{
				selectCommand.Dispose();
				sqlDataAdapter.Dispose();
				sqlConnection.Close();
				sqlConnection.Dispose();
			}
			return dataSet;
		}

		public static DataSet ExecProcDeactivateDocumentQueueItem(int intDocQueueID, string strDbConnection)
		{
			SqlConnection sqlConnection = new SqlConnection(strDbConnection);
			SqlCommand sqlCommand = new SqlCommand("DeactivateDocumentQueueItem", sqlConnection);
			DataSet dataSet = new DataSet("DeactivateDocumentQueueItem");
			sqlCommand.CommandType = CommandType.StoredProcedure;
			SqlParameter sqlParameter = sqlCommand.Parameters.Add("@DocQueue_ID", SqlDbType.Int);
			sqlParameter.Value = intDocQueueID;
			try
			{
				sqlConnection.Open();
				sqlCommand.ExecuteNonQuery();
				return dataSet;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
			finally
			{
				sqlCommand.Dispose();
				sqlConnection.Close();
				sqlConnection.Dispose();
			}
		}

		public static List<QueueDocumentMessage> GetDocumentProductionRequestsCompiled(int intQty, string[] strDbConnections)
		{
			List<QueueDocumentMessage> list = null;
			try
			{
				list = new List<QueueDocumentMessage>(intQty);
				DataSet dataSet = new DataSet("GetDocumentProductionRequestsCompiled");
				foreach (string current in strDbConnections)
				{
					dataSet.Merge(ExecProcGetDocumentProductionRequests(intQty, current));
				}
				if (dataSet.Tables.Count > 0)
				{
					DataRow[] array = dataSet.Tables[0].Select("DocQueue_ID > 0", "Priority ASC");
					if (array.Length > 0)
					{
						int num = 0;
						int num2 = checked(Math.Min(intQty, array.Length) - 1);
						for (int i = num; i <= num2; i = checked(i + 1))
						{
							QueueDocumentMessage queueDocumentMessage = (QueueDocumentMessage)GenericFunctions.DeSerialiseObjectFromBinary((byte[])array[i]["DocQueueObject"]);
							queueDocumentMessage.DocQueueID = Conversions.ToInteger(array[i]["DocQueue_ID"]);
							list.Add(queueDocumentMessage);
						}
					}
				}
				return list;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
		}

		public static DataSet ExecProcSubmitDocumentProductionResponse(QueueDocumentMessage DocQueueObject, string strStatus, string strDbConnection)
		{
			SqlConnection sqlConnection = new SqlConnection(strDbConnection);
			SqlCommand sqlCommand = new SqlCommand("SubmitDocumentProductionResponse", sqlConnection);
			DataSet dataSet = new DataSet("SubmitDocumentProductionResponse");
			sqlCommand.CommandType = CommandType.StoredProcedure;
			SqlParameter sqlParameter = sqlCommand.Parameters.Add("@DocQueue_ID", SqlDbType.Int);
			sqlParameter.Value = DocQueueObject.DocQueueID;
			sqlParameter = sqlCommand.Parameters.Add("@DocQueueObject", SqlDbType.VarBinary);
			sqlParameter.Value = GenericFunctions.SerialiseObjectToBinary(DocQueueObject);
			sqlParameter = sqlCommand.Parameters.Add("@Status", SqlDbType.NVarChar);
			sqlParameter.Value = strStatus;
			try
			{
				sqlConnection.Open();
				sqlCommand.ExecuteNonQuery();
				return dataSet;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				throw ex2;
			}
			finally
			{
				sqlCommand.Dispose();
				sqlConnection.Close();
				sqlConnection.Dispose();
			}
		}

		public static DataSet ExecProcGetDocumentProductionRequests(int intQty, string strDbConnection)
		{
			SqlConnection sqlConnection = new SqlConnection(strDbConnection);
			SqlCommand selectCommand = new SqlCommand("GetDocumentProductionRequests", sqlConnection);
			SqlDataAdapter sqlDataAdapter = new SqlDataAdapter(selectCommand);
			DataSet dataSet = new DataSet("GetDocumentProductionRequests");
			selectCommand.CommandType = CommandType.StoredProcedure;
			SqlParameter sqlParameter = selectCommand.Parameters.Add("@Qty", SqlDbType.Int);
			sqlParameter.Value = intQty;
			try
			{
				sqlConnection.Open();
				sqlDataAdapter.Fill(dataSet, "GetDocumentProductionRequests");
			}
			catch (SqlException ex)
			{
				ProjectData.SetProjectError(ex);
				SqlException ex2 = ex;
				ProjectData.ClearProjectError();
			}
			catch (Exception ex3)
			{
				ProjectData.SetProjectError(ex3);
				Exception ex4 = ex3;
				throw ex4;
			}
			finally
			{
				selectCommand.Dispose();
				sqlDataAdapter.Dispose();
				sqlConnection.Close();
				sqlConnection.Dispose();
			}
			return dataSet;
		}
	}
}
namespace callatro.workQ.ConfigurationLoader.My
{
	[GeneratedCode("MyTemplate", "10.0.0.0")]
	[EditorBrowsable(EditorBrowsableState.Never)]
	internal class MyApplication : ApplicationBase
	{
		[DebuggerNonUserCode]
		public MyApplication()
		{
		}
	}
	[GeneratedCode("MyTemplate", "10.0.0.0")]
	[EditorBrowsable(EditorBrowsableState.Never)]
	internal class MyComputer : Microsoft.VisualBasic.Devices.Computer
	{
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DebuggerHidden]
		public MyComputer()
		{
		}
	}
}
namespace callatro.workQ.ConfigurationLoader.My.Resources
{
	[StandardModule]
	[GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
	[DebuggerNonUserCode]
	[HideModuleName]
	internal sealed class Resources
	{
		private static ResourceManager resourceMan;

		private static CultureInfo resourceCulture;

		[EditorBrowsable(EditorBrowsableState.Advanced)]
		internal static ResourceManager ResourceManager
		{
			get
			{
				if (object.ReferenceEquals(resourceMan, null))
				{
					ResourceManager resourceManager = new ResourceManager("callatro.workQ.ConfigurationLoader.Resources", typeof(global::callatro.workQ.ConfigurationLoader.My.Resources.Resources).Assembly);
					resourceMan = resourceManager;
				}
				return resourceMan;
			}
		}

		[EditorBrowsable(EditorBrowsableState.Advanced)]
		internal static CultureInfo Culture
		{
			get
			{
				return resourceCulture;
			}
			set
			{
				resourceCulture = value;
			}
		}
	}
}
