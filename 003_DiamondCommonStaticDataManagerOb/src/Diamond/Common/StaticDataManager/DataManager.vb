Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager

  ''' <summary>
  ''' Represents a static data manager
  ''' </summary>
  Public MustInherit Class DataManager

  End Class

End Namespace
