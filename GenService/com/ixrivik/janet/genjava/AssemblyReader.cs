namespace com.ixrivik.janet.genjava {
	using System;
	using System.Diagnostics;
	using Microsoft.Win32;

	/// <summary>
	/// .NET remoting invocation to read assemblies for
	/// Ixrivik Remote Server
	/// </summary>
	public class AssemblyReader : System.MarshalByRefObject {
		public AssemblyReader() {}

		/// <summary>
		/// Check to see connection is solid
		/// </summary>
		/// <param name="pingValue">string to echo back</param>
		/// <returns>echo of pingValue</returns>
		public String Ping(String pingValue) {
			return pingValue;
		}

		private static int MaxWaitMS = 60000;
		private static String ReaderEXEName = "AssemblyReader.exe";
		private static String ServiceName   = "GenService";

		/// <summary>
		/// Return a string (XML doc) for the assembly (fqName)
		/// </summary>
		/// <param name="assemblyFileName">fully qualified filename of the given assembly.  This is the primary remoting call</param>
		/// <returns>an XML document that represents the assembly</returns>
		public String Get(String assemblyFileName) {

			//We spawn a process to do this -- not safe to load the remote
			//assembly in the same address space

			//First, find the path to the Reader EXE
			String readerPath = getReaderPath();

			//Spawn the reader in its own process
			Process assemblyReader = new Process();
			assemblyReader.StartInfo.FileName = readerPath;
			assemblyReader.StartInfo.Arguments = assemblyFileName == null ? null : "\"" + assemblyFileName.Replace("\"", "") + "\"";
			assemblyReader.StartInfo.WindowStyle = ProcessWindowStyle.Hidden;
			assemblyReader.StartInfo.UseShellExecute = false;
			assemblyReader.StartInfo.RedirectStandardOutput = true;
			assemblyReader.Start();
			assemblyReader.Refresh();

			//Wait until the child process is finished up to 1 minute, else stop it
			System.Threading.Tasks.Task<String> output = assemblyReader.StandardOutput.ReadToEndAsync();
			if (!assemblyReader.WaitForExit(MaxWaitMS)) {
				assemblyReader.Kill();
			}
			String RetVal = output.Result;
			assemblyReader.Dispose();
			return RetVal;
		}

		private String getReaderPath() {
			String RetVal=null;
			//Get the path to the GenService assembly
			Microsoft.Win32.RegistryKey regLM = Microsoft.Win32.Registry.LocalMachine;
			regLM = regLM.OpenSubKey(@"SYSTEM\CurrentControlSet\Services\"+ServiceName);
			Object keyValue = null;
			if (regLM != null) {
				keyValue = regLM.GetValue("ImagePath");
				regLM.Close();
			}
			if (keyValue !=null) {
				//We got back the Literal Windows ServiceName, which installers may put in quotes
				String strKeyValue = keyValue.ToString().TrimStart('"');
				//Remove the Window Service EXE name, returning the Bin folder. Then add our reader name
				int i = strKeyValue.LastIndexOf(System.IO.Path.DirectorySeparatorChar);
				if (i>0) {
					RetVal = strKeyValue.Substring(0,i+1) + ReaderEXEName;
				}
			}
			return RetVal;
		}
	}
}
