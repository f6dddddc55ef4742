Imports System
Imports System.Reflection
Imports System.Runtime.InteropServices

' General information about an assembly is controlled through the following
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

' Review the values of the assembly attributes

<Assembly: AssemblyTitle("Synora")>
<Assembly: AssemblyDescription("Configuration of the Synora controller")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("Synora")>
<Assembly: AssemblyCopyright("Copyright ©  2021")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

' Version information for an assembly consists of the following four values:
'
'      Major Version
'      Minor Version
'      Build Number
'      Revision
'
<Assembly: AssemblyVersion("1.4.4.0")>
<Assembly: AssemblyFileVersion("1.4.4.0")>

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Synora.Tests")>
