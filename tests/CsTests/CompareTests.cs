using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using COMPAREFILESXLib;
using Xunit;

namespace CsTests
{
    // 006's event provider: handlers are connected to the component through one advised sink each.
    public class CompareTests
    {
        class Point : UCOMIConnectionPoint
        {
            public readonly List<object> Sinks = new List<object>();
            public readonly List<int> Unadvised = new List<int>();
            public void Advise(object pUnkSink, out int pdwCookie) { Sinks.Add(pUnkSink); pdwCookie = 100 + Sinks.Count; }
            public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); }
            public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
            public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
            public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotSupportedException(); }
        }

        class Container : UCOMIConnectionPointContainer
        {
            public readonly Point Point = new Point();
            public readonly List<Guid> Asked = new List<Guid>();
            public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) { Asked.Add(riid); ppCP = Point; }
            public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
        }

        static _DCompareFilesXEvents_Event Provider(Container c)
        {
            Type t = typeof(_DCompareFilesXEvents_SinkHelper).Assembly.GetType("COMPAREFILESXLib._DCompareFilesXEvents_EventProvider");
            object provider = Activator.CreateInstance(t, c);
            GC.SuppressFinalize(provider); // its finalizer releases a COM connection point; this one is managed
            return (_DCompareFilesXEvents_Event)provider;
        }

        [Fact]
        public void AddedHandlersGetTheComponentsEventsThroughTheirOwnSinks()
        {
            Container c = new Container();
            _DCompareFilesXEvents_Event events = Provider(c);
            int completed = -1;
            events.OnError += (int code, ref string text) => text = "seen " + code;
            events.FileCompareCompleted += r => completed = r;
            Assert.Equal(new[] { typeof(_DCompareFilesXEvents).GUID }, c.Asked);
            Assert.Equal(2, c.Point.Sinks.Count);
            string[] texts = new string[2];
            for (int i = 0; i < 2; i++)
            {
                _DCompareFilesXEvents sink = (_DCompareFilesXEvents)c.Point.Sinks[i];
                texts[i] = "error";
                sink.OnError(7, ref texts[i]);
                sink.FileCompareCompleted(3);
            }
            Assert.Equal(new[] { "seen 7", "error" }, texts);
            Assert.Equal(3, completed);
        }

        [Fact]
        public void RemovingAHandlerUnadvisesOnlyItsSinkAndKeepsTheConnection()
        {
            Container c = new Container();
            _DCompareFilesXEvents_Event events = Provider(c);
            int first = 0, second = 0;
            _DCompareFilesXEvents_FileCompareStartedEventHandler a = () => first++, b = () => second++;
            events.FileCompareStarted += a;
            events.FileCompareStarted += b;
            events.FileCompareStarted -= a;
            Assert.Equal(new[] { 101 }, c.Point.Unadvised);
            ((_DCompareFilesXEvents)c.Point.Sinks[1]).FileCompareStarted();
            Assert.Equal(new[] { 0, 1 }, new[] { first, second });
            events.DirCompareStarted += () => { };
            Assert.Single(c.Asked);
        }

        [Fact]
        public void RemovingAHandlerBeforeAnyIsAddedDoesNothing()
        {
            Container c = new Container();
            _DCompareFilesXEvents_Event events = Provider(c);
            events.FileCompareCompleted -= r => { };
            events.OnError -= (int code, ref string text) => { };
            Assert.Empty(c.Asked);
        }
    }
}
