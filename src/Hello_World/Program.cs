/*
 * Prints four console lines in turn, pausing for a keypress after each one.
 */
using System;

namespace Hello_World
{
    class Program
    {
        static void Main(string[] args)
        {
            
            Console.WriteLine("The World has changed......");
            Console.ReadKey();
            Console.WriteLine("I feel it in the water..");
            Console.ReadKey();
            Console.WriteLine("I feel it in the Earth....");
            Console.ReadKey();
            Console.WriteLine("I smell it in the air...");
            // The last keypress wait keeps the window open before Main returns.
            Console.ReadKey();
        }
    }
}
