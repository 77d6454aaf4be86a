Imports System.Reflection

' The program's title and version, as the About box (ProductInfoForm) shows them.
<Assembly: AssemblyTitle("BELMEVEL")>
<Assembly: AssemblyProduct("BELMEVEL")>
<Assembly: AssemblyDescription("Accounting and business management")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
