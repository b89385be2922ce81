/*
 * Declares the class-loading type as a MarshalByRefObject whose protected constructor and every
 * method throw the shared configuration-error message. It exposes loading, resource lookup and
 * assertion-status settings, all by signature only. Results link to Class and the java.net and
 * java.util types, so a call chain such as loadClass then getResource fails at its first step.
 */
namespace java.lang
{
    /// <summary>
    /// The only constructor is protected and throws, so a direct instance cannot be created by
    /// calling the constructor.
    /// </summary>
    public class ClassLoader : System.MarshalByRefObject
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        // *** Constructors ***
        
        protected ClassLoader() { throw new System.Exception(ProxyCalledExceptionMsg); }


        // *** Methods ***
        
        public Class  loadClass(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        
        /// <summary>
        /// This is declared as an instance member, so reaching it needs an existing ClassLoader
        /// reference.
        /// </summary>
        public ClassLoader getSystemClassLoader() { throw new System.Exception(ProxyCalledExceptionMsg); }

        public java.net.URL  getResource(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public java.io.InputStream  getResourceAsStream(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public java.net.URL  getSystemResource(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public java.io.InputStream  getSystemResourceAsStream(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public void  clearAssertionStatus() { throw new System.Exception(ProxyCalledExceptionMsg); }

        public ClassLoader  getParent() { throw new System.Exception(ProxyCalledExceptionMsg); }

        /// <summary>
        /// The resource-enumeration methods return java.util.Enumeration but throw before producing
        /// one, so callers never iterate.
        /// </summary>
        public java.util.Enumeration getResources(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public java.util.Enumeration getSystemResources(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }

        /// <summary>
        /// The three assertion-status setters are void and throw, so no setting is stored and no
        /// order among them matters.
        /// </summary>
        public void setClassAssertionStatus(string param1, bool param2) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public void  setDefaultAssertionStatus(bool param1) { throw new System.Exception(ProxyCalledExceptionMsg); }

        public void setPackageAssertionStatus(string param1, bool param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        
    }
}
