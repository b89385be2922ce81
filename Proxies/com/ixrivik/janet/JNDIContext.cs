/*
 * Declares a remotable context type whose constructor and both methods throw one
 * configuration-error message, so working calls depend on remoting configuration routing the type
 * to a remote object instead of these bodies.
 */
namespace com.ixrivik.janet {
	using System;
	public class JNDIContext : System.MarshalByRefObject {
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		public JNDIContext() { throw new System.Exception(ProxyCalledExceptionMsg); }
		public void setProperty(string param1, string param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
		public System.Object Lookup(string param1, string param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
	}
}
