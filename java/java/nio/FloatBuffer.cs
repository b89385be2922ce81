/*
 * Declares java.nio.FloatBuffer as a class deriving from Buffer and implementing
 * java.lang.Comparable, with the float-buffer method signatures for .NET callers to compile
 * against. Each body, the protected constructor included, throws System.Exception with the
 * configuration-error message and returns nothing. The message field is the only state, and no
 * member depends on another. Any call order therefore fails at its first member call.
 */
using java.nio;
using System;

namespace java.nio
{
    public class FloatBuffer : Buffer, java.lang.Comparable
	{
		/// <summary>
		/// This field is set by its initializer before any constructor body runs, which lets the
		/// throw in FloatBuffer() read it.
		/// </summary>
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		protected FloatBuffer()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public int compareTo(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer put(java.nio.FloatBuffer param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer put(float[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer put(int param1, float param2) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer put(float[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// A double argument does not convert implicitly to float, so put(1.5) matches no overload
		/// here and fails to compile. Callers pass 1.5f instead.
		/// </summary>
		public java.nio.FloatBuffer put(float param1) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// This Java-style equals stands beside Object.Equals rather than overriding it, so .NET
		/// collections and Object.Equals never call it.
		/// </summary>
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer @get(float[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public float @get() { throw new Exception(ProxyCalledExceptionMsg); }
		public float @get(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer @get(float[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer wrap(float[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer wrap(float[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer allocate(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public float[] array() { throw new Exception(ProxyCalledExceptionMsg); }
		public int arrayOffset() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool hasArray() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer duplicate() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer asReadOnlyBuffer() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer compact() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool isDirect() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ByteOrder order() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.FloatBuffer slice() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
