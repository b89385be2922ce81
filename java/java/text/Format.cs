/*
 * Declares Format as a MarshalByRefObject implementing java.io.Serializable and
 * java.lang.Cloneable, with format, character-iterator and parseObject overloads. Each body throws
 * System.Exception with the configuration-error message.
 */
using java.text;
using System;

namespace java.text
{
	public class Format : MarshalByRefObject, java.io.Serializable, java.lang.Cloneable
	{
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		/// <summary>
		/// The constructor is public, so new Format() compiles but always throws.
		/// </summary>
		public Format()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		/// <summary>
		/// clone throws instead of returning a copy, so implementing Cloneable gives no working
		/// clone here.
		/// </summary>
		public object clone() { throw new Exception(ProxyCalledExceptionMsg); }
		public string format(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The three-argument overload throws before touching the StringBuffer, so the buffer
		/// passed in is left unchanged.
		/// </summary>
		public java.lang.StringBuffer format(object param1, java.lang.StringBuffer param2, java.text.FieldPosition param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.text.AttributedCharacterIterator formatToCharacterIterator(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public object parseObject(string param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public object parseObject(string param1, java.text.ParsePosition param2) { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
