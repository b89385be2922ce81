/*
 * Declares CodingErrorAction on MarshalByRefObject, the .NET remoting base for objects reached by
 * reference. Its protected constructor and its toString both throw System.Exception with the
 * configuration-error message.
 */
using System;

namespace java.nio.charset
{
    public class CodingErrorAction : MarshalByRefObject
    {
        private string ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
        protected CodingErrorAction()
        {
            throw new Exception(ProxyCalledExceptionMsg);
      }
      public string toString() { throw new Exception(ProxyCalledExceptionMsg); }
    }
}
