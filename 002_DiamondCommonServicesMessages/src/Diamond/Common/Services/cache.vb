' Keeps one module-wide Boolean flag, False until code sets it.
Imports Diamond.Common.Services.Messages
Namespace Global.Diamond.Common.Services
   Friend Module cache
      Public WarmUpStarted As Boolean = False
   End Module
End Namespace
