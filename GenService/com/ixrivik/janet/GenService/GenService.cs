namespace com.ixrivik.janet.GenService
{
	using System;
	using System.ComponentModel;
	using System.Net;
	using System.Net.Sockets;
	using System.Collections;
	using System.Runtime.Remoting.Channels;
	using System.Runtime.Remoting.Channels.Tcp;
	using System.Runtime.Remoting;
	using System.Threading;
	using System.Text;
	using System.ServiceProcess;
	using System.Configuration.Install;
	using Microsoft.Win32;

	public class MultiCastRegServer
	{
		static MultiCastRegServer()
		{
			m_bIsRunning = false;
			m_mainThread = new Thread(new ThreadStart(MainThreadProc));
			m_cs = new Mutex();
		}

		// Can't create an instance of this object
		private MultiCastRegServer()
		{
		}

		public static bool IsRunning()
		{
			m_cs.WaitOne();
			bool ret = m_bIsRunning;
			m_cs.ReleaseMutex();
			return ret;
		}

		public static void StartMulticastRegServer()
		{
			m_cs.WaitOne();

			if(m_bIsRunning == false)
			{
				m_mainThread.Start();
				m_bIsRunning = true;
			}

			m_cs.ReleaseMutex();
		}

		public static void StopMulticastRegServer()
		{
			m_cs.WaitOne();

			if(m_bIsRunning == true)
			{
				m_mainThread.Abort();
				m_bIsRunning = false;
			}

			m_cs.ReleaseMutex();
		}


		private static void MainThreadProc()
		{
			// Create a byte array to store the Socket data 
			byte[] receivebuffer = new byte[1024];

			try
			{
				// Create a multicast socket
				mcastSocket = new Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp);

				// Bind the socket
				IPEndPoint localIpEndpoint = new IPEndPoint(IPAddress.Any, MC_PORT);
				mcastSocket.Bind(localIpEndpoint);

				// subscribe to the multicast address
				IPAddress mcastAddress = IPAddress.Parse(MC_ADDR);
				mcastSocket.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.AddMembership, 
					new MulticastOption(mcastAddress, IPAddress.Any));

				//We only use 7 bit ASCII encoding, so create an instance of ASCIIEncoding class
				ASCIIEncoding ascii_encoding = new ASCIIEncoding();
				
				while(true)
				{
					// receive the udp broadcast
					mcastSocket.Receive(receivebuffer);

					// Initialize Random object from the clock, so that servers wait for different times
					Random ran_gen = new Random();

					String incoming_mcast = ascii_encoding.GetString(receivebuffer, 0, receivebuffer.Length);

					// check if it's the correct message
					if(incoming_mcast.StartsWith("GenService_Query_Request"))
					{
						// sleep to decrease network traffic.  (if you're an Ethernet guru, then this probably makes no sense.)
						Thread.Sleep(ran_gen.Next(200));

						// Queue the work.  No multicast spoofing protection has been implemented,
						// if you want to avoid the DOS attacks then add some sort of Authenticator to the REQUEST and check it here
						ThreadPool.QueueUserWorkItem(new WaitCallback(WorkerSendThread));
					}
				}

			}
			catch(ThreadAbortException)
			{
			}
			catch(Exception e)
			{
				// the listener has stopped: say why, and no longer report it running
				m_bIsRunning = false;
				AssemblyAccess.ReportError("Multicast listener stopped: " + e.Message);
			}
			finally
			{
				mcastSocket.Close();
			}
		}


		private static void WorkerSendThread(Object notUsed)
		{
			ASCIIEncoding ascii_encoding = new ASCIIEncoding();

			String sendMessage = "GenService_Query_Response*";

			Socket s = new Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp);


				// connect to the multicast address
			IPAddress mcastAddress = IPAddress.Parse(MC_ADDR);
            s.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.AddMembership,
                       new MulticastOption(mcastAddress));
	
				// Set the Time To Live (TTL) to 2
			s.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.MulticastTimeToLive, 2); 

				// Create the endpoint 
			IPEndPoint ipep = new IPEndPoint(mcastAddress, MC_PORT);

			s.Connect(ipep);
			
			// get the IP and URI
			TcpChannel chan = (TcpChannel)ChannelServices.GetChannel("JaNet_GenService");
			IChannelDataStore channel_data = (IChannelDataStore)chan.ChannelData;

			String []uris = channel_data.ChannelUris;
			String longUrl = uris[0];

			int index = longUrl.IndexOf(":");
			String tmpString = longUrl.Substring(index+1);
			index = tmpString.IndexOf(":");
			tmpString = tmpString.Substring(index+1);
									
			String localHost = System.Net.Dns.GetHostName();

			sendMessage = sendMessage + "tcp://" + localHost + ":" + tmpString + "/GenService";
			Byte[] sendbuf = ascii_encoding.GetBytes(sendMessage);
		
			// send the message and clean up
			s.Send(sendbuf, sendbuf.Length, 0);
			s.Close();

		}
		
		static private Socket mcastSocket;
		private static Thread m_mainThread;
			
		private static bool m_bIsRunning;
		private static Mutex m_cs;

		// various static variables that should be tweaked!
		private const string MC_ADDR = "235.1.1.2"; 
		private const int MC_PORT = 1367;
	}


	//
	// Add Installer
	//
	[RunInstallerAttribute(true)]
	public class ProjectInstaller : System.Configuration.Install.Installer
	{
		private ServiceProcessInstaller serviceProcessInstaller1;
		private ServiceInstaller serviceInstaller1;

		public ProjectInstaller()
		{
			// This call is required by the Designer.
			InitializeComponent();
		}
		private void InitializeComponent()
		{
			this.serviceProcessInstaller1 = new ServiceProcessInstaller();
			this.serviceInstaller1 = new ServiceInstaller();
			// 
			// serviceProcessInstaller1
			// 
			this.serviceProcessInstaller1.Account = ServiceAccount.LocalSystem;
			this.serviceProcessInstaller1.Password = "";
			this.serviceProcessInstaller1.Username = null;
			this.serviceProcessInstaller1.AfterInstall += new InstallEventHandler(serviceProcessInstaller1_AfterInstall);
			// 
			// serviceInstaller1
			// 
			this.serviceInstaller1.DisplayName = "Ja.NET GenService";
			this.serviceInstaller1.ServiceName = "GenService";
			this.serviceInstaller1.StartType = ServiceStartMode.Automatic;
			this.serviceInstaller1.AfterInstall += new InstallEventHandler(serviceInstaller1_AfterInstall);
			// 
			// ProjectInstaller
			// 
			this.Installers.AddRange(new System.Configuration.Install.Installer[] {
																					  this.serviceProcessInstaller1,
																					  this.serviceInstaller1});
		}

		private void serviceInstaller1_AfterInstall(object sender, InstallEventArgs e)
		{
			ServiceController serviceController = new ServiceController("GenService");
			serviceController.Start();		
		}

		private void serviceProcessInstaller1_AfterInstall(object sender, InstallEventArgs e)
		{

		}


	}

	//
	// The service class
	//
	public class GenService : ServiceBase
	{
// private/protected members *************************************************

		// Required designer variable.
		private System.ComponentModel.Container components = null;

// public members ************************************************************

		public GenService()
		{
			// Required methods for designer support
			InitializeComponent();
		}

		private static void Main(string[] args)
		{
			if(args.Length > 0 && args[0].Equals("debug_janet"))
			{
				Console.Write("Starting GenService as a Debug Application\r\n");

				// if run in debug mode, we want to be able to specify a different configure file
				// for testing; without one, GenService.config in the working folder
				RemotingConfiguration.Configure(args.Length > 1 ? args[1] : "GenService.config");

				// HACK: for some reason on windows 2000, we have to explicitly tell the socket
				// to start listening to multicast udp packets
				MultiCastRegServer.StartMulticastRegServer();

				// spin here until we're told to exit
				while(true)
				{
					Thread.Sleep(2000);
				}
			}
			else
			{
				ServiceBase[] ServicesArray;

				ServicesArray = new ServiceBase[] { new GenService() }; 
				ServiceBase.Run(ServicesArray);
			}
		}
			
		/// Set up all the machinery necessary for this service to work.
		private void InitializeComponent()
		{
			this.ServiceName = "GenService";
		}

		/// Performs shutdown activity for this service.
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		/// This function is called when the Windows SCM sends a start command
		protected override void OnStart(string[] args)
		{
			// The default configuration file is in the same folder where
			// the executable is.  If the args param has a file name, then we'll use
			// that instead.

			if(args.Length > 0)
			{
				RemotingConfiguration.Configure(args[0]);
			}
			else
			{
				RemotingConfiguration.Configure(getConfigFilename());
			}

			// HACK: for some reason on windows 2000, we have to explicitly tell the socket
			// to start listening to multicast udp packets
			MultiCastRegServer.StartMulticastRegServer();
		} 
		
		/// This function is called when the Windows SCM sends a stop command
		protected override void OnStop()
		{
			MultiCastRegServer.StopMulticastRegServer();
		} 

// private members ***********************************************************

		private string getConfigFilename()
		{
			// default
			string configFile = "GenService.config";

			RegistryKey RK = Registry.LocalMachine;
			RK = RK.OpenSubKey("SYSTEM\\CurrentControlSet\\Services\\"+ServiceName);
			Object tmp = null;
			if(RK != null)
			{
				tmp = RK.GetValue("ImagePath");
				RK.Close();
			}
			if(tmp != null)
			{
				// installers may put the path in quotes
				String ImagePath = tmp.ToString().TrimStart('"');

				// find the last directory separator to strip off the executable name
				int lastChar = ImagePath.LastIndexOf(System.IO.Path.DirectorySeparatorChar);
			
				if(lastChar > 0)
				{
					configFile = ImagePath.Substring(0, lastChar+1) + configFile;
				
				}
			}

			// report the version
			AssemblyAccess.ReportInfo(@"GenService version " + AssemblyAccess.GetAssemblyVersion());
			AssemblyAccess.ReportInfo(@"Using configuration: " + configFile);

			return configFile;
		}
	}
}
