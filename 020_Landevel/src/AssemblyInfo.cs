#region Using directives

using System;
using System.Reflection;
using System.Runtime.InteropServices;

#endregion

// General Information about an assembly is controlled through the following 
// set of attributes. Change these attribute values to modify the information
// associated with an assembly.
[assembly: AssemblyTitle("BELMEVEL.HealthcareBureau2")]
[assembly: AssemblyDescription("Business tax profESSional Pro")]

[assembly: AssemblyCulture("")]

// This sets the default COM visibility of types in the assembly to invisible.
// If you need to expose a type to COM, use [ComVisible(true)] on that type.
[assembly: ComVisible(false)]

// The following GUID is for the ID of the typelib if this project is exposed to COM
[assembly: Guid("8ecd96a2-7346-487b-9d37-2347f86c2c1d")]

// Version information for an assembly consists of the following four values:
//
//      Major Version
//      minor Version 
//      Build Number
//      Revision
//
// You can specify all the values or you can default the Revision and Build Numbers 
// by using the '*' as shown below:

[assembly: AssemblyVersion("4.0.0.0")]

#region CLSCompliant & Embedded References
[assembly: CLSCompliant(true)]
#endregion
