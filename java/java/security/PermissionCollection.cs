/*
 * Declares PermissionCollection as a MarshalByRefObject implementing java.io.Serializable, with
 * add, elements, implies and read-only methods. Every body throws System.Exception with the
 * configuration-error message.
 */
using java.security;
using java.util;
using java.io;
using System;

namespace java.security
{
	public class PermissionCollection : MarshalByRefObject, java.io.Serializable
	{
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		/// <summary>
		/// The constructor is public, so new PermissionCollection() compiles but throws.
		/// </summary>
		public PermissionCollection()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The @ leaves the name as plain add. The method throws before storing anything, so
		/// setReadOnly has no effect to guard.
		/// </summary>
		public void @add(Permission param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.util.Enumeration elements() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool implies(java.security.Permission param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public void setReadOnly() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool isReadOnly() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
