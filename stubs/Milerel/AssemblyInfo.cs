// Stand-in assembly: see the README (stubs/).
[assembly: System.Reflection.AssemblyTitle("Milerel")]
