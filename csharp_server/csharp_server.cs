/*
 * Runs a .NET Remoting host whose Factory hands out and changes objects for remote callers.
 * Serializable classes travel to the caller as copies, while MarshalByRefObject subclasses stay in
 * this process and are used through proxies. Main loads the remoting setup from a config file and
 * keeps the process running until ENTER.
 */
using System;

namespace csharp_server {
    [Serializable]
    public class ClassByValueBase {
        public string name;
        public int number;
        /// <summary>
        /// showClassByValue reads acbv.c directly, so a null here makes that call throw.
        /// </summary>
        public AnotherClassByValue acbv;
    }

    [Serializable]
    public class AnotherClassByValue: ClassByValueBase {
        public char c;
    }

    public class ClassByReference: MarshalByRefObject, ClassByReferenceInterface {
        string _name;

        public string name {
            get {
                return _name;
            }
            set {
                _name = value;
            }
        }

        public ClassByReference(String name) {
            this.name = name;
        }

        public string helloWorld() {
            return "Hello, " + name;
        }
    }

    public interface ClassByReferenceInterface {
        string helloWorld();
    }

    [Serializable]
    public class ClassByValue: ClassByValueBase {
    }

    public class Factory : MarshalByRefObject {
        public ClassByReferenceInterface createClassByReference(String newValue) {
            return new ClassByReference(newValue);
        }

        public void modifyClassByReference(ClassByReference cbr, String newValue) {
            cbr.name = newValue;
            return;
        }

        public void modifyClassByReferenceArray(ClassByReference[] cbr) {
            for (int i = 0; i < cbr.Length; i++) {
                // Prefixes each name in place, so "a" becomes "[modified] a".
                cbr[i].name = "[modified] " + cbr[i].name;
            }
            return;
        }

        public ClassByValueBase createClassByValue() {
            // The caller receives a copy with name null, number 0 and acbv null.
            return new ClassByValue();
        }

        public String helloWorld() {
            return "Hello World from the Factory";
        }

        public String showClassByValue(ClassByValueBase cbv) {
            return cbv + " has contents: " + cbv.name + ", " + cbv.number + ", and " + cbv.acbv.c;
        }

        public String throwCustomException() {
            throw new CustomException("charp_server sample custom exception");
        }
    }

    class Server {
        [STAThread]
        static void Main(string[] args) {
            // Remoting setup comes from this file, which is resolved against the working
            // directory.
            System.Runtime.Remoting.RemotingConfiguration.Configure("remoting_tcp.config");
            System.Console.WriteLine("Host is ready to process remote messages.");
            System.Console.WriteLine("Press ENTER to exit");
            // Blocking here keeps the host, and so its remote objects, alive.
            System.Console.ReadLine();
        }
    }
}
