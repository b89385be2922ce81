/*
 * Declares java.nio.IntBuffer as a class deriving from Buffer and implementing
 * java.lang.Comparable, listing the int-buffer signatures. Each constructor and method body throws
 * System.Exception with the configuration-error message, so no value is ever returned. The message
 * is the only state, and no member calls another. Every path ends at the first member reached.
 */
using java.nio;
using System;

namespace java.nio
{
    public class IntBuffer : Buffer, java.lang.Comparable
	{
		/// <summary>
		/// Instance initializers run before the constructor body, so the message is in place when
		/// IntBuffer() throws.
		/// </summary>
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		protected IntBuffer()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public int compareTo(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer put(java.nio.IntBuffer param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer put(int[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// put(3, 7) binds to this two-int overload, and put(7) binds to put(int) below. Because
		/// both parameters are int, swapping the arguments still compiles.
		/// </summary>
		public java.nio.IntBuffer put(int param1, int param2) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer put(int[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer put(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer @get(int[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public int @get() { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// get(4) binds here and get() binds to the overload above. Both are chosen at compile
		/// time, then throw at run time.
		/// </summary>
		public int @get(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer @get(int[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer wrap(int[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer wrap(int[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer allocate(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The call throws before any array is returned, so it gives neither null nor an empty
		/// int[].
		/// </summary>
		public int[] array() { throw new Exception(ProxyCalledExceptionMsg); }
		public int arrayOffset() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool hasArray() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer duplicate() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer asReadOnlyBuffer() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer compact() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool isDirect() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ByteOrder order() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.IntBuffer slice() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
