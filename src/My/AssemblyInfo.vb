Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("Jersey Creator")>
<Assembly: AssemblyDescription("Designs baseball jerseys: parts, colours, wordmark, patches and layers, saved as PNG and as templates.")>
<Assembly: AssemblyCompany("elrelor Software")>
<Assembly: AssemblyProduct("Jersey Creator")>
<Assembly: AssemblyCopyright("Copyright © elrelor Software 2026")>
<Assembly: AssemblyTrademark("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("JerseyCreator.Tests")>
