namespace com.ixrivik.janet.GenService {
	using System;
	using System.Diagnostics;
	using System.Reflection;


	/// <summary>
	/// The Windows service GenService does not have a console and cannot
	/// throw an exception to show the user what happened. We need to, as gracefully
	/// as possible, write status, warning and error notice to the Windows
	/// event log. The event log is accessed through the .NET Framework.
	/// </summary>
	public class AssemblyAccess {
		private static String serviceName = "GenService";

		public static void ReportInfo(String message) {
			EventLog.WriteEntry(serviceName, message,EventLogEntryType.Information,0);
		}

		public static void ReportWarning(String message) {
			EventLog.WriteEntry(serviceName, message,EventLogEntryType.Warning,0);
		}

		public static void ReportError(String message) {
			EventLog.WriteEntry(serviceName, message,EventLogEntryType.Error,0);
		}


		public static String GetAssemblyVersion() {
			String RetVal = "(unknown)";

			//Get version number for this assembly
			AssemblyInformationalVersionAttribute Attr = 
				(AssemblyInformationalVersionAttribute) 
				Attribute.GetCustomAttribute(Assembly.GetExecutingAssembly(),
				typeof(AssemblyInformationalVersionAttribute));

			if (Attr != null) {
				RetVal = Attr.InformationalVersion;
			}

			return RetVal;
		}

	} //end class 
} //end namespace
