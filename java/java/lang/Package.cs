/*
 * Declares the package-description type as a MarshalByRefObject whose protected constructor and
 * every method throw the configuration-error message. It exposes name, sealing, compatibility and
 * implementation or specification metadata. Instances come only through members such as
 * Class.getPackage, which throw as well.
 */
namespace java.lang
{
    /// <summary>
    /// No other class here derives from this one, and its own protected constructor throws, so
    /// nothing in these files can create an instance of it.
    /// </summary>
    public class Package : System.MarshalByRefObject
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        // *** Constructors ***
        
        protected Package() { throw new System.Exception(ProxyCalledExceptionMsg); }


        // *** Methods ***
        
        public int hashCode() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string getName() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string toString() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// getPackage and getPackages are instance methods here, so they need a Package reference
        /// before they can be called.
        /// </summary>
        public Package getPackage(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public Package[] getPackages() { throw new System.Exception(ProxyCalledExceptionMsg); }        
        public bool  isSealed() { throw new System.Exception(ProxyCalledExceptionMsg); }
        /// <summary>
        /// The URL overload of isSealed takes a java.net.URL. Both overloads throw the same message
        /// whichever one is picked.
        /// </summary>
        public bool  isSealed(java.net.URL param1) { throw new System.Exception(ProxyCalledExceptionMsg); }        
        /// <summary>
        /// The version string passed in is never read, because the body throws first.
        /// </summary>
        public bool  isCompatibleWith(string param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getImplementationTitle() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getImplementationVendor() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getImplementationVersion() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getSpecificationTitle() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getSpecificationVendor() { throw new System.Exception(ProxyCalledExceptionMsg); }
        public string  getSpecificationVersion() { throw new System.Exception(ProxyCalledExceptionMsg); }
        
    }
}
