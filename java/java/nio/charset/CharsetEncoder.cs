/*
 * Declares an encoder type for turning CharBuffer input into ByteBuffer output. It has a one-shot
 * encode, a streaming encode that returns CoderResult, flush, reset, canEncode checks and
 * error-action settings, each throwing System.Exception. The protected constructor stores the
 * configuration message and always throws. Its replacement is a byte[], where the decoder's is a
 * String.
 */
namespace java.nio.charset
{
	using System;
	
	public class CharsetEncoder : MarshalByRefObject
	{
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected CharsetEncoder()
		{
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }


		// Methods
		public java.nio.ByteBuffer encode(java.nio.CharBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// The one-argument encode is declared first and this three-argument form second. Overload
		/// resolution depends only on argument count and types, not on declaration order.
		/// </summary>
		public java.nio.charset.CoderResult encode(java.nio.CharBuffer param1, java.nio.ByteBuffer param2, bool param3)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CoderResult flush(java.nio.ByteBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetEncoder reset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.Charset charset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// canEncode('a') binds to this char overload. canEncode(null) binds to the CharSequence
		/// overload, since char cannot be null.
		/// </summary>
		public bool canEncode(char param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool canEncode(java.lang.CharSequence param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetEncoder onMalformedInput(java.nio.charset.CodingErrorAction param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetEncoder onUnmappableCharacter(java.nio.charset.CodingErrorAction param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public float averageBytesPerChar()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isLegalReplacement(byte[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CodingErrorAction malformedInputAction()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public float maxBytesPerChar()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Takes a byte[] and returns the encoder for chaining. It throws before the array is
		/// stored or checked with isLegalReplacement.
		/// </summary>
		public java.nio.charset.CharsetEncoder replaceWith(byte[] param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public byte[] replacement()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CodingErrorAction unmappableCharacterAction()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}
