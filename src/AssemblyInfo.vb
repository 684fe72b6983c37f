Imports System.Reflection
Imports System.Runtime.InteropServices

' General Information about an assembly is controlled through the following 
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

' Review the values of the assembly attributes

<Assembly: AssemblyTitle("-")>
<Assembly: AssemblyDescription("")>
<Assembly: AssemblyConfiguration("")>
<Assembly: AssemblyCompany("Example Studio")>
<Assembly: AssemblyProduct("KooL Greeter")>
<Assembly: AssemblyCopyright("Copyright © Example Studio 2013")>
<Assembly: AssemblyTrademark("")>
<Assembly: AssemblyCulture("")>

'The following GUID is for the ID of the typelib if this project is exposed to COM
<Assembly: Guid("60bfc590-550c-4874-835e-779caebb53da")>

' Version information for an assembly consists of the following four values:
'
'      Major Version
'      Minor Version 
'      Build Number
'      Revision

<Assembly: AssemblyVersion("3.3.0.0")>
<Assembly: AssemblyFileVersion("3.3.0.0")>

<Assembly: Runtime.CompilerServices.InternalsVisibleTo("App.Tests")>
