// Stand-in for IBM MQ's .NET client (amqmdnet.dll, namespace IBM.WMQ): environment, constants, exception.
using System;
using System.Collections;
using System.Configuration;
using System.IO;

namespace IBM.WMQ
{
    public static class MQC
    {
        public const int MQOO_INPUT_AS_Q_DEF = 1, MQOO_INPUT_SHARED = 2, MQOO_INPUT_EXCLUSIVE = 4, MQOO_OUTPUT = 16, MQOO_INQUIRE = 32;
        public const int MQGMO_WAIT = 1, MQGMO_FAIL_IF_QUIESCING = 0x2000;
        public const string MQFMT_NONE = "        ", MQFMT_STRING = "MQSTR   ";
        public const int MQRC_CONNECTION_BROKEN = 2009, MQRC_HCONN_ERROR = 2018, MQRC_NO_MSG_AVAILABLE = 2033,
            MQRC_NOT_OPEN_FOR_INPUT = 2037, MQRC_NOT_OPEN_FOR_OUTPUT = 2039, MQRC_Q_MGR_NAME_ERROR = 2058,
            MQRC_UNKNOWN_OBJECT_NAME = 2085;
    }

    /// <summary>Client connection settings, shared by the whole process. The queue manager is local
    /// folders, so host, channel and port are kept but not dialled.</summary>
    public static class MQEnvironment
    {
        public static string Hostname = "";
        public static string Channel = "";
        public static int Port = 1414;
        public static Hashtable properties = new Hashtable();

        /// <summary>Folder that holds one folder per queue manager, each holding one folder per queue:
        /// appSetting WMQDataFolder, else environment variable WMQ_DATA_FOLDER, else %TEMP%/WMQ.</summary>
        public static string DataFolder
        {
            get
            {
                string f = ConfigurationManager.AppSettings["WMQDataFolder"];
                if (string.IsNullOrEmpty(f)) f = Environment.GetEnvironmentVariable("WMQ_DATA_FOLDER");
                if (string.IsNullOrEmpty(f)) f = Path.Combine(Path.GetTempPath(), "WMQ");
                return f;
            }
        }
    }

    /// <summary>Message is the reason name, e.g. MQRC_NO_MSG_AVAILABLE.</summary>
    public class MQException : Exception
    {
        public MQException(int reasonCode) : base(ReasonName(reasonCode)) { }
        static string ReasonName(int rc)
        {
            foreach (var f in typeof(MQC).GetFields())
                if (f.Name.StartsWith("MQRC_") && (int)f.GetValue(null) == rc) return f.Name;
            return "MQRC " + rc;
        }
        internal static MQException Failed(int rc) { return new MQException(rc); }
    }
}
