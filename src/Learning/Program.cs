/*
 * Runs a short scripted conversation in a red Small Basic text window. It prints lines, waits for
 * key presses and timed delays, reads the user's name, and echoes it in two closing lines, all
 * between the begin and end program calls.
 */
using System.Linq;
using Microsoft.SmallBasic.Library;
using Microsoft.SmallBasic.Library.Internal;

namespace Learning
{
    internal class Program
    {
        private static Primitive name;

        static void Main(string[] args)
        {
            SmallBasicApplication.BeginProgram();
            TextWindow.BackgroundColor = "Red";
            TextWindow.ForegroundColor = "Black";
            TextWindow.WriteLine("Why am I on, it's not time yet?!");
            TextWindow.Pause();
            Program.Delay(1000);
            TextWindow.WriteLine("Hi, I'm David... Not short for anything top-secret if you were wondering.");
            TextWindow.Pause();
            Program.Delay(1000);
            TextWindow.WriteLine("What should I call you, friend?");
            TextWindow.Pause();
            // Blocks until the user enters a line; both closing messages reuse the stored value.
            name = TextWindow.Read();
            Program.Delay(2000);
            TextWindow.WriteLine("I’ve always hated people named " + name + " but you... Seem... Different.");
            Program.Delay(2000);
            TextWindow.WriteLine("Yeah… " + name + " You’re not from around here are you?");
            TextWindow.PauseIfVisible();
            SmallBasicApplication.EndProgram();
        }

        private static void Delay(double milliseconds)
        {
            // The full namespace is needed because this class's own name, Program, would otherwise
            // hide the library class.
            Microsoft.SmallBasic.Library.Program.Delay(milliseconds);
        }
    }
}
