/*
 * Declares CodeSource as a MarshalByRefObject implementing java.io.Serializable, offering a URL
 * and Certificate[] constructor, accessors, equality and implies. Each constructor and method
 * throws System.Exception with the configuration-error message.
 */
using java.net;
using java.security;
using java.security.cert;
using System;

namespace java.security
{
	public class CodeSource : MarshalByRefObject, java.io.Serializable
	{
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		/// <summary>
		/// This constructor is public, so new CodeSource(url, certs) compiles for any arguments but
		/// always throws at run time.
		/// </summary>
		public CodeSource(java.net.URL param1, java.security.cert.Certificate[] param2) 
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		protected CodeSource()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.security.cert.Certificate[] getCertificates() { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The throw happens before any comparison, so this gives neither true nor false.
		/// </summary>
		public bool implies(java.security.CodeSource param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.net.URL getLocation() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
