' Holds the assembly name as a constant shared within this project.
Imports Diamond.Common.Services.Messages
Namespace Global.Diamond.Common.Services
   Friend Module _Shared
      Public Const AssemblyName = "Diamond.Common.Services"
   End Module
End Namespace
