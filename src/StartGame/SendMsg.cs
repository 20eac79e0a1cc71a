/*
 * Holds the five fields of a game launch request (path, command line, start value, name and config
 * URL), set together by the constructor and still writable afterwards.
 */
namespace StartGame
{
    public class SendMsg
    {
        public string gamepath { get; set; }
        public string cmdline { get; set; }
        /// <summary>
        /// This is an int, not a bool, and nothing here limits its value.
        /// </summary>
        public int startgame { get; set; }
        public string gamename { get; set; }
        public string configurl { get; set; }

        public SendMsg(string gamepath, string cmdline, int startgame, string gamename, string configurl)
        {
            this.gamepath = gamepath;
            this.cmdline = cmdline;
            this.startgame = startgame;
            this.gamename = gamename;
            this.configurl = configurl;
        }
    }
}
