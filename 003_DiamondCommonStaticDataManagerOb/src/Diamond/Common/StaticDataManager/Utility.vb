' Exposes a fixed revision counter for Utility, returning 4 on every call.
Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager

  Partial Public Class Utility

    Public Shared ReadOnly Property RevisionCounter() As Integer
      Get
		Return 4
      End Get
    End Property

  End Class

End Namespace
