/*
 * Calls Example.Main with a base address and checks its printed lines: the first test needs a
 * server answering on localhost port 8089, while the second expects nothing to answer on port 9.
 */
using System;
using System.IO;
using Xunit;

namespace CSharp.Tests
{
    public class ExampleTests
    {
        // Runs the program as it runs from the console: its output captured, Enter on its input.
        static string[] Run(string baseAddress)
        {
            var output = new StringWriter();
            Console.SetOut(output);
            Console.SetIn(new StringReader(Environment.NewLine));
            Example.Main(new[] { baseAddress });
            // Each element is one printed line, in the order it was printed.
            return output.ToString().Split(Environment.NewLine);
        }

        [Fact]
        public void PostsTheMessageAndPrintsTheReply()
        {
            var lines = Run("http://localhost:8089/apis/rest/silver/");
            Assert.Equal("True", lines[0]);
            Assert.Contains("\"strTo\":\"55550100\"", lines[1]);
            Assert.Contains("\"strType\":\"SMS\"", lines[1]);
        }

        [Fact]
        public void ReportsAnUnreachableServerWithoutThrowing()
        {
            var lines = Run("http://localhost:9/apis/rest/silver/");
            // An exception escaping Main would fail this test.
            Assert.Equal("False", lines[0]);
        }
    }
}
