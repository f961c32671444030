// The parts of Visual Basic's My namespace that ConfigurationLoader.vb.cs uses and that the VB
// compiler would have generated for a VB project: My.MyProject.Application and My.MySettings.
using System.ComponentModel;
using System.Configuration;

namespace callatro.workQ.ConfigurationLoader.My
{
	[Microsoft.VisualBasic.HideModuleName]
	internal static class MyProject
	{
		private static MyApplication _Application;

		/// <summary>The application: Info.DirectoryPath is the folder of the running program.</summary>
		internal static MyApplication Application
		{
			get
			{
				if (_Application == null)
				{
					_Application = new MyApplication();
				}
				return _Application;
			}
		}
	}

	[EditorBrowsable(EditorBrowsableState.Advanced)]
	internal sealed partial class MySettings : ApplicationSettingsBase
	{
		private static MySettings defaultInstance = (MySettings)Synchronized(new MySettings());

		public static MySettings Default
		{
			get
			{
				return defaultInstance;
			}
		}
	}
}
