/*
 * Declares the integer message and error codes and four stdcall P/Invoke bindings into the native
 * NeacInterface.dll. The bindings register a callback, start a local TCP server, start the native
 * component and send string data tagged with a command number.
 */
using System.Runtime.InteropServices;

namespace StartGame
{
    public class Neac
    {
        public enum NeacLocalS_CMsg
        {
            MsgId_ls2c_InitGame = 0,//初始化游戏
            MsgId_ls2c_StartVerify = 1,// 开始验证
            MsgId_ls2c_CloseGame = 2,//通知关闭游戏
            MsgId_ls2c_HeartBeat = 3,// 心跳
        }

        /// <summary>
        /// Codes start at 1, so zero is not a named value of this enum.
        /// </summary>
        public enum NeacLocalMsg// NeacInterface 上报给 工具的命令 类型
        {
            MsgId_NeacStart_Process_Sucess = 1,
            MsgId_NeacStart_Process_Failed = 2,
            MsgId_Tcp_Server_Failed = 3,
            MsgId_Tcp_Server_Sucess = 4,
        }

        public enum NeacError
        {
            NeacE_Init_Msg_Succ = 0,
            NeacE_Init_StartListen_Error = 1,
            NeacE_Init_StartNeac_Succ = 2,
            NeacE_Init_StartNeac_Error = 3,
        }

        #region  NeacInterface导出函数
        /// <summary>
        /// The delegate passed here must stay referenced by managed code while the native side may
        /// call it, or the garbage collector can reclaim it.
        /// </summary>
        [DllImport("NeacInterface.dll", EntryPoint = "InitNeacInterface", CallingConvention = CallingConvention.StdCall)]
        public static extern bool InitNeacInterface(NeacCallback callback);

        [DllImport("NeacInterface.dll", EntryPoint = "StartLocalServer", CallingConvention = CallingConvention.StdCall)]
        public static extern void StartLocalServer();
        //开启本地的Tcp服务器

        [DllImport("NeacInterface.dll", EntryPoint = "StartNeac", CallingConvention = CallingConvention.StdCall)]
        public static extern bool StartNeac();

        /// <summary>
        /// With no CharSet given, the string uses the default ANSI marshalling.
        /// </summary>
        [DllImport("NeacInterface.dll", EntryPoint = "SendData", CallingConvention = CallingConvention.StdCall)]
        public static extern void SendData(string src, int len, int nCmd);
        //src  需要处理的数据字串
        //len  需要的处理的数据长度
        //nCmd 发送的数据类型
        #endregion
    }
}
