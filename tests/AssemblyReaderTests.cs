/*
 * Runs AssemblyReader.exe as a separate process on a DLL compiled from a small C# source, parses
 * its output as XML and checks how each type, member, parameter and by-reference flag is
 * described. The second test checks what the reader prints for an empty argument, with an event
 * log path that is a file, and for a file that is not an assembly.
 */
using System.CodeDom.Compiler;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using Microsoft.CSharp;
using Xunit;

namespace Tests
{
    public class AssemblyReaderTests
    {
        /// <summary>
        /// Each sample type feeds one check: Square has a private field, a property, an int
        /// constructor, a double method and an interface, the two errors derive from Exception, and
        /// Handle is a MarshalByRefObject whose method takes and returns a Handle.
        /// </summary>
        const string Source = @"
using System;
using System.Collections.Generic;
namespace Sample {
  public interface IShape { double Area(); }
  public class Square : IShape {
    private int side;
    public string Label { get { return ""sq""; } set { } }
    public Square(int side) { this.side = side; }
    public double Area() { return side * side; }
    public IEnumerable<int> Sides() { yield return side; }
  }
  public class FirstError : Exception { }
  public class SecondError : Exception { }
  public class Handle : MarshalByRefObject { public Handle Next(Handle h, string s) { return h; } }
}";

        /// <summary>
        /// The DLL always goes to the same temp path, so each call replaces the last one;
        /// CompilerResults.Errors also holds warnings, so a warning fails the test too.
        /// </summary>
        static string Compile()
        {
            string path = Path.Combine(Path.GetTempPath(), "AssemblyReaderSample.dll");
            var options = new CompilerParameters { OutputAssembly = path };
            CompilerResults results = new CSharpCodeProvider().CompileAssemblyFromSource(options, Source);
            Assert.Empty(results.Errors);
            return path;
        }

        /// <summary>
        /// The argument is one command-line string, which is why callers wrap a path in quotes.
        /// </summary>
        static string Read(string argument, string eventLog = null)
        {
            return Parts.Run("AssemblyReader", "AssemblyReader.exe", argument, eventLog: eventLog);
        }

        [Fact]
        public void DescribesEachTypeAndWritesAFrameworkBaseOnce()
        {
            // ToDictionary throws on a repeated id, so System.Exception written once for each
            // error would fail here.
            XElement assembly = XDocument.Parse(Read("\"" + Compile() + "\"")).Root;
            var types = assembly.Elements("Type").ToDictionary(t => (string)t.Attribute("id"));

            Assert.Equal("AssemblyReaderSample", (string)assembly.Element("Name"));
            // The five sample types in source order, then System.Exception, the base that both
            // errors share.
            Assert.Equal(new[] { "Sample.IShape", "Sample.Square", "Sample.FirstError", "Sample.SecondError", "Sample.Handle", "System.Exception" },
                         types.Keys.ToArray());

            XElement square = types["Sample.Square"];
            Assert.Equal("System.Object", (string)square.Element("BaseType"));
            Assert.Equal("side", (string)square.Element("Field").Element("Name"));
            Assert.Equal("Label", (string)square.Element("Property").Element("Name"));
            XElement ctor = square.Element("Constructor");
            Assert.Equal("Square", (string)ctor.Element("Name"));
            Assert.Equal("System.Int32", (string)ctor.Element("Parameter").Element("Type"));
            Assert.Contains(square.Elements("Method"), m => (string)m.Element("Name") == "Area" && (string)m.Element("ReturnType") == "System.Double");
            Assert.Equal("Sample.IShape", (string)square.Element("Interface").Element("Name"));

            Assert.Equal("true", (string)types["Sample.FirstError"].Element("IsException"));
            Assert.Equal("System.Exception", (string)types["Sample.SecondError"].Element("BaseType"));
            // For Next(Handle h, string s), the Handle return and first parameter are marked by
            // reference and the string is not.
            XElement next = types["Sample.Handle"].Elements("Method").Single(m => (string)m.Element("Name") == "Next");
            Assert.Equal("true", (string)next.Element("IsReturnObjectByRef"));
            Assert.Equal(new[] { "true", "false" }, next.Elements("Parameter").Select(p => (string)p.Element("IsObjectByRef")));
        }

        [Fact]
        public void PrintsTheErrorForNoArgumentOrNoAssembly()
        {
            Assert.Equal("Index was outside the bounds of the array.", Read(""));
            // An event log that cannot be written to does not hide the error.
            string unwritableLog = Path.Combine(Path.GetTempPath(), "not-a-folder.txt");
            File.WriteAllText(unwritableLog, "");
            Assert.Equal("Index was outside the bounds of the array.", Read("", unwritableLog));
            string text = Path.Combine(Path.GetTempPath(), "not-an-assembly.txt");
            File.WriteAllText(text, "plain text");
            // No exact message is expected for plain text: any non-empty output without an
            // Assembly element passes.
            string error = Read("\"" + text + "\"");
            Assert.NotEmpty(error);
            Assert.DoesNotContain("<Assembly", error);
        }
    }
}
