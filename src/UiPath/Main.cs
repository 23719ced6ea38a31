using System;
using System.Activities;

namespace Hello_World
{
    // The project's Main.xaml workflow, compiled.
    public sealed class Main : Activity
    {
        protected override void Execute() => Console.WriteLine("Hello World");
    }
}
