' Gives the LoadCoverageLayout response a named WCF message contract wrapper element.
Namespace DiamondComposerService.LoadCoverageLayout

    <System.ServiceModel.MessageContract(WrapperName:="LoadCoverageLayout.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
