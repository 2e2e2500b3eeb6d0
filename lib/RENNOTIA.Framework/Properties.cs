[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("CsTests")]
