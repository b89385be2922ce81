/*
 * Declares the java.nio.DoubleBuffer type for .NET code: a class deriving from Buffer and
 * implementing java.lang.Comparable, with the signatures of the double-buffer operations. Every
 * constructor and method body only throws System.Exception carrying the shared configuration-error
 * message. No state is kept beyond that message, and no member calls another. The order of calls
 * does not matter, because the first call into any member, the constructor included, ends in that
 * throw.
 */
using java.nio;
using System;

namespace java.nio
{
	public class DoubleBuffer : Buffer, java.lang.Comparable
	{
		/// <summary>
		/// Instance field initializers run before the constructor body, so this text is already
		/// assigned when the constructor below throws with it.
		/// </summary>
		private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
		/// <summary>
		/// This constructor is protected and throws. A subclass constructor must chain here first,
		/// so it also fails before its own body runs.
		/// </summary>
		protected DoubleBuffer()
		{
			throw new Exception(ProxyCalledExceptionMsg);
		}
		/// <summary>
		/// This is a separate method from Object.GetHashCode, not an override, so .NET dictionaries
		/// and hash sets never reach it.
		/// </summary>
		public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
		public int compareTo(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer put(java.nio.DoubleBuffer param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer put(double[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer put(int param1, double param2) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer put(double[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer put(double param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public bool equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer @get(double[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		/// <summary>
		/// The @ marks a verbatim identifier, so the member's name is plain get.
		/// </summary>
		public double @get() { throw new Exception(ProxyCalledExceptionMsg); }
		public double @get(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer @get(double[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer wrap(double[] param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer wrap(double[] param1, int param2, int param3) { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer allocate(int param1) { throw new Exception(ProxyCalledExceptionMsg); }
		public double[] array() { throw new Exception(ProxyCalledExceptionMsg); }
		public int arrayOffset() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool hasArray() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer duplicate() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer asReadOnlyBuffer() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer compact() { throw new Exception(ProxyCalledExceptionMsg); }
		public bool isDirect() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.ByteOrder order() { throw new Exception(ProxyCalledExceptionMsg); }
		public java.nio.DoubleBuffer slice() { throw new Exception(ProxyCalledExceptionMsg); }
	}
}
