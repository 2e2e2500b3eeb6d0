// Stand-in for IBM MQ's .NET client (amqmdnet.dll, namespace IBM.WMQAX): session, queue manager, queues and messages
// over a queue manager kept as a folder under MQEnvironment.DataFolder, each queue a folder of message files.
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;
using IBM.WMQ;

namespace IBM.WMQAX
{
    public class MQSession
    {
        /// <summary>The queue manager must exist as a folder under the data folder.</summary>
        public MQQueueManager AccessQueueManager(string name)
        {
            string dir = Path.Combine(MQEnvironment.DataFolder, name ?? "");
            if (string.IsNullOrEmpty(name) || !Directory.Exists(dir)) throw MQException.Failed(MQC.MQRC_Q_MGR_NAME_ERROR);
            return new MQQueueManager(dir);
        }
        public MQMessage AccessMessage() { return new MQMessage(); }
        public MQPutMessageOptions AccessPutMessageOptions() { return new MQPutMessageOptions(); }
        public MQGetMessageOptions AccessGetMessageOptions() { return new MQGetMessageOptions(); }
    }

    /// <summary>
    /// This class is empty in this stub, so Put reads no put options at all; in IBM MQ these
    /// options carry flags such as syncpoint and new message ID.
    /// </summary>
    public class MQPutMessageOptions { }

    public class MQGetMessageOptions
    {
        public int Options;
        /// <summary>Milliseconds; -1 waits without limit.</summary>
        public int WaitInterval;
    }

    public class MQQueueManager
    {
        internal readonly string Dir;
        internal bool Connected = true;
        internal MQQueueManager(string dir) { Dir = dir; }

        /// <summary>The queue must exist as a folder in the queue manager's folder.</summary>
        public MQQueue AccessQueue(string name, int openOptions)
        {
            if (!Connected) throw MQException.Failed(MQC.MQRC_HCONN_ERROR);
            string dir = Path.Combine(Dir, name ?? "");
            if (string.IsNullOrEmpty(name) || !Directory.Exists(dir)) throw MQException.Failed(MQC.MQRC_UNKNOWN_OBJECT_NAME);
            return new MQQueue(this, dir, openOptions);
        }
        public void Disconnect() { Connected = false; }
    }

    public class MQQueue
    {
        const int InputOptions = MQC.MQOO_INPUT_AS_Q_DEF | MQC.MQOO_INPUT_SHARED | MQC.MQOO_INPUT_EXCLUSIVE;
        static int seq;
        readonly MQQueueManager qm;
        readonly string dir;
        readonly int options;
        internal MQQueue(MQQueueManager qm, string dir, int options) { this.qm = qm; this.dir = dir; this.options = options; }

        /// <summary>Writes the message as one file; the rename makes it visible to readers whole.</summary>
        public void Put(MQMessage msg, MQPutMessageOptions pmo)
        {
            if (!qm.Connected) throw MQException.Failed(MQC.MQRC_HCONN_ERROR);
            if ((options & MQC.MQOO_OUTPUT) == 0) throw MQException.Failed(MQC.MQRC_NOT_OPEN_FOR_OUTPUT);
            // A new ID here is 24 ASCII hex characters cut from a GUID, while IBM MQ makes its own
            // 24-byte binary message ID.
            if (MQMessage.IsNone(msg.MessageId)) msg.MessageIdString = Guid.NewGuid().ToString("N").Substring(0, 24);
            string name = Path.Combine(dir, DateTime.UtcNow.Ticks.ToString("D19") + "-" + Interlocked.Increment(ref seq).ToString("D6") + "-" + System.Diagnostics.Process.GetCurrentProcess().Id);
            File.WriteAllBytes(name + ".tmp", msg.ToFile(DateTime.UtcNow));
            File.Move(name + ".tmp", name + ".msg");
        }

        /// <summary>Takes the oldest message whose IDs match those set on msg (unset IDs match any),
        /// waiting up to WaitInterval with MQGMO_WAIT; expired messages are discarded.</summary>
        public void Get(MQMessage msg, MQGetMessageOptions gmo)
        {
            // MQGMO_WAIT is the only get option read here, so flags such as
            // MQGMO_FAIL_IF_QUIESCING have no effect. The message file is deleted at once, with no
            // syncpoint to back it out as IBM MQ allows.
            if ((options & InputOptions) == 0) throw MQException.Failed(MQC.MQRC_NOT_OPEN_FOR_INPUT);
            bool wait = (gmo.Options & MQC.MQGMO_WAIT) != 0;
            DateTime until = DateTime.UtcNow.AddMilliseconds(wait && gmo.WaitInterval > 0 ? gmo.WaitInterval : 0);
            while (true)
            {
                if (!qm.Connected) throw MQException.Failed(MQC.MQRC_CONNECTION_BROKEN);
                // Messages are taken only in put order, by file name. An IBM MQ queue by default
                // gives higher-priority messages first.
                foreach (string f in Directory.GetFiles(dir, "*.msg").OrderBy(x => x, StringComparer.Ordinal))
                {
                    MQMessage found = new MQMessage();
                    try { if (!found.FromFile(File.ReadAllBytes(f))) { File.Delete(f); continue; } }
                    catch (IOException) { continue; }
                    if (!MQMessage.IsNone(msg.MessageId) && !msg.MessageId.SequenceEqual(found.MessageId)) continue;
                    if (!MQMessage.IsNone(msg.CorrelationId) && !msg.CorrelationId.SequenceEqual(found.CorrelationId)) continue;
                    string taken = f + "." + Guid.NewGuid().ToString("N");
                    try { File.Move(f, taken); } catch (IOException) { continue; } // another reader took it
                    File.Delete(taken);
                    msg.CopyFrom(found);
                    return;
                }
                if (!(wait && (gmo.WaitInterval < 0 || DateTime.UtcNow < until))) throw MQException.Failed(MQC.MQRC_NO_MSG_AVAILABLE);
                Thread.Sleep(50);
            }
        }
    }

    public class MQMessage
    {
        byte[] messageId = new byte[0], correlationId = new byte[0];
        MemoryStream body = new MemoryStream();
        int cursor;

        public string ReplyToQueueName = "";
        /// <summary>
        /// Persistence is stored with the message but has no effect here, since every message is a
        /// file that lasts as long as its folder. IBM MQ can lose non-persistent messages when the
        /// queue manager restarts.
        /// </summary>
        public int Persistence;
        /// <summary>Tenths of a second; -1 never expires.</summary>
        public int Expiry = -1;
        public int CharacterSet = 1208;
        public string Format = MQC.MQFMT_NONE;

        public byte[] MessageId { get { return messageId; } set { messageId = value ?? new byte[0]; } }
        public byte[] CorrelationId { get { return correlationId; } set { correlationId = value ?? new byte[0]; } }
        public string MessageIdString { get { return Encoding.ASCII.GetString(messageId); } set { MessageId = Encoding.ASCII.GetBytes(value ?? ""); } }
        public string CorrelationIdString { get { return Encoding.ASCII.GetString(correlationId); } set { CorrelationId = Encoding.ASCII.GetBytes(value ?? ""); } }
        public int MessageLength { get { return (int)body.Length; } }

        internal static bool IsNone(byte[] id) { return id == null || id.All(b => b == 0); }

        Encoding Enc
        {
            get
            {
                switch (CharacterSet)
                {
                    case 1208: return new UTF8Encoding(false);
                    case 1200: return Encoding.Unicode;
                    case 819: return Encoding.GetEncoding(28591);
                    default: try { return Encoding.GetEncoding(CharacterSet); } catch (Exception) { return new UTF8Encoding(false); }
                }
            }
        }

        public void writeString(string s)
        {
            byte[] b = Enc.GetBytes(s ?? "");
            body.Seek(0, SeekOrigin.End);
            body.Write(b, 0, b.Length);
        }

        /// <summary>Reads up to length characters from the read position.</summary>
        public string ReadString(int length)
        {
            byte[] all = body.ToArray();
            string rest = Enc.GetString(all, cursor, all.Length - cursor);
            string s = rest.Length > length ? rest.Substring(0, length) : rest;
            cursor += Enc.GetByteCount(s);
            return s;
        }

        public byte[] ReadBytes(int count)
        {
            if (count > body.Length - cursor) throw new EndOfStreamException();
            byte[] b = new byte[count];
            Array.Copy(body.ToArray(), cursor, b, 0, count);
            cursor += count;
            return b;
        }

        internal byte[] ToFile(DateTime putTime)
        {
            var ms = new MemoryStream();
            var w = new BinaryWriter(ms);
            w.Write(messageId.Length); w.Write(messageId); w.Write(correlationId.Length); w.Write(correlationId);
            w.Write(ReplyToQueueName ?? ""); w.Write(Format ?? ""); w.Write(Persistence);
            w.Write(Expiry > 0 ? putTime.AddMilliseconds(Expiry * 100.0).Ticks : long.MaxValue);
            w.Write(CharacterSet); w.Write((int)body.Length); w.Write(body.ToArray());
            w.Flush();
            return ms.ToArray();
        }

        /// <summary>False when the message has expired.</summary>
        internal bool FromFile(byte[] data)
        {
            var r = new BinaryReader(new MemoryStream(data));
            messageId = r.ReadBytes(r.ReadInt32()); correlationId = r.ReadBytes(r.ReadInt32());
            ReplyToQueueName = r.ReadString(); Format = r.ReadString(); Persistence = r.ReadInt32();
            long expires = r.ReadInt64();
            CharacterSet = r.ReadInt32();
            body = new MemoryStream(); byte[] b = r.ReadBytes(r.ReadInt32()); body.Write(b, 0, b.Length);
            cursor = 0;
            return expires > DateTime.UtcNow.Ticks;
        }

        internal void CopyFrom(MQMessage m)
        {
            messageId = m.messageId; correlationId = m.correlationId; ReplyToQueueName = m.ReplyToQueueName; Format = m.Format;
            // After a get, Expiry reads -1 in this stub, whereas IBM MQ returns the remaining
            // expiry time in tenths of a second.
            Persistence = m.Persistence; CharacterSet = m.CharacterSet; body = m.body; cursor = 0; Expiry = -1;
        }
    }
}
