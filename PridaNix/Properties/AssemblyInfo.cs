using System.Runtime.CompilerServices;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

// Burn's managed host looks for this attribute to find the bootstrapper application.
[assembly: BootstrapperApplication(typeof(PridaNix.ManagedUx))]
[assembly: InternalsVisibleTo("CsTests")]
