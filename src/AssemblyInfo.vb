Imports System.Reflection
Imports System.Runtime.InteropServices

' General Information about an assembly is controlled through the following 
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

' Review the values of the assembly attributes

<Assembly: AssemblyTitle("送货单管理系统")> 
<Assembly: AssemblyDescription("送货单管理程序")> 
<Assembly: AssemblyCompany("启新开发工作室(Zalbera Studio)")> 
<Assembly: AssemblyProduct("送货单管理系统")> 
<Assembly: AssemblyCopyright("Copyright © zalbera 2014")> 
<Assembly: AssemblyTrademark("")> 

<Assembly: ComVisible(False)> 
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("tests")>

'The following GUID is for the ID of the typelib if this project is exposed to COM
<Assembly: Guid("0a37b668-5399-4d2a-a725-a9d8f3f65746")> 

' Version information for an assembly consists of the following four values:
'
'      Major Version
'      Minor Version 
'      Build Number
'      Revision
'
' You can specify all the values or you can default the Build and Revision Numbers 
' by using the '*' as shown below:

<Assembly: AssemblyVersion("1.0.0.3")> 
<Assembly: AssemblyFileVersion("1.0.0.3")> 

<Assembly: CLSCompliant(False)> 
