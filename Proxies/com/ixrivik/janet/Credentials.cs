/*
 * Holds a username and password pair that, when placed in the remoting CallContext, travels with
 * outgoing remote calls because it implements ILogicalThreadAffinative.
 */
using System.Runtime.Remoting.Messaging;
using System;

namespace com.ixrivik.janet {
    /// <summary>
    /// Serialization is needed for the object to be marshaled across the remoting boundary.
    /// </summary>
    [Serializable]
    public class Credentials : ILogicalThreadAffinative {
        public String password;
        public String username;

        public System.String getPassword() {
            return password;
        }


        public void setPassword(System.String param) {
            password = param;
        }


        public System.String getUsername() {
            return username;
        }


        public void setUsername(System.String param) {
            username = param;
        }

    }
}
