Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("Sahne")>
<Assembly: AssemblyDescription("Intrastat-Meldung aus büro+")>
<Assembly: AssemblyCompany("Musterfirma GmbH")>
<Assembly: AssemblyProduct("Sahne")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("2026.1.0.0")>
<Assembly: AssemblyFileVersion("2026.1.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Sahne.Tests")>
