/*
 * Declares FieldPosition on MarshalByRefObject with field and begin/end index accessors. Every
 * constructor and method throws System.Exception with the configuration-error message, so no index
 * value is ever held or returned.
 */
using java.text;
using System;

namespace java.text
{
	public class FieldPosition : MarshalByRefObject
	{
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		/// <summary>
		/// This public constructor throws for any int, so new FieldPosition(0) compiles but fails.
		/// </summary>
		public FieldPosition(int param1)
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		protected FieldPosition()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public int getField() { throw new Exception(ProxyCalledExceptionMsg); }
		public int getEndIndex() { throw new Exception(ProxyCalledExceptionMsg); }
		public int getBeginIndex() { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The setter throws before storing anything, so a later getBeginIndex still throws and
		/// never reflects this value.
		/// </summary>
		public void setBeginIndex(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public void setEndIndex(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
