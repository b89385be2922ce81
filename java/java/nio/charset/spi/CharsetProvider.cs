/*
 * Declares CharsetProvider on MarshalByRefObject. Its protected constructor, charsetForName and
 * charsets each throw System.Exception with the configuration-error message.
 */
using System;

namespace java.nio.charset.spi
{
    public class CharsetProvider : MarshalByRefObject
    {
        private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
        protected CharsetProvider()
        {
            throw new Exception(ProxyCalledExceptionMsg);
      }
      /// <summary>
      /// The throw comes before any lookup, so no name, including null, ever yields a Charset or
      /// null.
      /// </summary>
      public java.nio.charset.Charset charsetForName(string param1) { throw new Exception(ProxyCalledExceptionMsg); }
      public java.util.Iterator charsets() { throw new Exception(ProxyCalledExceptionMsg); }
    }
}
