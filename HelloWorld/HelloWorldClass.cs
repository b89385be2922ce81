/*
 * Returns a greeting naming the constructor's value; MarshalByRefObject lets callers reach
 * instances by reference across application domains.
 */
using System;

namespace HelloWorld
{
    public class HelloWorldClass : MarshalByRefObject
    {
        private string name;

        public HelloWorldClass(string name)
        {
            this.name=name;
        }

        public string getMessage()
        {
            // A null name concatenates as empty text, so the result ends with "from ".
            return "Hello World, from "+name;
        }
    }
}
