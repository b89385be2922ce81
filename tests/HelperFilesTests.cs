/*
 * Checks GenService's XmlParser and HelperFiles in this process: the parser turns a Proxy
 * description into an assembly name, output folder, version and JavaClass list with fields,
 * constructors, methods and interfaces, and HelperFiles writes remoting_tcp.config,
 * remoting_http.config and README_Ja.NET.txt into a folder. The configs are compared only by their
 * activated lines.
 */
using System.Collections;
using System.IO;
using System.Linq;
using com.ixrivik.janet.GenService;
using Xunit;

namespace Tests
{
    public class HelperFilesTests
    {
        /// <summary>
        /// Keeps the lines holding "&lt;activated", trimmed, in file order, so indentation and all
        /// other lines are ignored.
        /// </summary>
        static string[] ActivatedTypes(string file)
        {
            return File.ReadAllLines(file).Where(l => l.Contains("<activated")).Select(l => l.Trim()).ToArray();
        }

        [Fact]
        public void WritesTheConfigsAndReadmeForAParsedDescription()
        {
            // A fresh folder, so files from an earlier run cannot satisfy the asserts.
            string dir = Parts.TempDirectory();
            var parser = new XmlParser();
            parser.Parse("<Proxy><AssemblyName>Shop.dll</AssemblyName><OutputDirectory>" + dir + "</OutputDirectory>" +
                         "<Class><Name>Cart</Name><PackageName>shop</PackageName></Class></Proxy>");

            HelperFiles.createRemotingFile(parser.OutputDirectory, parser.AssemblyName, parser.Classes);
            HelperFiles.writeReadme(parser.OutputDirectory);

            // The type is the package, a dot and the class, then the assembly name without ".dll":
            // "shop.Cart, Shop".
            Assert.Equal(new[] { "<activated type=\"shop.Cart, Shop\"/>" }, ActivatedTypes(Path.Combine(dir, "remoting_tcp.config")));
            Assert.Contains("<channel ref=\"http\">", File.ReadAllText(Path.Combine(dir, "remoting_http.config")));
            Assert.Contains("remoting_tcp.config", File.ReadAllText(Path.Combine(dir, "README_Ja.NET.txt")));
        }

        [Fact]
        public void LeavesOutListenersAndValuesAndNamesAClassWithoutPackageBare()
        {
            string dir = Parts.TempDirectory();
            var classes = new ArrayList {
                new JavaClass { Name = "Listener", PackageName = "shop", IsEventListener = true },
                new JavaClass { Name = "Item", PackageName = "shop", IsPassByValue = true },
                new JavaClass { Name = "Bare" },
                new JavaClass { Name = "Cart", PackageName = "shop" },
            };

            // Of the four classes only Bare and Cart are expected, in list order: the listener and
            // the pass-by-value class are left out, and Bare, having no package, gets no dot
            // prefix.
            HelperFiles.createRemotingFile(dir, "Shop.dll", classes);

            var expected = new[] { "<activated type=\"Bare, Shop\"/>", "<activated type=\"shop.Cart, Shop\"/>" };
            Assert.Equal(expected, ActivatedTypes(Path.Combine(dir, "remoting_tcp.config")));
            // Both configs must list the same activated types.
            Assert.Equal(expected, ActivatedTypes(Path.Combine(dir, "remoting_http.config")));
        }
    }

    public class XmlParserTests
    {
        [Fact]
        public void ReadsEachMemberWithItsOwnReader()
        {
            var parser = new XmlParser();
            // The IsAbstract element comes after the Interface and must still be read.
            parser.Parse("<Proxy><Class><Name>Cart</Name><PackageName>shop</PackageName>" +
                         "<Field><Name>total</Name><Type>int</Type><Value></Value></Field>" +
                         "<Field><Name>max</Name><Type>int</Type><Value>9</Value><IsStatic>true</IsStatic></Field>" +
                         "<Constructor><Access>public</Access><Parameter><Type>java.lang.String</Type></Parameter></Constructor>" +
                         "<Method><Name>add</Name><ReturnType>void</ReturnType><IsStatic>True</IsStatic><Parameter><Type>int</Type></Parameter></Method>" +
                         "<Interface><Type>java.io.Serializable</Type></Interface><IsAbstract>true</IsAbstract>" +
                         "</Class></Proxy>");

            var cart = (JavaClass)parser.Classes.Cast<JavaClass>().Single();
            Assert.Equal("Cart", cart.Name);
            Assert.True(cart.IsAbstract);
            var fields = cart.Fields.Cast<JavaField>().ToArray();
            Assert.Equal(new[] { "total", "max" }, fields.Select(f => f.Name));
            // An empty Value element must give null rather than an empty string.
            Assert.Null(fields[0].Value);
            Assert.Equal("9", fields[1].Value);
            Assert.True(fields[1].IsStatic);
            var ctor = (JavaConstructor)cart.Constructors[0];
            Assert.Equal("java.lang.String", ((JavaParameter)ctor.Parameters[0]).TypeName);
            var method = (JavaMethod)cart.Methods[0];
            Assert.Equal("add", method.Name);
            Assert.Equal("int", ((JavaParameter)method.Parameters[0]).TypeName);
            // The method's IsStatic holds "True", and the test expects false for it, while the
            // field's "true" gives true.
            Assert.False(method.IsStatic);
            Assert.Equal("java.io.Serializable", ((JavaInterface)cart.Interfaces[0]).TypeName);
        }

        [Fact]
        public void ALaterTopLevelElementWins()
        {
            var parser = new XmlParser();
            // The later AssemblyName must replace the first, while Version, given once, is kept.
            parser.Parse("<Proxy><AssemblyName>Old.dll</AssemblyName><Version>1</Version><AssemblyName>New.dll</AssemblyName></Proxy>");

            Assert.Equal("New.dll", parser.AssemblyName);
            Assert.Equal("1", parser.Version);
        }
    }
}
