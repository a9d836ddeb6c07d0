using System;
using System.Reflection;
using System.Resources;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.Versioning;

[assembly:AssemblyCompany("Example Author")]
[assembly:AssemblyConfiguration("")]
[assembly:AssemblyCopyright("Copyright © 2012 by Example Organisation")]
[assembly:AssemblyDescription("Log file analysator")]
[assembly:AssemblyFileVersion("1.0.0.0")]
[assembly:AssemblyProduct("SyroDor")]
[assembly:AssemblyTitle("SyroDor")]
[assembly:AssemblyTrademark("")]
[assembly:ComVisible(false)]
[assembly:Guid("626ff0ba-ad05-4e01-8b15-4ed7bc354a1c")]
[assembly:NeutralResourcesLanguage("de")]
[assembly:RuntimeCompatibility(WrapNonExceptionThrows=true)]
[assembly:TargetFramework(".NETFramework,Version=v4.0", FrameworkDisplayName=".NET Framework 4")]

[assembly:AssemblyVersion("1.0.0.0")]
