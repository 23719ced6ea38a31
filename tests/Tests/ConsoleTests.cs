/*
 * Runs the two built console programs in Terminal, waits for each expected line, presses a key to
 * release the next one, and requires exit code 0 at the end.
 */
using System;
using Xunit;

namespace Tests
{
    public class ConsoleTests
    {
        [Fact]
        public void GreetingPrintsALineAfterEachKeyAndEndsAfterTheLast()
        {
            var terminal = new Terminal("Hello_World.exe");
            foreach (var line in new[] { "The World has changed......", "I feel it in the water..", "I feel it in the Earth....", "I smell it in the air..." })
            {
                terminal.WaitFor(line);
                // WaitFor lets any unasked output appear first, so this passes only if the program
                // printed nothing more before waiting for the key.
                Assert.EndsWith(line + Environment.NewLine, terminal.Output);
                terminal.Type("k");
            }
            Assert.Equal(0, terminal.ExitCode());
        }

        [Fact]
        public void ConversationRepliesWithTheNameTyped()
        {
            var terminal = new Terminal("Learning.exe");
            foreach (var line in new[] { "Why am I on, it's not time yet?!", "Hi, I'm David...", "What should I call you, friend?" })
            {
                terminal.WaitFor(line);
                terminal.Type("k");
            }
            // The carriage return ends the typed name, as pressing Enter would.
            terminal.Type("Ann\r");
            terminal.WaitFor("Yeah… Ann You’re not from around here are you?");
            Assert.Contains("I’ve always hated people named Ann but you... Seem... Different.", terminal.Output);
            terminal.Type("k");
            Assert.Equal(0, terminal.ExitCode());
        }
    }
}
