Imports System.Reflection

' Version 2.3: the data version the program writes, and the one the update check is answered with.
' No AssemblyCompany: Mono names the My.Settings folder (~/.local/share/<company>) after it; one would move it.
<Assembly: AssemblyTitle("zalmeRo")>
<Assembly: AssemblyProduct("zalmeRo")>
<Assembly: AssemblyVersion("2.3.0.0")>
<Assembly: AssemblyFileVersion("2.3.0.0")>
