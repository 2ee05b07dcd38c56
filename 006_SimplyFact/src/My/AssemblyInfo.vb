Imports System.Reflection
Imports System.Runtime.InteropServices

' General Information about an assembly is controlled through the following
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

' Review the values of the assembly attributes
' (the splash screen shows the title and the version's major and minor, the About box the version;
' the release notes are chosen by major.minor.revision)

<Assembly: AssemblyTitle("SimplyFact")>
<Assembly: AssemblyDescription("")>
' No AssemblyCompany: Mono names the user settings' folder after it, and without it after the
' program's root namespace (SimplyFact), where the settings have always been kept.
<Assembly: AssemblyProduct("SimplyFact")>
<Assembly: AssemblyCopyright("")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

'The following GUID is for the ID of the typelib if this project is exposed to COM
<Assembly: Guid("25212c52-81e6-44ed-b46a-db0ac8808e48")>

' Version information for an assembly consists of the following four values:
'
'      Major Version
'      Minor Version
'      Build Number
'      Revision
'
' You can specify all the values or you can default the Build and Revision Numbers
' by using the '*' as shown below:
' <Assembly: AssemblyVersion("1.0.*")>

<Assembly: AssemblyVersion("1.5.0.0")>
<Assembly: AssemblyFileVersion("1.5.0.0")>
