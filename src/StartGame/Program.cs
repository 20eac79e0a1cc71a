/*
 * Launches the game after a sequence of checks. Main ends any other running copy of this launcher,
 * deletes three files from the install folder, and blocks on Http. Http decodes an XOR-masked JSON
 * config, downloads a list of integers, and runs package and memory checks that may prompt the
 * user or end the process. It then starts the game executable directly, or sends a Base64 JSON
 * launch request through the Neac interface, whose callbacks either complete the hand-off or fall
 * back to a direct start. A timer ends the launcher once no game process remains.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Http;
using System.Runtime.InteropServices;
using System.Threading;
using System.Threading.Tasks;
using System.Globalization;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using System.Collections.Generic;
using LitJson;

namespace StartGame
{
    /// <summary>
    /// Static fields carry state between Http, the Neac callback and the timer. Http must run
    /// first, because it sets gamePath, cmdLine and postInfo before any start path reads them.
    /// </summary>
    class Program
    {
        /// <summary>
        /// Holds the Base64 of the JSON launch request. Http sets it before registering the
        /// callback, and CallBackFunction sends it once the start-success code arrives.
        /// </summary>
        private static string postInfo = string.Empty;
        /// <summary>
        /// Both values are set in Http before either start path runs. StartGameProcess reads them
        /// as they stand, so calling it earlier would start an empty file name.
        /// </summary>
        private static string gamePath = string.Empty;
        private static string cmdLine = string.Empty;
        /// <summary>
        /// The first element is the percentage used to choose the Neac route. When this list is
        /// empty or null, Http uses 100 instead.
        /// </summary>
        private static List<int> randomList = new List<int>();

        /// <summary>
        /// Kept in a static field so the timer stays referenced for as long as Main blocks. Its
        /// callback also needs the field to dispose it.
        /// </summary>
        private static System.Threading.Timer threadingTimer;
        /// <summary>
        /// Native code keeps a function pointer to this delegate. Storing it in a static field
        /// keeps it reachable, so the garbage collector cannot collect it while callbacks can still
        /// arrive.
        /// </summary>
        public static NeacCallback callback;

        /// <summary>
        /// Fills MEMORY_INFO with physical, page-file and virtual memory figures. Both memory
        /// checks read it.
        /// </summary>
        [DllImport("kernel32")]
        public static extern void GlobalMemoryStatus(ref MEMORY_INFO meminfo);

        [DllImport("NeacInterface.dll")]
        static extern bool SmartStartNeac();

        [DllImport("NeacInterface.dll")]
        static extern void SendData(string fileData, int length, int msgId);

        private static string epictoken = string.Empty;
        /// <summary>
        /// Maps each lower-cased relative path from the package manifest to its md5 value. Only the
        /// keys are compared against the files on disk.
        /// </summary>
        private static Dictionary<string, string> pkgFilesInfo = new Dictionary<string, string>();

        static void Main(string[] args)
        {
            // Sets the main thread's culture, so times written through ToLongTimeString use en-US
            // formatting.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("en-US");

            string curProcessName = Process.GetCurrentProcess().ProcessName;

            // Waits 120000 ms before the first tick, then ticks every 30000 ms. Creating it before
            // Http blocks lets the watchdog run while the launch is still in progress.
            threadingTimer = new System.Threading.Timer(threadingTimer_Elapsed, null, 120000, 30000);

            Process[] processes = Process.GetProcessesByName(curProcessName);


            // Matches by this process's own name and kills every other instance, leaving only the
            // current launcher running.
            if (processes.Length > 1)
            {
                for (int ip = 0; ip < processes.Length; ip++)
                {
                    if (processes[ip].Id != Process.GetCurrentProcess().Id)
                    {
                        //closing the one running
                        processes[ip].Kill();
                    }
                }
            }

            // These three paths under the install folder are deleted whenever they exist, before
            // Http runs.
            string neacClientPath = AppDomain.CurrentDomain.BaseDirectory.Replace("\\", "/") + "/NarakaBladepoint_Data/Plugins/x86_64/NeacClient.exe";
            string neacInterfacePath = AppDomain.CurrentDomain.BaseDirectory.Replace("\\", "/") + "/NarakaBladepoint_Data/Plugins/x86_64/NeacInterface.dll";
            string unityArgsPath = AppDomain.CurrentDomain.BaseDirectory.Replace("\\", "/") + "/ExtraVars.unityargs";

            if (File.Exists(neacClientPath))
            {
                File.Delete(neacClientPath);
            }
            if (File.Exists(neacInterfacePath))
            {
                File.Delete(neacInterfacePath);
            }

            if (File.Exists(unityArgsPath))
            {
                File.Delete(unityArgsPath);
            }

            // Main waits for Http, so an error in it (such as a missing config file) ends the
            // launcher with that error. This event is never set, so WaitOne keeps Main alive for the
            // timer. The process ends only through Kill.
            AutoResetEvent autoResetEvent = new AutoResetEvent(false);
            // Blocks synchronously on Http. Any exception it throws, such as a failed config read,
            // propagates out of Main.
            Http().GetAwaiter().GetResult();
            autoResetEvent.WaitOne();
        }

        /// <summary>
        /// Runs on a thread-pool thread. Once no process named NarakaBladepoint exists, it stops
        /// the timer and kills the launcher; otherwise it writes a heartbeat line with the current
        /// time.
        /// </summary>
        private static void threadingTimer_Elapsed(object state)
        {
            Process[] games = Process.GetProcessesByName("NarakaBladepoint");
            if (games == null || games.Length == 0)
            {
                threadingTimer.Dispose();
                Process.GetCurrentProcess().Kill();
            }
            else
            {
                Console.Write("\r\n-------游戏进程存活>>>" + DateTime.Now.ToLongTimeString());
            }
        }

        /// <summary>
        /// Enumerates every file under the base directory, recursively, and opens each one. It asks
        /// for at most 10 bytes from each file and returns 0 whatever is read.
        /// </summary>
        private static async Task<int> RefreshRes()
        {
            string[] dirList = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.*", SearchOption.AllDirectories);
            int resCount = 1;
            foreach (string item in dirList)
            {
                resCount++;
                FileStream fs = File.OpenRead(item);
                byte[] data = new byte[fs.Length];
                await fs.ReadAsync(data, 0, 10);
                fs.Close();
            }
            return 0;
        }

        /// <summary>
        /// GlobalMemoryStatus writes into this struct by position, so the order and size of the
        /// fields must not change.
        /// </summary>
        public struct MEMORY_INFO
        {
            public uint dwLength;
            public uint dwMemoryLoad;
            public ulong dwTotalPhys;
            public ulong dwAvailPhys;
            public ulong dwTotalPageFile;
            public ulong dwAvailPageFile;
            public ulong dwTotalVirtual;
            public ulong dwAvailVirtual;


        }

        /// <summary>
        /// 检查客户端内存是否充足
        /// </summary>
        private static void CheckMemory()
        {
            try
            {
                MEMORY_INFO memInfo = new MEMORY_INFO();
                GlobalMemoryStatus(ref memInfo);
                // Converts available bytes to whole megabytes by integer division. For example,
                // 3,500,000,000 bytes becomes 3337 MB.
                long availableMemory = Convert.ToInt64(memInfo.dwAvailPhys) / 1024 / 1024;


                string tip = "您的可用内存低于3Gb,可能会造成游戏不稳定，是否继续启动游戏?";
                string title = "提示";
                Console.Write("\r\nLanguage------->>>" + System.Globalization.CultureInfo.CurrentCulture.Name);
                // Uses the Chinese text only when the culture name is exactly zh-CN; any other
                // culture gets the English text.
                if (System.Globalization.CultureInfo.CurrentCulture.Name != "zh-CN")
                {
                    tip = "You have less than 3GB available memory. This may affect the game’s stability. Launch anyway?";
                    title = "Tip";
                }

                // The threshold is 3072 MB. At 2560 MB the prompt appears; at 3337 MB it does not.
                if (availableMemory < 1024 * 3)
                {
                    // Any answer other than OK, including closing the dialog, ends the launcher.
                    // Any exception in the check is swallowed, and startup continues.
                    if (MessageBox.Show(tip, title, MessageBoxButtons.OKCancel) != DialogResult.OK)
                    {
                        Process.GetCurrentProcess().Kill();
                    }

                }
            }
            catch
            {
                //不处理
            }
        }

        /// <summary>
        /// 检查虚拟内存
        /// </summary>
        private static void CheckVirtualMemory()
        {
            try
            {
                MEMORY_INFO memInfo = new MEMORY_INFO();
                GlobalMemoryStatus(ref memInfo);
                // Same flow as CheckMemory, except the figure is available page-file memory, also
                // converted to MB and compared against 3072.
                long availableVirtualMemory = Convert.ToInt64(memInfo.dwAvailPageFile) / 1024 / 1024;


                string tip = "您的可用虚拟内存低于3Gb,可能会造成游戏不稳定，是否继续启动游戏?";
                string title = "提示";
                Console.Write("\r\nLanguage------->>>" + System.Globalization.CultureInfo.CurrentCulture.Name);
                if (System.Globalization.CultureInfo.CurrentCulture.Name != "zh-CN")
                {
                    tip = "You have less than 3GB available virtual memory. This may affect the game’s stability. Launch anyway?";
                    title = "Tip";
                }

                if (availableVirtualMemory < 1024 * 3)
                {
                    if (MessageBox.Show(tip, title, MessageBoxButtons.OKCancel) != DialogResult.OK)
                    {
                        Process.GetCurrentProcess().Kill();
                    }

                }
            }
            catch
            {
                //不处理
            }
        }
        /// <summary>
        /// 检查客户端资源文件是否完整
        /// </summary>
        private static void CheckPkgCompleteness()
        {

            string filePath = AppDomain.CurrentDomain.BaseDirectory.Replace("\\", "/") + "../tool/cache/l22/data.xml";
            if (string.IsNullOrEmpty(filePath))
            {
                return;
            }
            if (File.Exists(filePath))
            {
                try
                {
                    string xml = File.ReadAllText(filePath);
                    XmlDocument doc = new XmlDocument();
                    doc.LoadXml(xml);
                    // Expects Root/file/item elements that each carry path and md5 attributes. A
                    // missing node or attribute throws, the empty catch absorbs it, and the
                    // entries added so far are kept.
                    XmlNodeList nodeList = doc.SelectSingleNode("Root").SelectSingleNode("file").SelectNodes("item");
                    for (int nl = 0; nl < nodeList.Count; nl++)
                    {
                        // Collapses double slashes and lower-cases the path, so it matches the
                        // same normalisation applied to local names below.
                        string relatePath = nodeList[nl].Attributes["path"].Value.Replace("//", "/").ToLower();
                        string md5 = nodeList[nl].Attributes["md5"].Value;
                        // Paths containing launchergame.exe are never checked. For duplicate
                        // paths, the first md5 wins.
                        if (!relatePath.Contains("launchergame.exe") && !pkgFilesInfo.ContainsKey(relatePath))
                        {
                            pkgFilesInfo.Add(relatePath, md5);
                        }
                    }
                }
                catch (Exception)
                {
                }

            }

            string tip = "您的客户端有损，为了更好的体验游戏，官方建议您先在启动器选择修复客户端，谢谢！";
            string title = "提示";

            Console.Write("\r\nLanguage------->>>" + System.Globalization.CultureInfo.CurrentCulture.Name);
            if (System.Globalization.CultureInfo.CurrentCulture.Name != "zh-CN")
            {
                tip = "Your game client is damaged. In order to provide you a better experience, we advise that you use the client’s repair tool to fix this. Thank you!";
                title = "Tip";
            }
            string[] dirList = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.*", SearchOption.AllDirectories);
            Dictionary<string, string>  localFiles = new Dictionary<string, string>();
            for (int dl = 0; dl < dirList.Length; dl++)
            {
                string localName = dirList[dl].Replace("\\", "/");
                // Keeps the text from the last "program/" onward. For example,
                // "D:/g/program/Data/a.bin" becomes "program/data/a.bin", so manifest paths must
                // start the same way to match. Files without that segment are ignored.
                int pos = localName.LastIndexOf("program/");
                if (pos != -1)
                {
                    string relativeName = localName.Substring(pos,localName.Length-pos).ToLower();
                    // Finding any .tmp file stops the scan at that point, and the launcher exits
                    // down either branch.
                    if (relativeName.EndsWith(".tmp"))
                    {
                        if (MessageBox.Show(tip, title, MessageBoxButtons.OK) == DialogResult.OK)
                        {
                            // On OK, deletes every .tmp file under the base directory, not only
                            // the one found, and then starts the repair tool before exiting.
                            string[] tmpFiles = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.tmp", SearchOption.AllDirectories);
                            for (int tf = 0; tf < tmpFiles.Length; tf++)
                            {
                                if (File.Exists(tmpFiles[tf]))
                                {
                                    File.Delete(tmpFiles[tf]);
                                }
                            }
                            string fileName = AppDomain.CurrentDomain.BaseDirectory + "..\\tool\\LootHoarder.exe";
                            Process.Start(new ProcessStartInfo() { FileName = fileName, Arguments = "--url=http://loot-hoarder/ui/l22html/main.html", WindowStyle = ProcessWindowStyle.Normal });
                            Process.GetCurrentProcess().Kill();
                        }
                        else
                        { 
                            //删除临时文件
                            if (File.Exists(relativeName))
                            {
                                File.Delete(relativeName);
                            }
                            Process.GetCurrentProcess().Kill();
                        }
                    }
                    else
                    {
                        // Records each local relative path once. Only key presence matters here.
                        if (!localFiles.ContainsKey(relativeName))
                        {
                            localFiles.Add(relativeName, relativeName);
                        }
                    }
                }
            }


            // The first manifest entry with no local file logs that path, shows the warning,
            // starts the repair tool on OK, and kills the launcher in both cases.
            foreach (KeyValuePair<string, string> kv in pkgFilesInfo)
            {
                if (!localFiles.ContainsKey(kv.Key))
                {
                  Console.Write("\r\n------->>>"+ kv.Key);
                    if (MessageBox.Show(tip, title, MessageBoxButtons.OK,MessageBoxIcon.Warning) == DialogResult.OK)
                    {
                        string fileName = AppDomain.CurrentDomain.BaseDirectory + "..\\tool\\LootHoarder.exe";
                        //For参数，使用启动器启动
                        Process.Start(new ProcessStartInfo() { FileName = fileName, Arguments = "--url=http://loot-hoarder/ui/l22html/main.html", WindowStyle = ProcessWindowStyle.Normal });
                        Process.GetCurrentProcess().Kill();
                    }
                    else
                    {
                        Process.GetCurrentProcess().Kill();
                    }
                    // Reached only if Kill returns first. The check needs just one missing file to
                    // end.
                    return;
                }

            }

        }

        /// <summary>
        /// 下载资源文件，开启服务
        /// </summary>
        /// <returns></returns>
        private static async Task<string> Http()
        {
            // The config file's bytes are XORed in place with a repeating ASCII key, then parsed as
            // JSON into VersionInfo.
            byte[] xorbyte = System.IO.File.ReadAllBytes(AppDomain.CurrentDomain.BaseDirectory.Replace("\\", "/") + "/NarakaBladepoint_Data/StreamingAssets/GameInit");
            // Decodes the GameInit file with bytes_xor, which rewrites the array it is given and
            // returns that same array.
            byte[] buffer = bytes_xor(xorbyte, Encoding.ASCII.GetBytes("l22_naraka%@$#"));
            string jsonstr = Encoding.UTF8.GetString(buffer);
            // LitJson fills VersionInfo fields by matching their names to the JSON keys.
            VersionInfo versionInfo = JsonMapper.ToObject<VersionInfo>(jsonstr);

            // Only the first comma-separated mainUrl and baseDir are used, as in the URL built for
            // the payload.
            string randomUrl = string.Format("{0}/{1}/{2}/{3}/random.txt", versionInfo.mainUrl.Split(',')[0], versionInfo.baseDir.Split(',')[0], versionInfo.name, versionInfo.platform);
            Debug.WriteLine($"{DateTime.Now} randomUrl:{randomUrl}");
            Console.Write("\r\n---------------randomUrl>>=========" + randomUrl);
            string requestData = "";
            try
            {
                HttpClient client = new HttpClient();
                // A failed request, a non-success status or a read error all go to the outer
                // catch. That catch leaves randomList as it was and sets requestData to "100".
                var response = await client.GetAsync(randomUrl);
                response.EnsureSuccessStatusCode();
                requestData = await response.Content.ReadAsStringAsync();
                try
                {
                    // Malformed JSON resets the list to empty, which later means a percentage of
                    // 100.
                    randomList = JsonMapper.ToObject<List<int>>(requestData);
                }
                catch
                {
                    randomList = new List<int>();
                }
                Console.Write("\r\n--------------->>=========" + requestData);
            }
            catch
            {
                requestData = "100";
            }

            //最后修改： 在启动前，做内存检查，如果低于 3G 物理或虚拟内存，先给个提示。
            if (versionInfo.platform == "zenvalor")
            {
                // When the platform value is zenvalor, the package completeness check replaces the
                // physical memory check. Both branches run the virtual memory check.
                CheckPkgCompleteness();
                CheckVirtualMemory();
            }
            else
            {
                CheckMemory();
                CheckVirtualMemory();
            }


            gamePath = AppDomain.CurrentDomain.BaseDirectory.Replace("\\", "/") + "/NarakaBladepoint.exe";

            cmdLine = "naraka&#@$$(%#$";
            string gameName = "永劫无间";
            int randomNum = 0;
            // Examples: a downloaded [30] gives 30; an empty list, a null list or a failed
            // download gives 100.
            if (randomList != null && randomList.Count > 0)
            {
                randomNum = randomList[0];
            }
            else
            {
                randomNum = 100;
            }
            int sendRandom = new Random().Next(0, 100);
            // Next(0, 100) returns 0 to 99, and the test is <=. So 30 takes the Neac route for 31
            // of 100 values, 100 takes it every time, and 0 never takes it.
            if (randomNum > 0 && sendRandom <= randomNum)
            {
                Debug.WriteLine($"{DateTime.Now} gamePath:{gamePath}");
                Console.Write("\r\n---------------gamePath>>=========" + gamePath);
                string url = string.Format("{0}/{1}/{2}/{3}", versionInfo.mainUrl.Split(',')[0], versionInfo.baseDir.Split(',')[0], versionInfo.name, versionInfo.platform);


                AutoResetEvent responseEvent = new AutoResetEvent(false);
                // Builds the launch request. The configurl value is the same URL base as
                // random.txt, without the file name.
                var data = new JsonData
                {
                    ["gamename"] = gameName,
                    ["gamepath"] = gamePath,
                    ["cmdline"] = cmdLine,
                    ["startgame"] = 1,
                    ["configurl"] = url

                };
                var postData = data.ToJson();
                // Base64 keeps the JSON as plain ASCII text for the native call.
                postInfo = Convert.ToBase64String(Encoding.UTF8.GetBytes(postData));

                callback = new NeacCallback(CallBackFunction);

                // When init succeeds, the launch continues through CallBackFunction. When it
                // fails, the game starts directly at once.
                if (Neac.InitNeacInterface(callback))
                {
                    Neac.StartLocalServer();
                    // 接下去等待回调
                }
                else
                {
                    Console.WriteLine("neac init failed");
                    StartGameProcess();
                }
                responseEvent.WaitOne();
            }
            else
            {
                StartGameProcess();
            }

            return "";
        }

        /// <summary>
        /// 启动游戏
        /// </summary>
        private static void StartGameProcess()
        {
            // Starts the game executable with cmdLine as its argument string. It can be reached
            // from Http or from several callback codes.
            Process.Start(new ProcessStartInfo() { FileName = gamePath, Arguments = cmdLine, WindowStyle = ProcessWindowStyle.Normal });
        }

        public static void CallBackFunction(int hError, [MarshalAs(UnmanagedType.LPArray, SizeConst = 8000)] byte[] strError, int hStrLen)
        {
            // Decodes only the first hStrLen bytes of the buffer. A length larger than the array,
            // which holds 8000 bytes, throws.
            string str = Encoding.UTF8.GetString(strError, 0, hStrLen);
            Console.WriteLine("neac:" + str);
            // Expected order: the init message success starts Neac, and start success sends
            // postInfo. Either error code falls back to a direct game start, and any other code
            // only logs.
            if (hError == (int)Neac.NeacError.NeacE_Init_Msg_Succ)
            {
                Neac.StartNeac();
            }
            else if (hError == (int)Neac.NeacError.NeacE_Init_StartListen_Error)
            {
                Console.WriteLine("start neac local server failed");
                StartGameProcess();
            }
            else if (hError == (int)Neac.NeacError.NeacE_Init_StartNeac_Succ)
            {
                // postInfo is Base64, so its character count equals its byte count. The length
                // passed is one more than that count.
                Neac.SendData(postInfo, (postInfo.Length + 1), 0);
            }
            else if (hError == (int)Neac.NeacError.NeacE_Init_StartNeac_Error)
            {
                Console.WriteLine("start neac process failed");
                StartGameProcess();
            }
        }

        public static string GetHttpResponse(string url, int Timeout = 5)
        {
            // Appends the current time as a query value, so the URL differs from one second to the
            // next.
            url += "?ver=" + System.DateTime.Now.ToLongTimeString();
            HttpWebRequest request = (HttpWebRequest)WebRequest.Create(url);
            request.Method = "GET";
            request.ContentType = "text/html;charset=UTF-8";
            request.UserAgent = null;
            // Timeout is in seconds, and HttpWebRequest.Timeout in milliseconds.
            request.Timeout = Timeout * 1000;
            Stream myResponseStream = request.GetResponse().GetResponseStream();
            StreamReader myStreamReader = new StreamReader(myResponseStream, Encoding.GetEncoding("utf-8"));
            string retString = myStreamReader.ReadToEnd();
            myStreamReader.Close();
            myResponseStream.Close();
            return retString;

        }

        /// <summary>
        /// XORs each data byte with the key byte at the same position modulo the key length, in
        /// place. An empty key throws DivideByZeroException.
        /// </summary>
        public static byte[] bytes_xor(byte[] p_data, byte[] p_key)
        {
            int i_key_len = p_key.Length;
            int i_data_len = p_data.Length;

            int i_data = 0;
            while (i_data != i_data_len)
            {
                // For example, with a 14-byte key, data byte 15 is XORed with key byte 1 and byte
                // 28 with key byte 0. Applying the same key twice restores the input.
                p_data[i_data] ^= p_key[i_data % i_key_len];
                i_data++;
            }

            return p_data;
        }
    }

    /// <summary>
    /// Filled from the decoded GameInit JSON. Http reads mainUrl, baseDir, name and platform;
    /// mainUrl and baseDir can hold comma-separated lists, of which only the first item is used.
    /// </summary>
    public class VersionInfo
    {
        public string baseDir;
        public string name;
        public string platform;
        public string resVersion;
        public int gameVersion;
        public string mainUrl;
        public string ip;
        public bool isBasePkg;
        public string sversion;

        /// <summary>
        /// Defaults to an empty string, so the field stays empty rather than null when the JSON has
        /// no acurl key.
        /// </summary>
        public string acurl = "";
    }

    /// <summary>
    /// StdCall with an ANSI charset. The marshaler copies a fixed 8000 bytes from the native
    /// pointer into strError, and hStrLen gives how many of those bytes are meaningful.
    /// </summary>
    [UnmanagedFunctionPointer(CallingConvention.StdCall, CharSet = CharSet.Ansi)]
    public delegate void NeacCallback(int hError,
     [MarshalAs(UnmanagedType.LPArray, SizeConst = 8000)]
            byte[] strError, int hStrLen);

    
}
