// Stand-in for the Small Basic library, which no registry serves: only the members that
// src/Learning calls, working on the console.
using System;
using System.Threading;

namespace Microsoft.SmallBasic.Library
{
    public struct Primitive
    {
        private string text;

        public static implicit operator Primitive(string text) => new Primitive { text = text };

        /// <summary>
        /// Always joins the two texts, so "1" + "2" gives "12" in this stub, unlike Small Basic,
        /// which adds two primitives that both hold numbers and gives 3.
        /// </summary>
        public static Primitive operator +(Primitive left, Primitive right) => left.text + right.text;

        public override string ToString() => text;
    }

    public static class TextWindow
    {
        private static bool visible; // written to or read from

        public static Primitive BackgroundColor { set => Console.BackgroundColor = Color(value); }

        public static Primitive ForegroundColor { set => Console.ForegroundColor = Color(value); }

        private static ConsoleColor Color(Primitive name) => (ConsoleColor)Enum.Parse(typeof(ConsoleColor), name.ToString(), true);

        public static void WriteLine(Primitive data)
        {
            visible = true;
            Console.WriteLine(data);
        }

        public static Primitive Read()
        {
            visible = true;
            return Console.ReadLine();
        }

        public static void Pause()
        {
            WriteLine("Press any key to continue...");
            Console.ReadKey(true);
        }

        public static void PauseIfVisible()
        {
            if (visible) Pause();
        }
    }

    public static class Program
    {
        public static void Delay(double milliseconds) => Thread.Sleep(TimeSpan.FromMilliseconds(milliseconds));
    }
}

namespace Microsoft.SmallBasic.Library.Internal
{
    public static class SmallBasicApplication
    {
        private static ConsoleColor background, foreground;

        public static void BeginProgram()
        {
            background = Console.BackgroundColor;
            foreground = Console.ForegroundColor;
        }

        public static void EndProgram()
        {
            Console.BackgroundColor = background;
            Console.ForegroundColor = foreground;
        }
    }
}
