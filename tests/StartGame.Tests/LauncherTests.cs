using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using LitJson;
using Xunit;

namespace StartGame.Tests
{
    /// <summary>
    /// Runs the launcher with mono against the stand-ins that stubs/launcher/build.sh builds into a
    /// new folder for each test (it needs gcc and python3; the client-files test also Xvfb and
    /// xdotool). One class, so the launchers never run side by side.
    /// </summary>
    public class LauncherTests
    {
        const string Cmdline = "naraka&#@$$(%#$"; // what the launcher hands the game
        static readonly string Stubs = FindStubs();
        readonly int port = FreePort();

        static string FindStubs()
        {
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            while (!File.Exists(Path.Combine(dir, "stubs/launcher/build.sh")))
                dir = Path.GetDirectoryName(dir.TrimEnd('/'));
            return Path.Combine(dir, "stubs/launcher");
        }

        static int FreePort()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            int port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            return port;
        }

        static Process Start(string file, string args, bool readOutput = false)
        {
            return Process.Start(new ProcessStartInfo(file, args) { UseShellExecute = false, RedirectStandardOutput = readOutput });
        }

        static void Kill(int pid)
        {
            try { Process.GetProcessById(pid).Kill(); } catch (ArgumentException) { } catch (InvalidOperationException) { }
        }

        /// <summary>The stand-ins in a new folder, with the launcher's exe and LitJson in program/.</summary>
        string Lay(string platform)
        {
            string dir = Path.Combine(Path.GetTempPath(), "launcher-test-" + Guid.NewGuid().ToString("N"));
            var build = Start("sh", $"{Stubs}/build.sh {dir} {port} {platform}");
            build.WaitForExit();
            Assert.Equal(0, build.ExitCode);
            foreach (var asm in new[] { typeof(VersionInfo).Assembly, typeof(JsonMapper).Assembly })
                File.Copy(asm.Location, Path.Combine(dir, "program", Path.GetFileName(asm.Location)));
            return dir;
        }

        /// <summary>
        /// Serves random.txt as rate (none when null), runs the launcher until its output matches
        /// done or poll, asked each second, gives false, and then ends, by process id, the launcher,
        /// the game stand-in and the server.
        /// </summary>
        string RunLauncher(string dir, string rate, string done, Func<bool> poll = null)
        {
            var output = new StringBuilder();
            var pids = new List<int>();
            try
            {
                if (rate != null)
                {
                    File.WriteAllText(Path.Combine(dir, "www/base/game/pc/random.txt"), rate);
                    pids.Add(Start("python3", $"-m http.server --bind 127.0.0.1 {port} --directory {dir}/www").Id);
                    for (int i = 0; i < 100 && !Listening(); i++) Thread.Sleep(100);
                }
                var launcher = new Process { StartInfo = new ProcessStartInfo("mono", $"{dir}/program/GameLauncher.exe") { UseShellExecute = false, RedirectStandardOutput = true } };
                launcher.OutputDataReceived += (s, e) => { lock (output) output.AppendLine(e.Data); };
                launcher.Start();
                pids.Add(launcher.Id);
                launcher.BeginOutputReadLine();
                for (int i = 0; i < 60 && !Regex.IsMatch(Text(output), done); i++)
                {
                    Thread.Sleep(1000);
                    if (poll != null && !poll()) break;
                }
                return Text(output);
            }
            finally
            {
                foreach (Match m in Regex.Matches(Text(output), @"game stand-in pid (\d+)"))
                    pids.Insert(0, int.Parse(m.Groups[1].Value));
                pids.ForEach(Kill);
                Directory.Delete(dir, true);
            }
        }

        static string Text(StringBuilder output)
        {
            lock (output) return output.ToString();
        }

        bool Listening()
        {
            try { new TcpClient("127.0.0.1", port).Close(); return true; } catch (SocketException) { return false; }
        }

        [Fact]
        public void Rate100LaunchesTheGameThroughTheInterfaceLibrary()
        {
            string output = RunLauncher(Lay("pc"), "[100]", @"game stand-in pid \d+ args:");
            Assert.Contains($"randomUrl>>=========http://127.0.0.1:{port}/base/game/pc/random.txt", output);
            Assert.Matches("interface stand-in SendData cmd 0: .*\"cmdline\":\"" + Regex.Escape(Cmdline) + "\"", output);
            Assert.Matches(@"game stand-in pid \d+ args: \[" + Regex.Escape(Cmdline) + @"\]", output);
        }

        [Fact]
        public void Rate0LaunchesTheGameDirectly()
        {
            string output = RunLauncher(Lay("pc"), "[0]", @"game stand-in pid \d+ args:");
            Assert.DoesNotContain("interface stand-in", output);
            Assert.Matches(@"game stand-in pid \d+ args: \[" + Regex.Escape(Cmdline) + @"\]", output);
        }

        [Fact]
        public void GetHttpResponseWaitsItsTimeoutInSeconds()
        {
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            // The server answers 300 ms after the request, well within the default 5 s.
            System.Threading.Tasks.Task.Run(() =>
            {
                using (var client = listener.AcceptTcpClient())
                {
                    var stream = client.GetStream();
                    stream.Read(new byte[4096], 0, 4096);
                    Thread.Sleep(300);
                    byte[] answer = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK\r\nContent-Length: 2\r\n\r\nok");
                    stream.Write(answer, 0, answer.Length);
                }
            });
            try
            {
                var get = typeof(VersionInfo).Assembly.GetType("StartGame.Program").GetMethod("GetHttpResponse");
                Assert.Equal("ok", get.Invoke(null, new object[] { $"http://127.0.0.1:{port}/random.txt", 5 }));
            }
            finally
            {
                listener.Stop();
            }
        }

        [Fact]
        public void MissingClientFileStartsTheRepairTool()
        {
            var xvfb = Start("Xvfb", "-displayfd 1", readOutput: true);
            string display = Environment.GetEnvironmentVariable("DISPLAY");
            try
            {
                Environment.SetEnvironmentVariable("DISPLAY", ":" + xvfb.StandardOutput.ReadLine());
                // The launcher asks with a message box before it starts the tool: answer OK. Under
                // mono that box, the launcher's first WinForms call and made on a thread-pool thread,
                // now and then never appears (mono's XplatUI fails to open the display there), so a
                // launcher with no "Tip" window 15 s after its start is ended and run again on a fresh
                // layout, three runs at most.
                string output = null;
                bool tipSeen = false;
                for (int run = 0; run < 3 && !tipSeen; run++)
                {
                    string dir = Lay("zenvalor");
                    Directory.CreateDirectory(Path.Combine(dir, "tool/cache/l22"));
                    File.WriteAllText(Path.Combine(dir, "tool/cache/l22/data.xml"),
                        "<Root><file><item path=\"program/GameLauncher.exe\" md5=\"0\"/><item path=\"program/data/missing.bin\" md5=\"0\"/></file></Root>");
                    int seconds = 0;
                    output = RunLauncher(dir, null, @"repair tool stand-in args:", () =>
                    {
                        var answer = Start("xdotool", "search --name ^Tip$ windowfocus --sync key Return");
                        tipSeen |= answer.WaitForExit(10000) && answer.ExitCode == 0;
                        return tipSeen || ++seconds < 15;
                    });
                }
                Assert.Contains("program/data/missing.bin", output);
                Assert.Contains("repair tool stand-in args: [--url=http://loot-hoarder/ui/l22html/main.html]", output);
            }
            finally
            {
                Environment.SetEnvironmentVariable("DISPLAY", display);
                Kill(xvfb.Id);
            }
        }
    }
}
