/*
 * Declares a byte buffer type that extends Buffer with typed get and put accessors, bulk
 * transfers, wrap and allocate, views, and byte-order members, all throwing System.Exception. Its
 * protected constructor runs only after Buffer's constructor, which throws first, so this class's
 * own message assignment is not reached on that path. Members inherited from Buffer read Buffer's
 * field, and members declared here read this class's field. Typed accessors come in pairs, one
 * without an index and one with an int index as the first parameter.
 */
namespace java.nio
{
	using System;
	
	public class ByteBuffer : Buffer, java.lang.Comparable
	{
		/// <summary>
		/// A separate field from Buffer's private field of the same name. The methods declared
		/// below read this one.
		/// </summary>
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected ByteBuffer()
		{
	        // Not reached through normal construction, because Buffer's constructor runs before
	        // this body and throws.
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }


		// Methods
		public int hashCode()
		{
			// Lowercase hashCode and equals do not override GetHashCode or Equals. Dictionary and
			// HashSet still use the inherited reference-based versions.
			throw new System.Exception(ProxyCalledExceptionMsg);
		}





		/// <summary>
		/// The parameter is System.Object, so any argument compiles, including null. The argument
		/// is never inspected, because the body throws first.
		/// </summary>
		public int compareTo(System.Object param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// getShort(int) takes an index and getShort() takes none. Every typed getter in this class
		/// follows that pairing, and both forms throw.
		/// </summary>
		public short getShort(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public short getShort()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public char getChar()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public char getChar(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int getInt(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int getInt()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public long getLong(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public long getLong()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public float getFloat()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public float getFloat(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public double getDouble()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public double getDouble(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// putShort(2, 7) needs two arguments, so it binds here. putShort(7) binds to the
		/// one-argument form through the implicit constant conversion from int to short.
		/// </summary>
		public java.nio.ByteBuffer putShort(int param1, short param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putShort(short param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// putChar('a') compiles but putChar(97) does not, because C# has no implicit conversion
		/// from an int constant to char. A cast such as (char)97 is needed.
		/// </summary>
		public java.nio.ByteBuffer putChar(char param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putChar(int param1, char param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
		public java.nio.ByteBuffer putInt(int param1, int param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putInt(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putLong(long param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putLong(int param1, long param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putFloat(float param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putFloat(int param1, float param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putDouble(int param1, double param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer putDouble(double param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// put(1) binds here because the constant 1 converts implicitly to byte and no one-argument
		/// overload takes int. put(300) does not compile, because 300 is outside the byte range
		/// 0..255.
		/// </summary>
		public java.nio.ByteBuffer put(byte param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer put(byte[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer put(java.nio.ByteBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Array, offset and length overload. None of the three arguments is range-checked, because
		/// the body throws before reading them.
		/// </summary>
		public java.nio.ByteBuffer put(byte[] param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Index first, then value: put(3, 7) resolves here, and the 7 converts to byte as a
		/// constant.
		/// </summary>
		public java.nio.ByteBuffer put(int param1, byte param2)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool equals(System.Object param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public String toString()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer get(byte[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public byte get()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public byte get(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer get(byte[] param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Declared as an instance method, so a call needs an existing ByteBuffer reference to call
		/// it on. The same holds for allocate and allocateDirect.
		/// </summary>
		public java.nio.ByteBuffer wrap(byte[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer wrap(byte[] param1, int param2, int param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer allocate(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// array returns byte[], while hasArray and arrayOffset report on it. All three throw, so
		/// no caller can reach an array through them.
		/// </summary>
		public byte[] array()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public int arrayOffset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool hasArray()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer duplicate()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer allocateDirect(int param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer asCharBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.DoubleBuffer asDoubleBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.FloatBuffer asFloatBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.IntBuffer asIntBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.LongBuffer asLongBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer asReadOnlyBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ShortBuffer asShortBuffer()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer compact()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isDirect()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteOrder order()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// order() reads the byte order, and this overload takes a ByteOrder and returns ByteBuffer
		/// so calls can chain. Both throw.
		/// </summary>
		public java.nio.ByteBuffer order(java.nio.ByteOrder param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.ByteBuffer slice()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}
