/*
 * Declares a runtime permission type on top of BasicPermission with three constructors, each
 * throwing the configuration-error message.
 */
using java.security;

namespace java.lang
{
    /// <summary>
    /// C# runs the base constructor first. The one-string constructor implicitly calls the
    /// parameterless BasicPermission(), which implicitly calls Permission(), and that throws
    /// Permission's copy of the message before this body runs.
    /// </summary>
    public class RuntimePermission : BasicPermission
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        
        // *** Constructors ***
        
        public RuntimePermission(string param1, string param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public RuntimePermission(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        protected RuntimePermission() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        
    }
}
