' Stand-in for the host program's SDK (see README): assembly attributes.
<Assembly: System.Reflection.AssemblyTitle("PsaSdk")>
