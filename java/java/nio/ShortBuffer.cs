/*
 * Declares java.nio.ShortBuffer as a class deriving from Buffer and implementing
 * java.lang.Comparable, carrying the short-buffer signatures. Each constructor and method body
 * throws System.Exception with the configuration-error message. No data is stored beyond that
 * message, and no member calls another. Any sequence of calls fails at its first member.
 */
using java.nio;
using System;

namespace java.nio
{
	public class ShortBuffer : Buffer, java.lang.Comparable
	{
		/// <summary>
		/// The initializer runs before the constructor body, so ShortBuffer() throws with this text
		/// already set.
		/// </summary>
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		protected ShortBuffer()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public int compareTo(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer put(java.nio.ShortBuffer param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer put(short[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// An int constant within the short range converts implicitly, so put(5) binds here. An int
		/// variable instead needs an explicit (short) cast.
		/// </summary>
		public java.nio.ShortBuffer put(short param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer put(short[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// put(0, 5) compiles through the same constant conversion on its second argument, while
		/// put(0, 70000) does not.
		/// </summary>
		public java.nio.ShortBuffer put(int param1, short param2) { throw new Exception(ProxyCalledExceptionMsg); }
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer @get(short[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The @ makes the identifier plain get. The return type is short.
		/// </summary>
		public short @get() { throw new Exception(ProxyCalledExceptionMsg); }
		public short @get(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer @get(short[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer wrap(short[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer wrap(short[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer allocate(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public short[] array() { throw new Exception(ProxyCalledExceptionMsg); }
		public int arrayOffset() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool hasArray() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer duplicate() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer asReadOnlyBuffer() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer compact() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool isDirect() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ByteOrder order() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ShortBuffer slice() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
