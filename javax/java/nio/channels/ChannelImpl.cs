/*
 * Proxies the Java Channel interface. isOpen and close are forwarded to the wrapped Java object
 * through method descriptors that the static constructor creates once and stores in static fields.
 * From converts any proxy of this Java type into a ChannelImpl over a new handle.
 */
namespace java.nio.channels {
    using Codemesh.JuggerNET;


    /// <summary>
    /// <para>A nexus for I/O operations.</para>
    ///
    /// <para>A channel represents an open connection to an entity such as a
    /// hardware device, a file, a network socket, or a program component that
    /// is capable of performing one or more distinct I/O operations, for example
    /// reading or writing.</para>
    ///
    /// <para>A channel is either open or closed.  A channel is open upon creation,
    /// and once closed it remains closed.  Once a channel is closed, any attempt to
    /// invoke an I/O operation upon it will cause a {@link
    /// ClosedChannelException} to be thrown.  Whether or not a channel is open may
    /// be tested by invoking its {@link #isOpen isOpen} method.</para>
    ///
    /// <para>Channels are, in general, intended to be safe for multithreaded access
    /// as described in the specifications of the interfaces and classes that extend
    /// and implement this interface.</para>
    ///
    /// @see ReadableByteChannel
    /// @see WritableByteChannel
    /// @see ScatteringByteChannel
    /// @see GatheringByteChannel
    /// @see AsynchronousChannel
    /// @see NetworkChannel</summary>

    [JuggerNETProxyType(IsLeafType=true , CodegenVersion="3.3.13.2612")]
    public class ChannelImpl : JuggerNETProxyObject, Channel {

        static ChannelImpl() {
            // Binds the Java name to the .NET interface and to this class. The two descriptors
            // below are resolved against the result, so this line must run first.
            _cmj_theClass = JavaClass.RegisterClass("java/nio/channels/Channel", typeof(java.nio.channels.Channel), typeof(java.nio.channels.ChannelImpl));
            // "()Z" is the JNI signature for no arguments returning boolean, paired with CallBool
            // in isOpen. "()V" below pairs with CallVoid in close.
            isOpenFld_0 = new JavaMethod(_cmj_theClass , typeof(bool), "isOpen" , "()Z", false);
            closeFld_1 = new JavaMethod(_cmj_theClass , typeof(void), "close" , "()V", false);
        }



        /// <summary>
        ///   Constructor from a JNIHandle.
        /// </summary>
        /// <param name="jobj">Java object reference</param>
        public ChannelImpl (JNIHandle jobj) : base (jobj) { }

        /// <summary>
        /// Assigned once by the static constructor, and used by From for its type test.
        /// </summary>
        static JavaClass _cmj_theClass;




        /// <summary>
        ///   Type resolves the argument as an instance of the type, and
        ///   returns null if the argument is not a valid reference of the type.
        /// </summary>
        public static new java.nio.channels.ChannelImpl From (object proxy) {
            // An argument that is not a JavaProxy reaches IsTypeOf as null through the as cast. An
            // object that fails the test returns null rather than throwing.
            if (_cmj_theClass.IsTypeOf(proxy as JavaProxy)) {
                return new java.nio.channels.ChannelImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            } else {
                return null;
            }
        }




        static JavaMethod isOpenFld_0;
        /// <summary>
        ///   <para>Tells whether or not this channel is open.</para>
        /// </summary>
        ///
        /// <returns>
        ///   <tt>true</tt> if, and only if, this channel is open
        ///
        /// </returns>
        public System.Boolean isOpen(){
            // Each call asks the Java object afresh. No open state is cached on this side, so the
            // answer also reflects a close made from Java code.
            return isOpenFld_0.CallBool( this);
        }


        static JavaMethod closeFld_1;
        /// <summary>
        ///   <para>Closes this channel.</para>
        ///
        ///   <para>If this channel is already closed then invoking this method has no
        ///   effect.</para>
        /// </summary>
        ///
        /// <exception cref="IOException">
        ///   If an I/O error occurs
        /// </exception>
        public void close(){
            // Nothing changes on the .NET side after closing. The proxy keeps its handle, and
            // isOpen is the way to observe the closed state.
            closeFld_1.CallVoid( this);
        }
    }
}
