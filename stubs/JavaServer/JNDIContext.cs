// Stand-in for the Java side's naming service: the homes of the beans, bound by JNDI name.
using System;
using System.Collections;
using JavaServer;

namespace com.ixrivik.janet
{
    public class JNDIContext : Bean
    {
        static readonly Hashtable bindings = new Hashtable {
            { "java:comp/env/ejb/hellojanet", new HelloJanetHomeBean() },
            { "cd/CDCollection", new CDCollectionHomeBean() },
            { "examples/AccountHome", new AccountHomeBean() },
        };
        readonly Hashtable properties = new Hashtable();

        public void setProperty(string param1, string param2)
        {
            properties[param1] = param2;
        }

        public Object Lookup(string param1, string param2)
        {
            Object home = bindings[param2];
            if (home == null) {
                // An unbound name gives ArgumentException here, unlike JNDI lookup, which throws
                // NameNotFoundException.
                throw new ArgumentException(param2 + " is not bound");
            }
            return home;
        }
    }
}
