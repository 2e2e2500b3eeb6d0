/*
 * Defines what a component hands the shell. An initializer base has Initialize call four
 * overridable steps in a fixed order, and plain types hold what those steps produce: titles,
 * entity actions guarded by a security key, logical resources, menu links and subsystems. UIView
 * adds a lazily fetched, cached table for list views.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using RENNOTIA.Framework.Common;
using RENNOTIA.Framework.Security;

namespace RENNOTIA.Framework.UI
{
    /// <summary>A component's plug-in entry: the shell makes it and calls Initialize to take the component's links, actions and resources.</summary>
    public abstract class ComponentInitializerBase
    {
        /// <summary>
        /// The collection exists before Initialize runs, so GetEntityActions has a list to add to.
        /// </summary>
        protected ComponentInitializerBase() { EntityActions = new EntityActionCollection(); }

        public ComponentInfo ComponentInfo { get; private set; }
        public EntityActionCollection EntityActions { get; private set; }

        public void Initialize()
        {
            // ComponentInfo stays null unless GetComponentInfo is overridden.
            ComponentInfo = GetComponentInfo();
            AddLogicalResources();
            AddUILinks();
            // The same collection is passed on every call, so a second Initialize adds to what the
            // first one left unless the override clears it.
            GetEntityActions(EntityActions);
        }

        protected virtual ComponentInfo GetComponentInfo() { return null; }
        protected virtual void AddUILinks() { }
        protected virtual void GetEntityActions(EntityActionCollection actions) { }
        protected virtual void AddLogicalResources() { }
    }

    public class ComponentInfo
    {
        public ComponentInfo(string titlePersian, string titleEnglish) { TitlePersian = titlePersian; TitleEnglish = titleEnglish; }
        public string TitlePersian { get; private set; }
        public string TitleEnglish { get; private set; }
    }

    public class EntityAction
    {
        public string Name, TitlePersian, TitleEnglish;
        public Icon Icon;
        public Func<IIterator, object> Action;
        public SecurityKey SecurityKey;

        /// <summary>
        /// Runs the delegate with the iterator. A null Action throws NullReferenceException.
        /// </summary>
        public object Execute(IIterator iterator) { return Action(iterator); }
    }

    public class EntityActionCollection : List<EntityAction>
    {
        public void AddCustomEntityAction(string name, string titlePersian, string titleEnglish, Icon icon, Func<IIterator, object> action, SecurityKey securityKey)
        {
            // There is no check for a repeated name, so duplicates are kept in order.
            Add(new EntityAction { Name = name, TitlePersian = titlePersian, TitleEnglish = titleEnglish, Icon = icon, Action = action, SecurityKey = securityKey });
        }
    }

    public class LogicalResource
    {
        public LogicalResource(string name, string titlePersian, string titleEnglish) { Name = name; TitlePersian = titlePersian; TitleEnglish = titleEnglish; }
        public string Name { get; private set; }
        public string TitlePersian { get; private set; }
        public string TitleEnglish { get; private set; }
    }

    public class UILink
    {
        public string Name { get; set; }
        public int Order { get; set; }
    }

    public class UILinkCollection : List<UILink>
    {
        /// <summary>
        /// Order is stored as given, and nothing here sorts by it.
        /// </summary>
        public void AddCustomUILink(string name, int order) { Add(new UILink { Name = name, Order = order }); }
    }

    /// <summary>A part of the shell's menu with its links and the resources that security keys are granted on.</summary>
    public class SubSystem
    {
        /// <summary>
        /// One shared instance, so anything added to its lists is seen by every user of Reports.
        /// </summary>
        public static readonly SubSystem Reports = new SubSystem("Reports");

        public SubSystem(string name) { Name = name; UILists = new UILinkCollection(); LogicalResources = new List<LogicalResource>(); }
        public string Name { get; private set; }
        public UILinkCollection UILists { get; private set; }
        public List<LogicalResource> LogicalResources { get; private set; }
    }

    /// <summary>A list of entities that a selector or list shows.</summary>
    public abstract class UIView
    {
        /// <summary>
        /// Null until Data is first read. If FetchData returns null, it is called again on the next
        /// read.
        /// </summary>
        DataTable data;

        /// <summary>The view's rows, fetched on first use and kept for the selectors that share the view.</summary>
        public DataTable Data { get { return data ?? (data = FetchData()); } }

        protected abstract DataTable FetchData();
    }
}
