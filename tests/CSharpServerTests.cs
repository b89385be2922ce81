/*
 * Starts csharp_server.exe once per test class on port 8086 and checks its Factory and DrameVio
 * two ways: by comparing the JavaClient stub's printed lines, and from this process, where the
 * static registration makes each new Factory or DrameVio an object activated on the server.
 * HelloWorldTests runs the README's HelloWorld example with the csharp command.
 */
using System;
using System.Diagnostics;
using System.Runtime.Remoting;
using csharp_server;
using Xunit;

namespace Tests
{
    /// <summary>Runs csharp_server from its folder, and activates its types from here as a Java client would.</summary>
    public class CSharpServerFixture : IDisposable
    {
        readonly Process server = Parts.StartServer("csharp_server", "csharp_server.exe", "", 8086);

        static CSharpServerFixture()
        {
            RemotingConfiguration.RegisterActivatedClientType(typeof(Factory), "tcp://localhost:8086");
            RemotingConfiguration.RegisterActivatedClientType(typeof(DrameVio), "tcp://localhost:8086");
        }

        /// <summary>
        /// The server is asked to stop with an empty line on its standard input and is killed after
        /// 10 seconds so the run cannot hang.
        /// </summary>
        public void Dispose()
        {
            server.StandardInput.WriteLine();
            if (!server.WaitForExit(10000)) {
                server.Kill();
            }
        }
    }

    public class CSharpServerTests : IClassFixture<CSharpServerFixture>
    {
        public CSharpServerTests(CSharpServerFixture server)
        {
        }

        [Fact]
        public void ServesAJavaClientEveryMethod()
        {
            // With "ab cd", 3 and 4: Add(int) gives 3 + 4 = 7, Add(float) 1.5 + 2 = 3.5, and x
            // stays 3, the number the DrameVio was built with.
            string output = Parts.Run("JavaClient", "JavaClient.exe", "csharp_server \"ab cd\" 3 4");

            // The array call prefixes both names, so first keeps its earlier change;
            // showClassByValue ends with 'a', taken from text[0].
            string[] expected = {
                "ReverseString: dc ba", "ReverseStringArray: cd ab", "Add(int): 7", "Add(float): 3.5", "Add(DrameVio): 7",
                "SumArray: 7", "SumObjArray: 7", "ReverseArray: 4 3", "Flip: False", "x: 3",
                "helloWorld: Hello World from the Factory", "createClassByReference: Hello, ab cd",
                "modifyClassByReference: ab cd modified",
                "modifyClassByReferenceArray: [modified] ab cd modified; [modified] second",
                "showClassByValue: csharp_server.ClassByValue has contents: ab cd, 3, and a",
                "throwCustomException: charp_server sample custom exception",
            };
            Assert.Equal(expected, output.Trim().Split(new[] { Environment.NewLine }, StringSplitOptions.None));
        }

        [Fact]
        public void ReversesArraysIncludingEmptyOnes()
        {
            var drameVio = new DrameVio();

            Assert.Equal(new[] { "c", "b", "a" }, drameVio.ReverseStringArray(new[] { "a", "b", "c" }));
            Assert.Empty(drameVio.ReverseStringArray(new string[0]));
            Assert.Equal(new[] { 3, 2, 1 }, drameVio.ReverseArray(new[] { 1, 2, 3 }));
            Assert.Empty(drameVio.ReverseArray(new int[0]));
        }

        /// <summary>
        /// Add must return a new object, leaving a and b at 2 and 5; SumObjArray gives 2 + 5 + 2 =
        /// 9, and 0 for an empty array.
        /// </summary>
        [Fact]
        public void AddsObjectsIntoNewOnesLeavingTheArgumentsAlone()
        {
            var drameVio = new DrameVio();
            DrameVio a = new DrameVio(2), b = new DrameVio(5);

            Assert.Equal(7, drameVio.Add(a, b).x);
            Assert.Equal(2, a.x);
            Assert.Equal(5, b.x);
            Assert.Equal(9, drameVio.SumObjArray(new[] { a, b, new DrameVio(2) }).x);
            Assert.Equal(0, drameVio.SumObjArray(new DrameVio[0]).x);
        }

        /// <summary>
        /// The proxies must see the server's changes: first goes "one", "uno", "[modified] uno";
        /// second only gets the prefix.
        /// </summary>
        [Fact]
        public void ModifiesTheServersObjectsByReference()
        {
            var factory = new Factory();
            var first = (ClassByReference)factory.createClassByReference("one");
            var second = (ClassByReference)factory.createClassByReference("two");

            factory.modifyClassByReference(first, "uno");
            factory.modifyClassByReferenceArray(new[] { first, second });

            Assert.Equal("[modified] uno", first.name);
            Assert.Equal("Hello, [modified] two", second.helloWorld());
        }

        [Fact]
        public void ShowsAClassByValueAndThrowsItsCustomExceptionAcrossTheChannel()
        {
            var factory = new Factory();
            ClassByValueBase value = factory.createClassByValue();
            value.name = "disc";
            value.number = 7;
            value.acbv = new AnotherClassByValue { c = 'z' };

            // IsType checks the exact type, so a bare ClassByValueBase would fail.
            Assert.IsType<ClassByValue>(value);
            Assert.Equal("csharp_server.ClassByValue has contents: disc, 7, and z", factory.showClassByValue(value));
            var e = Assert.Throws<CustomException>(() => factory.throwCustomException());
            Assert.Equal("charp_server sample custom exception", e.Message);
        }
    }

    public class HelloWorldTests
    {
        [Fact]
        public void TheReadmeExampleGreetsByName()
        {
            // Trim drops the newline that print adds.
            Assert.Equal("Hello World, from Ann", Parts.Run("HelloWorld", null, "-r:HelloWorld.dll -e 'print(new HelloWorld.HelloWorldClass(\"Ann\").getMessage());'", command: "csharp").Trim());
        }
    }
}
