/*
 * Declares Certificate as a MarshalByRefObject implementing java.io.Serializable, with type,
 * encoding, public-key and verify members. Each body, including the protected constructor, throws
 * System.Exception with the configuration-error message.
 */
using System;
using java.security;
using java.security.cert;

namespace java.security.cert
{
	public class Certificate : MarshalByRefObject, java.io.Serializable
	{
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		protected Certificate()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public string getType() { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// verify returns void, so the exception is the only outcome. Callers cannot tell a passed
		/// check from this throw by a return value.
		/// </summary>
		public void verify(java.security.PublicKey param1) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The overload taking a string argument throws the same way, before using either argument.
		/// </summary>
		public void verify(java.security.PublicKey param1, string param2) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The call throws before any byte[] exists, so it never returns null or an empty array.
		/// </summary>
		public byte[] getEncoded() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.security.PublicKey getPublicKey() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
