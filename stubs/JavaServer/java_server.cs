// Stand-in for the Java side's java_server objects, under the full names that Proxies.dll carries.
extern alias proxies;

using System;
using System.Runtime.Remoting;
using JavaServer;
using Message = proxies::java_server.Message;
using MyEventListener = proxies::java_server.MyEventListener;

namespace java_server
{
    public class Messenger : Bean
    {
        public event MyEventListener.onMessage onMessageEvent;

        public void notifyListeners(Message param1)
        {
            MyEventListener.onMessage listeners = onMessageEvent;
            if (listeners != null) {
                foreach (MyEventListener.onMessage listener in listeners.GetInvocationList()) {
                    listener(param1);
                }
            }
        }
    }

    public class Factory : Bean
    {
        public string helloWorld()
        {
            return "Hello World from the Java Factory";
        }

        public Object getObject(string param1)
        {
            if (param1 == "Marshal-By-Ref") {
                return new ClassByReference();
            }
            if (param1 == "Marshal-By-Val") {
                return new proxies::java_server.ClassByValue { type = "a Java object passed by value" };
            }
            throw new ArgumentException("No object for " + param1);
        }

        public void throwCustomException()
        {
            throw new proxies::java_server.CustomException("Java server sample custom exception");
        }
    }

    /// <summary>Returned by reference: its ObjRef names Proxies' ClassByReference, the type that clients cast to.</summary>
    public class ClassByReference : Bean
    {
        public string helloWorld()
        {
            return "Hello World from a Java object passed by reference";
        }

        public override ObjRef CreateObjRef(Type requestedType)
        {
            return base.CreateObjRef(typeof(proxies::java_server.ClassByReference));
        }
    }
}
