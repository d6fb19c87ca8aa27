Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("cytaNia")>
<Assembly: AssemblyDescription("Administración de empresas, sucursales, usuarios y accesos")>
<Assembly: AssemblyCompany("cytaNia")>
<Assembly: AssemblyProduct("cytaNia")>
<Assembly: AssemblyCopyright("Copyright © cytaNia 2026")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("cytaNia.Tests")>
