/*
 * Declares a decoder type for turning ByteBuffer input into CharBuffer output. It has a streaming
 * decode that returns a CoderResult, a one-shot decode, flush, reset, error-action settings and
 * detection queries, each throwing System.Exception. The protected constructor stores the
 * configuration message and always throws. Setting methods such as onMalformedInput and
 * replaceWith return the decoder type, a shape that lets calls chain.
 */
namespace java.nio.charset
{
	using System;
	
	public class CharsetDecoder : MarshalByRefObject
	{
		private String ProxyCalledExceptionMsg;

		// Constructors
		protected CharsetDecoder()
		{
	        ProxyCalledExceptionMsg = "Configuration error:\n" +
		        "This exception is thrown by a Ja.NET-generated proxy file. \n" +
		        "This method should not be invoked; it is only used at compile time.\n" + 
		        "Check the remoting.config file or remoting configuration.";
   	   	    
			throw new System.Exception(ProxyCalledExceptionMsg);
	    }


		// Methods
		public java.nio.charset.CoderResult decode(java.nio.ByteBuffer param1, java.nio.CharBuffer param2, bool param3)
		{
			// The three-argument form takes source bytes, destination chars and a bool flag, and
			// returns CoderResult. decode(bytes) below binds to the one-argument overload, which
			// returns CharBuffer. Neither overload reads its arguments.
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.CharBuffer decode(java.nio.ByteBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CoderResult flush(java.nio.CharBuffer param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetDecoder reset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.Charset charset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Returns CharsetDecoder, so a chain such as
		/// d.onMalformedInput(a).onUnmappableCharacter(b) would fail at its first call.
		/// </summary>
		public java.nio.charset.CharsetDecoder onMalformedInput(java.nio.charset.CodingErrorAction param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetDecoder onUnmappableCharacter(java.nio.charset.CodingErrorAction param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CodingErrorAction malformedInputAction()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// Declared as float, but it throws instead of returning a ratio, as does
		/// averageCharsPerByte.
		/// </summary>
		public float maxCharsPerByte()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CharsetDecoder replaceWith(String param1)
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public String replacement()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public java.nio.charset.CodingErrorAction unmappableCharacterAction()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public float averageCharsPerByte()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		/// <summary>
		/// detectedCharset, isAutoDetecting and isCharsetDetected keep no flag or result, so each
		/// of them only throws.
		/// </summary>
		public java.nio.charset.Charset detectedCharset()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isAutoDetecting()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}

		public bool isCharsetDetected()
		{
			throw new System.Exception(ProxyCalledExceptionMsg);
		}
	}
}
