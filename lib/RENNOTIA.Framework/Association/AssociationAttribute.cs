/*
 * An attribute that tags a class with an association type and a version level. A class can carry
 * several of them, and derived classes do not inherit them.
 */
using System;

namespace RENNOTIA.Framework.Association
{
    public enum AssociationType { Core2Client, FillingAppSystemMenuItemCommandMap, BasicPOS, Control }
    public enum VersionLevelType { FinalVersion, ControlType }

    /// <summary>Says in which editions and places the shell uses a class.</summary>
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true, Inherited = false)]
    public class AssociationAttribute : Attribute
    {
        /// <summary>
        /// With one argument the version level defaults to FinalVersion.
        /// </summary>
        public AssociationAttribute(AssociationType associationType) : this(associationType, VersionLevelType.FinalVersion) { }
        public AssociationAttribute(AssociationType associationType, VersionLevelType versionLevel)
        {
            AssociationType = associationType; VersionLevel = versionLevel;
        }
        public AssociationType AssociationType { get; private set; }
        public VersionLevelType VersionLevel { get; private set; }
    }
}
