/*
 * Declares ProtectionDomain on MarshalByRefObject with two public constructor overloads, a
 * protected one, accessors and implies. Every body throws System.Exception with the
 * configuration-error message, and no member uses another's result.
 */
using java.security;
using System;

namespace java.security
{
	public class ProtectionDomain : MarshalByRefObject
	{
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		/// <summary>
		/// The four-argument constructor throws whatever it is given, null arguments included.
		/// </summary>
		public ProtectionDomain(java.security.CodeSource param1, java.security.PermissionCollection param2, java.lang.ClassLoader param3, java.security.Principal[] param4)
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		/// <summary>
		/// This overload does not chain to the four-argument one through this(...). It throws on
		/// its own.
		/// </summary>
		public ProtectionDomain(java.security.CodeSource param1, java.security.PermissionCollection param2)
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		protected ProtectionDomain()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.lang.ClassLoader getClassLoader() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.security.CodeSource getCodeSource() { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// This accessor throws rather than returning the collection passed to a constructor, since
		/// no constructor stores it.
		/// </summary>
		public java.security.PermissionCollection getPermissions() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.security.Principal[] getPrincipals() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool implies(java.security.Permission param1) { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
