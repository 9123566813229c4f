<Assembly: System.Reflection.AssemblyTitle("CuFAS2")>
<Assembly: System.Reflection.AssemblyProduct("CuFAS2")>
<Assembly: System.Reflection.AssemblyCopyright("Copyright © CuFAS2-Entwickler")>
<Assembly: System.Reflection.AssemblyTrademark("14.12.2026")>
<Assembly: System.Reflection.AssemblyVersion("2.0.0.0")>
<Assembly: System.Reflection.AssemblyFileVersion("2.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("CuFAS2.Tests")>
