// Stand-in for the Java side behind the JuggerNET bridge (JVM, JNDI naming, JMS queue broker); queues are folders of message files.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;

namespace Codemesh.JuggerNET.JavaSide
{
    /// <summary>The Java names a class of this stand-in answers to, most specific first.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class JavaNameAttribute : Attribute
    {
        public readonly string[] Names;
        public JavaNameAttribute(params string[] names) { Names = names; }
    }

    public static class Kinds
    {
        static readonly Dictionary<string, Type> impl = new Dictionary<string, Type>();
        static Kinds()
        {
            foreach (var t in typeof(Kinds).Assembly.GetTypes())
                foreach (JavaNameAttribute a in t.GetCustomAttributes(typeof(JavaNameAttribute), false))
                    foreach (var n in a.Names) if (!impl.ContainsKey(n)) impl[n] = t;
        }
        /// <summary>The class of this stand-in that implements the Java class.</summary>
        public static Type Implementation(string javaName) { Type t; return impl.TryGetValue(javaName.Replace('.', '/'), out t) ? t : null; }

        /// <summary>Java class names of the object: its own first, then its supertypes.</summary>
        public static List<string> Of(object o)
        {
            var r = new List<string>();
            if (o is string) r.Add("java/lang/String");
            else if (o is JThrowable) r.AddRange(((JThrowable)o).Kinds);
            else if (o is JArray) r.Add(((JArray)o).Name);
            else
                for (var t = o.GetType(); t != null; t = t.BaseType)
                    foreach (JavaNameAttribute a in t.GetCustomAttributes(typeof(JavaNameAttribute), false)) r.AddRange(a.Names);
            if (!r.Contains("java/lang/Object")) r.Add("java/lang/Object");
            return r;
        }
    }

    [JavaName("java/lang/Object")]
    public class JObj
    {
        public virtual string toString() { return Kinds.Of(this)[0].Replace('/', '.') + "@" + hashCode().ToString("x"); }
        public int hashCode() { return System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(this); }
        public JClass getClass() { return JClass.forName(Kinds.Of(this)[0]); }
        public override string ToString() { return toString(); }
    }

    public class JArray
    {
        public readonly string Name; public readonly Array Data;
        public JArray(string name, Array data) { Name = name; Data = data; }
    }

    /// <summary>A Java exception; the bridge throws it to .NET as the proxy exception of its kind.</summary>
    [JavaName("java/lang/Throwable", "java/lang/Exception", "java/lang/RuntimeException", "java/lang/Error", "java/lang/ClassNotFoundException",
        "java/lang/UnsupportedOperationException", "java/lang/NoClassDefFoundError", "java/lang/NoSuchFieldError",
        "javax/naming/NamingException", "javax/naming/NameNotFoundException", "javax/naming/NoInitialContextException",
        "javax/jms/JMSException", "javax/jms/IllegalStateException", "javax/jms/InvalidDestinationException", "javax/jms/InvalidSelectorException")]
    public class JThrowable : Exception
    {
        static readonly Dictionary<string, string> super = new Dictionary<string, string> {
            { "java/lang/Exception", "java/lang/Throwable" }, { "java/lang/Error", "java/lang/Throwable" },
            { "java/lang/RuntimeException", "java/lang/Exception" }, { "java/lang/ClassNotFoundException", "java/lang/Exception" },
            { "java/lang/UnsupportedOperationException", "java/lang/RuntimeException" },
            { "java/lang/NoClassDefFoundError", "java/lang/Error" }, { "java/lang/NoSuchFieldError", "java/lang/Error" },
            { "javax/naming/NamingException", "java/lang/Exception" }, { "javax/naming/NameNotFoundException", "javax/naming/NamingException" },
            { "javax/naming/NoInitialContextException", "javax/naming/NamingException" },
            { "javax/jms/JMSException", "java/lang/Exception" }, { "javax/jms/IllegalStateException", "javax/jms/JMSException" },
            { "javax/jms/InvalidDestinationException", "javax/jms/JMSException" }, { "javax/jms/InvalidSelectorException", "javax/jms/JMSException" } };
        public readonly List<string> Kinds = new List<string>();
        readonly string message, errorCode;
        public JThrowable(string kind, string message, string errorCode = null) : base(message)
        {
            for (string k = kind.Replace('.', '/'); k != null; super.TryGetValue(k, out k)) Kinds.Add(k);
            this.message = message; this.errorCode = errorCode;
        }
        /// <summary>new X(message[, errorCode]) from .NET.</summary>
        public static JThrowable Make(string kind, object[] args)
        { return new JThrowable(kind, args.Length > 0 ? args[0] as string : null, args.Length > 1 ? args[1] as string : null); }
        public string getMessage() { return message; }
        public string getErrorCode() { return errorCode; }
        /// <summary>
        /// Always null in this stub, which never links a cause. JMSException.getLinkedException in
        /// JMS returns whatever exception the provider linked to it.
        /// </summary>
        public object getLinkedException() { return null; }
        public string toString() { return Kinds[0].Replace('/', '.') + (message == null ? "" : ": " + message); }
        public override string ToString() { return toString(); }
    }

    [JavaName("java/lang/Class")]
    public class JClass : JObj
    {
        static readonly Dictionary<string, JClass> loaded = new Dictionary<string, JClass>();
        readonly string name;
        JClass(string name) { this.name = name; }
        public static JClass forName(string name)
        {
            string n = name.Replace('.', '/');
            // Only String, Object and the Java names carried by this stub's classes load. Any
            // other name throws ClassNotFoundException here, even one a JVM would find on its
            // class path.
            if (n != "java/lang/String" && n != "java/lang/Object" && Kinds.Implementation(n) == null)
                throw new JThrowable("java/lang/ClassNotFoundException", name.Replace('/', '.'));
            lock (loaded) { JClass c; if (!loaded.TryGetValue(n, out c)) loaded[n] = c = new JClass(n); return c; }
        }
        public string getName() { return name.Replace('/', '.'); }
        /// <summary>
        /// Every class prints as an interface here. Java's Class.toString gives "interface X" only
        /// for interfaces and "class X" for other classes.
        /// </summary>
        public override string toString() { return "interface " + getName(); }
    }

    [JavaName("java/lang/System")]
    public class JSystem : JObj
    {
        /// <summary>
        /// The property table starts empty, so standard Java properties such as java.version read
        /// as null here, unlike in a JVM, which fills them at startup.
        /// </summary>
        public static readonly Dictionary<string, string> Properties = new Dictionary<string, string>();
        public static string getProperty(string key) { lock (Properties) { string v; return Properties.TryGetValue(key, out v) ? v : null; } }
        public static string getProperty(string key, string def) { return getProperty(key) ?? def; }
        public static string setProperty(string key, string value) { var old = getProperty(key); lock (Properties) Properties[key] = value; return old; }
        public static long currentTimeMillis() { return Broker.Now; }
    }

    /// <summary>
    /// The broker's store: every folder under the data folder is a queue bound in JNDI under its name; the connection factory is
    /// bound under the names listed in the file ConnectionFactories there (default ConnectionFactory, QueueConnectionFactory).
    /// The data folder is the naming provider URL when it is a file: URL, else the appSetting JmsDataFolder, else JMS_DATA_FOLDER (environment), else temp/jms.
    /// </summary>
    public static class Broker
    {
        public static long Now { get { return (DateTime.UtcNow.Ticks - 621355968000000000L) / 10000; } }
        public static string DataFolder(string providerUrl)
        {
            if (providerUrl != null && providerUrl.StartsWith("file:", StringComparison.OrdinalIgnoreCase)) return new Uri(providerUrl).LocalPath;
            string s = System.Configuration.ConfigurationManager.AppSettings["JmsDataFolder"];
            if (string.IsNullOrEmpty(s)) s = Environment.GetEnvironmentVariable("JMS_DATA_FOLDER");
            return string.IsNullOrEmpty(s) ? Path.Combine(Path.GetTempPath(), "jms") : s;
        }
        public static object Lookup(string folder, string name)
        {
            string f = Path.Combine(folder, "ConnectionFactories");
            var factories = File.Exists(f) ? File.ReadAllLines(f).Select(l => l.Trim()) : new[] { "ConnectionFactory", "QueueConnectionFactory" };
            if (factories.Contains(name)) return new JQueueConnectionFactory(folder);
            if (name.Length > 0 && name.IndexOfAny(Path.GetInvalidFileNameChars()) < 0 && Directory.Exists(Path.Combine(folder, name))) return new JQueue(name, Path.Combine(folder, name));
            throw new JThrowable("javax/naming/NameNotFoundException", name + " not bound");
        }
    }

    [JavaName("javax/naming/InitialContext", "javax/naming/Context")]
    public class JInitialContext : JObj
    {
        readonly string folder;
        /// <summary>Takes the naming factory and provider URL from the system properties, as Java's InitialContext() does.</summary>
        public JInitialContext()
        {
            // This stub throws from the constructor and never loads the named factory class.
            // Java's InitialContext() succeeds without a factory and throws
            // NoInitialContextException at the first operation, such as lookup.
            if (string.IsNullOrEmpty(JSystem.getProperty("java.naming.factory.initial")))
                throw new JThrowable("javax/naming/NoInitialContextException", "Need to specify class name in environment or system property: java.naming.factory.initial");
            folder = Broker.DataFolder(JSystem.getProperty("java.naming.provider.url"));
        }
        public object lookup(object name) { return Broker.Lookup(folder, name == null ? "" : name.ToString()); }
        public void close() { }
    }

    [JavaName("javax/jms/Queue", "javax/jms/Destination")]
    public class JQueue : JObj
    {
        readonly string name; internal readonly string Folder;
        public JQueue(string name, string folder) { this.name = name; Folder = folder; }
        public string getQueueName() { return name; }
        public override string toString() { return name; }
    }

    [JavaName("javax/jms/QueueConnectionFactory", "javax/jms/ConnectionFactory")]
    public class JQueueConnectionFactory : JObj
    {
        readonly string folder;
        public JQueueConnectionFactory(string folder) { this.folder = folder; }
        public JQueueConnection createQueueConnection() { return new JQueueConnection(); }
        /// <summary>
        /// The user name and password are ignored, and this stub never checks them, while a JMS
        /// provider may refuse them.
        /// </summary>
        public JQueueConnection createQueueConnection(string user, string password) { return new JQueueConnection(); }
    }

    [JavaName("javax/jms/QueueConnection", "javax/jms/Connection")]
    public class JQueueConnection : JObj
    {
        internal volatile bool Started, Closed;
        /// <summary>
        /// Both arguments are ignored, so there is no transaction to commit or roll back and no
        /// acknowledgement mode: a message file is deleted as soon as a receiver takes it.
        /// </summary>
        public JQueueSession createQueueSession(bool transacted, int acknowledgeMode)
        {
            if (Closed) throw new JThrowable("javax/jms/IllegalStateException", "Connection is closed");
            return new JQueueSession(this);
        }
        public void start() { if (Closed) throw new JThrowable("javax/jms/IllegalStateException", "Connection is closed"); Started = true; }
        public void stop() { if (Closed) throw new JThrowable("javax/jms/IllegalStateException", "Connection is closed"); Started = false; }
        public void close() { Started = false; Closed = true; }
    }

    [JavaName("javax/jms/QueueSession", "javax/jms/Session")]
    public class JQueueSession : JObj
    {
        public const int SESSION_TRANSACTED = 0, AUTO_ACKNOWLEDGE = 1, CLIENT_ACKNOWLEDGE = 2, DUPS_OK_ACKNOWLEDGE = 3;
        internal readonly JQueueConnection Connection; bool closed;
        public JQueueSession(JQueueConnection c) { Connection = c; }
        internal void Check() { if (closed || Connection.Closed) throw new JThrowable("javax/jms/IllegalStateException", "Session is closed"); }
        public JQueueSender createSender(JQueue queue) { Check(); return new JQueueSender(this, queue); }
        public JQueueReceiver createReceiver(JQueue queue)
        {
            Check();
            if (queue == null || !Directory.Exists(queue.Folder)) throw new JThrowable("javax/jms/InvalidDestinationException", "Cannot receive from queue " + queue);
            return new JQueueReceiver(this, queue);
        }
        /// <summary>A receiver that takes only the messages the selector matches; this broker reads selectors of the form
        /// JMSCorrelationID = 'text' ('' stands for a quote); an empty selector matches all.</summary>
        public JQueueReceiver createReceiver(JQueue queue, string messageSelector)
        {
            var r = createReceiver(queue);
            if (string.IsNullOrWhiteSpace(messageSelector)) return r;
            var m = System.Text.RegularExpressions.Regex.Match(messageSelector, @"^\s*JMSCorrelationID\s*=\s*'((?:[^']|'')*)'\s*$");
            if (!m.Success) throw new JThrowable("javax/jms/InvalidSelectorException", "Selector not understood by this broker: " + messageSelector);
            string value = m.Groups[1].Value.Replace("''", "'");
            r.Selector = x => x.CorrelationID == value;
            return r;
        }
        public JTextMessage createTextMessage() { Check(); return new JTextMessage(); }
        public JTextMessage createTextMessage(string text) { Check(); return new JTextMessage { Text = text }; }
        public JMapMessage createMapMessage() { Check(); return new JMapMessage(); }
        public void close() { closed = true; }
    }

    [JavaName("javax/jms/DeliveryMode")]
    public class JDeliveryMode : JObj { public const int NON_PERSISTENT = 1, PERSISTENT = 2; }

    [JavaName("javax/jms/QueueSender", "javax/jms/MessageProducer")]
    public class JQueueSender : JObj
    {
        readonly JQueueSession session; readonly JQueue queue; int mode = JDeliveryMode.PERSISTENT, priority = 4; long ttl;
        public JQueueSender(JQueueSession s, JQueue q) { session = s; queue = q; }
        public JQueue getQueue() { return queue; }
        public void setDeliveryMode(int m)
        {
            if (m != JDeliveryMode.PERSISTENT && m != JDeliveryMode.NON_PERSISTENT) throw new JThrowable("javax/jms/JMSException", "Invalid delivery mode " + m);
            mode = m;
        }
        public int getDeliveryMode() { return mode; }
        public void setPriority(int p) { priority = p; }
        public int getPriority() { return priority; }
        public void setTimeToLive(long t) { ttl = t; }
        public long getTimeToLive() { return ttl; }
        public void send(JMessage m) { send(m, mode, priority, ttl); }
        /// <summary>
        /// Stamps the headers as JMS does (destination, delivery mode, priority, timestamp, expiration from the time to live)
        /// and stores the message as a file in the queue's folder; a message ID the client set is kept, else a new one is given.
        /// </summary>
        public void send(JMessage m, int deliveryMode, int priority, long timeToLive)
        {
            session.Check();
            if (!Directory.Exists(queue.Folder)) throw new JThrowable("javax/jms/InvalidDestinationException", "Queue " + queue + " does not exist");
            m.Destination = queue; m.DeliveryMode = deliveryMode; m.Priority = priority; m.Timestamp = Broker.Now;
            m.Expiration = timeToLive > 0 ? m.Timestamp + timeToLive : 0;
            // JMS sets a new JMSMessageID on every send and ignores one the client set. Here a set
            // ID is kept, so sending the same message object again reuses the ID from its first
            // send.
            if (m.MessageID == null) m.MessageID = "ID:" + Guid.NewGuid().ToString("N");
            string name = DateTime.UtcNow.Ticks.ToString("D19") + "-" + Guid.NewGuid().ToString("N");
            string tmp = Path.Combine(queue.Folder, name + ".tmp");
            using (var w = new BinaryWriter(File.Create(tmp))) m.Write(w);
            File.Move(tmp, Path.Combine(queue.Folder, name + ".msg"));
        }
        public void close() { }
    }

    [JavaName("javax/jms/QueueReceiver", "javax/jms/MessageConsumer")]
    public class JQueueReceiver : JObj
    {
        readonly JQueueSession session; readonly JQueue queue; bool closed;
        /// <summary>Set by a message selector: only messages it accepts are taken, the others stay on the queue.</summary>
        internal Func<JMessage, bool> Selector;
        public JQueueReceiver(JQueueSession s, JQueue q) { session = s; queue = q; }
        public JQueue getQueue() { return queue; }
        public JMessage receive() { return receive(0); }
        public JMessage receiveNoWait() { return Take(); }
        /// <summary>Waits up to timeout ms (0: for ever) for the oldest message that has not expired; null on timeout.</summary>
        public JMessage receive(long timeout)
        {
            // A timeout of 0 or less waits at most int.MaxValue milliseconds, about 24.8 days,
            // whereas JMS receive() and receive(0) block without limit.
            var end = DateTime.UtcNow.AddMilliseconds(timeout <= 0 ? int.MaxValue : timeout);
            do
            {
                var m = Take();
                if (m != null) return m;
                Thread.Sleep(20);
            } while (DateTime.UtcNow < end);
            return null;
        }
        /// <summary>A message file is claimed by renaming it, so that of two processes only one gets it.</summary>
        JMessage Take()
        {
            session.Check();
            if (closed) throw new JThrowable("javax/jms/IllegalStateException", "Consumer is closed");
            if (!session.Connection.Started) return null;
            // Files are taken in name order, which is send order, and priority is never consulted.
            // JMS providers are expected to deliver higher-priority messages first on a
            // best-effort basis.
            foreach (var f in Directory.GetFiles(queue.Folder, "*.msg").OrderBy(x => x, StringComparer.Ordinal))
            {
                if (Selector != null)
                {
                    JMessage seen;
                    try { using (var r = new BinaryReader(File.OpenRead(f))) seen = JMessage.Read(r, queue); }
                    catch (IOException) { continue; } // another reader took it
                    if (!Selector(seen)) continue;
                }
                string taken = f + "." + Guid.NewGuid().ToString("N");
                try { File.Move(f, taken); } catch (IOException) { continue; }
                JMessage m;
                using (var r = new BinaryReader(File.OpenRead(taken))) m = JMessage.Read(r, queue);
                File.Delete(taken);
                if (m.Expiration == 0 || m.Expiration > Broker.Now) return m;
            }
            return null;
        }
        public void close() { closed = true; }
    }

    [JavaName("javax/jms/Message")]
    public class JMessage : JObj
    {
        internal string MessageID, CorrelationID, Type;
        internal long Timestamp, Expiration; internal int DeliveryMode = JDeliveryMode.PERSISTENT, Priority = 4;
        internal JQueue Destination;
        public string getJMSMessageID() { return MessageID; }
        public void setJMSMessageID(string id) { MessageID = id; }
        public string getJMSCorrelationID() { return CorrelationID; }
        public void setJMSCorrelationID(string id) { CorrelationID = id; }
        /// <summary>The type the client set; where it set none, this broker names the message's kind (TextMessage, MapMessage).</summary>
        public string getJMSType() { return Type ?? Kinds.Of(this)[0].Substring("javax/jms/".Length); }
        public void setJMSType(string t) { Type = t; }
        public long getJMSTimestamp() { return Timestamp; }
        public void setJMSTimestamp(long t) { Timestamp = t; }
        public long getJMSExpiration() { return Expiration; }
        public void setJMSExpiration(long t) { Expiration = t; }
        public int getJMSDeliveryMode() { return DeliveryMode; }
        public void setJMSDeliveryMode(int m) { DeliveryMode = m; }
        public int getJMSPriority() { return Priority; }
        public void setJMSPriority(int p) { Priority = p; }
        public JQueue getJMSDestination() { return Destination; }
        public bool getJMSRedelivered() { return false; }
        /// <summary>
        /// This is a no-op here. In CLIENT_ACKNOWLEDGE mode JMS redelivers unacknowledged messages,
        /// but this broker deletes each message when it is received, so nothing is ever redelivered
        /// and getJMSRedelivered stays false.
        /// </summary>
        public void acknowledge() { }

        internal void Write(BinaryWriter w)
        {
            w.Write(this is JMapMessage); w.Write(MessageID ?? ""); w.Write(CorrelationID != null); w.Write(CorrelationID ?? "");
            w.Write(Type != null); w.Write(Type ?? ""); w.Write(Timestamp); w.Write(Expiration); w.Write(DeliveryMode); w.Write(Priority);
            WriteBody(w);
        }
        protected virtual void WriteBody(BinaryWriter w) { }
        protected virtual void ReadBody(BinaryReader r) { }
        internal static JMessage Read(BinaryReader r, JQueue q)
        {
            JMessage m = r.ReadBoolean() ? (JMessage)new JMapMessage() : new JTextMessage();
            m.MessageID = r.ReadString(); bool c = r.ReadBoolean(); m.CorrelationID = r.ReadString(); if (!c) m.CorrelationID = null;
            bool t = r.ReadBoolean(); m.Type = r.ReadString(); if (!t) m.Type = null;
            m.Timestamp = r.ReadInt64(); m.Expiration = r.ReadInt64(); m.DeliveryMode = r.ReadInt32(); m.Priority = r.ReadInt32();
            m.Destination = q; m.ReadBody(r);
            return m;
        }
    }

    [JavaName("javax/jms/TextMessage")]
    public class JTextMessage : JMessage
    {
        internal string Text;
        public string getText() { return Text; }
        public void setText(string text) { Text = text; }
        protected override void WriteBody(BinaryWriter w) { w.Write(Text != null); w.Write(Text ?? ""); }
        protected override void ReadBody(BinaryReader r) { bool has = r.ReadBoolean(); Text = r.ReadString(); if (!has) Text = null; }
    }

    [JavaName("javax/jms/MapMessage")]
    public class JMapMessage : JMessage
    {
        readonly Dictionary<string, string> map = new Dictionary<string, string>();
        public string getString(string name) { string v; return map.TryGetValue(name, out v) ? v : null; }
        public void setString(string name, string value) { map[name] = value; }
        public bool itemExists(string name) { return map.ContainsKey(name); }
        protected override void WriteBody(BinaryWriter w)
        { w.Write(map.Count); foreach (var kv in map) { w.Write(kv.Key); w.Write(kv.Value != null); w.Write(kv.Value ?? ""); } }
        protected override void ReadBody(BinaryReader r)
        { for (int n = r.ReadInt32(); n > 0; n--) { string k = r.ReadString(); bool has = r.ReadBoolean(); string v = r.ReadString(); map[k] = has ? v : null; } }
    }
}
