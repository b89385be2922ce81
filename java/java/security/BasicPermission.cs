/*
 * Declares a named-permission base type derived from Permission. Its constructors and
 * overridden-looking members all throw the configuration-error message.
 */
using System;

namespace java.security
{
    /// <summary>
    /// Here the using System directive makes Exception mean System.Exception, so the thrown type
    /// matches the other files.
    /// </summary>
    public class BasicPermission : Permission, java.io.Serializable
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        
        // *** Constructors ***
        
        public BasicPermission(string param1) { throw new Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The public constructors and the protected one each implicitly call Permission() first,
        /// which throws its message before these bodies run.
        /// </summary>
        public BasicPermission(string param1, string param2) { throw new Exception(ProxyCalledExceptionMsg); }
        protected BasicPermission() { throw new Exception(ProxyCalledExceptionMsg); }
        
        
        // *** Methods ***
        
        public int hashCode() { throw new Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// These members are declared without override or new. They hide Permission's members of
        /// the same name, so the call is bound by the reference's declared type. Either version
        /// throws the same message.
        /// </summary>
        public bool  equals(object param1) { throw new Exception(ProxyCalledExceptionMsg); }
        public string getActions() { throw new Exception(ProxyCalledExceptionMsg); }
        public bool  implies(Permission param1) { throw new Exception(ProxyCalledExceptionMsg); }        
        public PermissionCollection  newPermissionCollection() { throw new Exception(ProxyCalledExceptionMsg); }
        
    }
}
