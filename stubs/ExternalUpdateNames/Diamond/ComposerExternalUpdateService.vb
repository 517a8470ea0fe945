' Stand-in for the class Diamond.ComposerExternalUpdateService of assembly Diamond (the larger
' program's server, not rebuilt here), which ComposerExternalUpdateServiceProxy creates in process:
' the external update stand-in of Diamond.Services under that name.

''' <summary>The external update service of stubs/DiamondServices, as the typed proxy names it.</summary>
Public Class ComposerExternalUpdateService
    Inherits Global.Diamond.Services.ComposerExternalUpdateService
End Class
