' Stand-in for the class Composer.Services.ComposerExternalUpdateService of assembly Composer.Services
' (the composer's server, not rebuilt here), which TransparentProxyFactory creates in process for a
' composer contract: the external update stand-in of Diamond.Services under that name.

''' <summary>The external update service of stubs/DiamondServices, as the transparent proxy names it.</summary>
Public Class ComposerExternalUpdateService
    Inherits Global.Diamond.Services.ComposerExternalUpdateService
End Class
