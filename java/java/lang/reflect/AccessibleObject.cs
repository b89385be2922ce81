/*
 * Declares the shared base of the reflect member types. It has a protected throwing constructor
 * and accessibility getters and setters that also throw.
 */
namespace java.lang.reflect
{
    public class AccessibleObject : System.MarshalByRefObject
    {
        private string ProxyCalledExceptionMsg = 
            "Configuration error:\n" +
            "This exception is thrown by a Ja.NET-generated proxy file. \n" +
            "This method should not be invoked; it is only used at compile time.\n" +
            "Check the remoting.config file or remoting configuration.";        

        // *** Constructors ***
        
        protected AccessibleObject() { throw new System.Exception(ProxyCalledExceptionMsg); }


        // *** Methods ***
        
        public bool  isAccessible() { throw new System.Exception(ProxyCalledExceptionMsg); }        
        /// <summary>
        /// The array overload takes many members and one flag. It throws before touching the array,
        /// so a null or empty array changes nothing.
        /// </summary>
        public void  setAccessible(AccessibleObject[] param1, bool param2) { throw new System.Exception(ProxyCalledExceptionMsg); }
        public void  setAccessible(bool param1) { throw new System.Exception(ProxyCalledExceptionMsg); }
        
    }
}
