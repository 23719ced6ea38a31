using System.Diagnostics;
using System.Text;
using System.Threading;
using Xunit;

namespace Tests
{
    // Runs a built program of the test's folder, its working folder, in a pseudo-terminal and collects what it prints.
    sealed class Terminal
    {
        public readonly Process Process;
        private readonly StringBuilder output = new StringBuilder();

        public Terminal(string program)
        {
            Process = Process.Start(new ProcessStartInfo("script", $"-qec \"mono '{program}'\" /dev/null")
            {
                UseShellExecute = false, RedirectStandardInput = true, RedirectStandardOutput = true, StandardOutputEncoding = Encoding.UTF8
            });
            Process.OutputDataReceived += (sender, line) => { lock (output) output.AppendLine(line.Data); };
            Process.BeginOutputReadLine();
        }

        public string Output { get { lock (output) return output.ToString(); } }

        // Waits up to ten seconds for the text, then lets what would follow it unasked come out.
        public void WaitFor(string text)
        {
            for (var i = 0; i < 100 && !Output.Contains(text); i++) Thread.Sleep(100);
            Assert.Contains(text, Output);
            Thread.Sleep(300);
        }

        public void Type(string keys) => Process.StandardInput.Write(keys);

        public int ExitCode()
        {
            Process.WaitForExit(10000);
            return Process.ExitCode;
        }
    }
}
