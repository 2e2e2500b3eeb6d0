// Stand-in for HP Quality Center's TDAPIOLELib: the test sets of a project kept in an XML file, whose path is the
// setting "TDAPIOLELib.TestSetFile" (default QCTestSets.xml beside the program). Layout:
// <QC><Folder Name=".."><TestSet ID="1" Name=".."><Test Name=".." Type=".." Status=".." TS_RESPONSIBLE=".."><Run Name=".." Status=".." RN_DURATION=".."/>
using System;
using System.Collections;
using System.Configuration;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace TDAPIOLELib
{
    public class List : IEnumerable
    {
        private readonly ArrayList items;
        internal List(IEnumerable source) { items = new ArrayList(source.Cast<object>().ToArray()); }
        public int Count { get { return items.Count; } }
        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
    }

    // Base of the stored entities: a field is an attribute of the entity's element.
    public abstract class QCEntity
    {
        internal readonly XElement Element;
        protected QCEntity(XElement element) { Element = element; }
        public object Field(string FieldName) { return (string)Element.Attribute(FieldName); }
        public string Name { get { return (string)Element.Attribute("Name"); } }
        public string Status { get { return (string)Element.Attribute("Status"); } }
    }

    public class TestSetFactory
    {
        private readonly XDocument doc;
        public TestSetFactory() : this(null) { }
        public TestSetFactory(string file)
        {
            file = file ?? ConfigurationManager.AppSettings["TDAPIOLELib.TestSetFile"] ?? "QCTestSets.xml";
            doc = XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file));
        }
        // The filter is a test set name; empty lists every test set.
        public List NewList(string Filter)
        {
            return new List(doc.Descendants("TestSet").Where(e => string.IsNullOrEmpty(Filter) || (string)e.Attribute("Name") == Filter).Select(e => new TestSet(e)));
        }
    }

    public class TestSet : QCEntity
    {
        internal TestSet(XElement e) : base(e) { }
        public int ID { get { return (int)Element.Attribute("ID"); } }
        public TestSetFolder TestSetFolder { get { return new TestSetFolder(Element.Parent); } }
    }

    public class TestSetFolder : QCEntity
    {
        internal TestSetFolder(XElement e) : base(e) { }
        // Instances of every test set in the folder and its subfolders whose name holds Pattern.
        public List FindTestInstances(string Pattern, bool MatchCase = false, string Filter = "")
        {
            var cmp = MatchCase ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
            return new List(Element.Descendants("TestSet").SelectMany(s => s.Elements("Test")).Where(t => string.IsNullOrEmpty(Pattern) || ((string)t.Attribute("Name") ?? "").IndexOf(Pattern, cmp) >= 0).Select(t => new TSTest(t)));
        }
    }

    public class TSTest : QCEntity
    {
        internal TSTest(XElement e) : base(e) { }
        public string Type { get { return (string)Element.Attribute("Type"); } }
        public TestSet TestSet { get { return new TestSet(Element.Parent); } }
        public RunFactory RunFactory { get { return new RunFactory(Element); } }
    }

    public class RunFactory
    {
        private readonly XElement test;
        internal RunFactory(XElement test) { this.test = test; }
        public List NewList(string Filter)
        {
            return new List(test.Elements("Run").Where(r => string.IsNullOrEmpty(Filter) || (string)r.Attribute("Name") == Filter).Select(r => new Run(r)));
        }
    }

    public class Run : QCEntity
    {
        internal Run(XElement e) : base(e) { }
    }
}
