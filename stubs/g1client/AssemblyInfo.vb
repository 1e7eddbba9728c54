' Stand-in assembly: see the README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("g1client")>
