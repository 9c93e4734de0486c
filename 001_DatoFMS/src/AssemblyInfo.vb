Imports System.Reflection

<Assembly: AssemblyVersion("1.4.0.0")>
