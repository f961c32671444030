/*
 * Writes a service configuration file and a service definition file into the running program's
 * folder, clears the loader's static caches, and then checks that settings and endpoint ports are
 * looked up by name. Dispose deletes both files and clears the caches again. This gives each test
 * the same files and no values left behind by another test.
 */
using System;
using System.IO;
using Microsoft.VisualBasic.ApplicationServices;
using Xunit;
using Loader = callatro.workQ.ConfigurationLoader.ConfigurationLoader;

// Settings and endpoint ports read from the .cscfg and .csdef next to the running program
// (outside an Azure role).
public class ConfigurationLoaderTests : IDisposable
{
	/// <summary>
	/// Full paths of the two files written by the constructor, kept so Dispose can delete the same
	/// files.
	/// </summary>
	private readonly string _cscfg;
	private readonly string _csdef;

	public ConfigurationLoaderTests()
	{
		// The folder ConfigurationLoader searches: My.Application.Info.DirectoryPath.
		string strDir = new ApplicationBase().Info.DirectoryPath;
		_cscfg = Path.Combine(strDir, "G1Test.cscfg");
		_csdef = Path.Combine(strDir, "G1Test.csdef");
		// Declares two settings under the Worker role, and the first test expects their values
		// back exactly as written.
		File.WriteAllText(_cscfg,
			"<?xml version=\"1.0\"?>\n" +
			"<ServiceConfiguration serviceName=\"workQ\" xmlns=\"http://schemas.microsoft.com/ServiceHosting/2008/10/ServiceConfiguration\">\n" +
			"  <Role name=\"Worker\">\n" +
			"    <ConfigurationSettings>\n" +
			"      <Setting name=\"LicenceDBConnection\" value=\"Server=db;Database=Licences\" />\n" +
			"      <Setting name=\"QueueBatchSize\" value=\"20\" />\n" +
			"    </ConfigurationSettings>\n" +
			"  </Role>\n" +
			"</ServiceConfiguration>\n");
		// Declares one input endpoint and one internal endpoint, so the port lookup is checked
		// against both kinds of element.
		File.WriteAllText(_csdef,
			"<?xml version=\"1.0\"?>\n" +
			"<ServiceDefinition name=\"workQ\" xmlns=\"http://schemas.microsoft.com/ServiceHosting/2008/10/ServiceDefinition\">\n" +
			"  <WorkerRole name=\"Worker\">\n" +
			"    <Endpoints>\n" +
			"      <InputEndpoint name=\"Licence\" protocol=\"tcp\" port=\"6091\" />\n" +
			"      <InternalEndpoint name=\"Semaphore\" protocol=\"tcp\" port=\"6092\" />\n" +
			"    </Endpoints>\n" +
			"  </WorkerRole>\n" +
			"</ServiceDefinition>\n");
		// The caches are static, so they are cleared after the files are written and before any
		// test looks a value up.
		Loader.ConfigurationDictionary = null;
		Loader.EndpointPorts = null;
	}

	public void Dispose()
	{
		// The caches and files are shared by every instance of this class, so they are removed
		// after each test as well as set up before it.
		File.Delete(_cscfg);
		File.Delete(_csdef);
		Loader.ConfigurationDictionary = null;
		Loader.EndpointPorts = null;
	}

	[Fact]
	public void SettingsComeFromTheCscfgAndAMissingNameGivesEmpty()
	{
		Assert.Equal("Server=db;Database=Licences", Loader.GetConfigurationSettingValue("LicenceDBConnection"));
		Assert.Equal("20", Loader.GetConfigurationSettingValue("QueueBatchSize"));
		// A name that is not in the file gives the empty string, not null or an exception.
		Assert.Equal("", Loader.GetConfigurationSettingValue("NoSuchSetting"));
	}

	[Fact]
	public void EndpointPortsComeFromTheCsdefAndAMissingNameGivesEmpty()
	{
		Assert.Equal("6091", Loader.GetEndpointPort("Licence"));
		Assert.Equal("6092", Loader.GetEndpointPort("Semaphore"));
		// An unknown endpoint name also gives the empty string.
		Assert.Equal("", Loader.GetEndpointPort("NoSuchEndpoint"));
	}
}
