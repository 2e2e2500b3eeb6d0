/*
 * Starts a JVM whose JNDI context is a file-system directory inside a fresh temp folder. It then
 * sends a text message through queue Q1 and reads it back, checking that delivery mode, priority
 * and time-to-live each land in their own field. Both naming options go into the -D table before
 * Load, because the InitialContext in the test reads them from the JVM's system properties.
 */
using System;
using System.IO;
using Codemesh.JuggerNET;
using javax.jms;
using javax.naming;
using Xunit;

// The Java API proxies (017) over the JuggerNET stand-in: arguments must reach Java in the order the JNI signatures give.
public class JavaxTests : IDisposable
{
    readonly string data = Path.Combine(Path.GetTempPath(), "JavaxTests-" + Guid.NewGuid().ToString("N"));

    public JavaxTests()
    {
        Directory.CreateDirectory(Path.Combine(data, "Q1"));
        IJvmLoader jvm = JvmLoader.GetJvmLoader();
        jvm.DashDOption["java.naming.factory.initial"] = "com.sun.jndi.fscontext.RefFSContextFactory";
        jvm.DashDOption["java.naming.provider.url"] = new Uri(data).AbsoluteUri;
        jvm.Load();
    }

    public void Dispose() { try { Directory.Delete(data, true); } catch { } }

    [Fact]
    public void QueueSenderSend_PassesDeliveryModePriorityAndTimeToLiveInSignatureOrder()
    {
        var ctx = new InitialContext();
        var factory = (QueueConnectionFactory)ctx.lookup("ConnectionFactory");
        var queue = (Queue)ctx.lookup("Q1");
        QueueConnection connection = factory.createQueueConnection();
        QueueSession session = connection.createQueueSession(false, SessionImpl.AUTO_ACKNOWLEDGE);
        connection.start();
        session.createSender(queue).send(session.createTextMessage(), DeliveryModeImpl.NON_PERSISTENT, 7, 60000L);
        var got = (TextMessage)session.createReceiver(queue).receive(2000L);
        Assert.Equal(DeliveryModeImpl.NON_PERSISTENT, got.getJMSDeliveryMode());
        Assert.Equal(7, got.getJMSPriority());
        // Expiration is the send timestamp plus the time-to-live. A value of 60000 here shows that
        // the fourth argument, not the priority 7, was taken as the lifetime.
        Assert.Equal(got.getJMSTimestamp() + 60000L, got.getJMSExpiration());
        connection.close();
    }
}
