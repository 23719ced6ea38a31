/*
 * Checks that Main.xaml maps to a new Hello_World.Main on each call, that main.xaml maps to
 * nothing, and that invoking the workflow writes one Hello World line to the redirected console.
 */
using System;
using System.Activities;
using System.IO;
using static UiPath.MapFilePathToActivity_93063903935340c8aab522ec692cb083;
using Xunit;

namespace Tests
{
    public class WorkflowTests
    {
        [Fact]
        public void MainXamlAloneMapsToANewMainThatWritesHelloWorld()
        {
            var workflow = MapFilePathToActivity("Main.xaml");
            Assert.IsType<Hello_World.Main>(workflow);
            Assert.NotSame(workflow, MapFilePathToActivity("Main.xaml"));
            Assert.Null(MapFilePathToActivity("main.xaml"));
            var output = new StringWriter();
            Console.SetOut(output);
            WorkflowInvoker.Invoke(workflow);
            Assert.Equal("Hello World" + Environment.NewLine, output.ToString());
        }
    }
}
