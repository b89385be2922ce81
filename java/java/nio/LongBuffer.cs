/*
 * Declares java.nio.LongBuffer as a class deriving from Buffer and implementing
 * java.lang.Comparable, carrying the long-buffer signatures. Every member body, including the
 * protected constructor, throws System.Exception with the configuration-error message. The only
 * state is that message field, and members do not call one another. A caller therefore stops at
 * whichever member it reaches first.
 */
using java.nio;
using System;

namespace java.nio
{
	public class LongBuffer : Buffer, java.lang.Comparable
	{
		/// <summary>
		/// The initializer fills this field before LongBuffer() runs its body, so the throw there
		/// carries the full text.
		/// </summary>
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		/// <summary>
		/// A derived class must chain to this protected constructor, so its construction fails here
		/// too.
		/// </summary>
		protected LongBuffer()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		/// <summary>
		/// This Java-style hashCode is a separate method from Object.GetHashCode, so .NET hashing
		/// ignores it.
		/// </summary>
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public int compareTo(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer put(java.nio.LongBuffer param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer put(long[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// An int argument converts implicitly to long, so put(5) binds here. put(0, 5) binds to
		/// put(int, long) below, with 5 widened to long.
		/// </summary>
		public java.nio.LongBuffer put(long param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer put(long[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer put(int param1, long param2) { throw new Exception(ProxyCalledExceptionMsg); }
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer @get(long[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public long @get() { throw new Exception(ProxyCalledExceptionMsg); }
		public long @get(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer @get(long[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer wrap(long[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer wrap(long[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer allocate(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public long[] array() { throw new Exception(ProxyCalledExceptionMsg); }
		public int arrayOffset() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool hasArray() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer duplicate() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer asReadOnlyBuffer() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer compact() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool isDirect() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ByteOrder order() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.LongBuffer slice() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
