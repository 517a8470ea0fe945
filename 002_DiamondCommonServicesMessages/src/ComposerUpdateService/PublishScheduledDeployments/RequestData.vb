' Request payload for PublishScheduledDeployments with no fields of its own, so only what
' RequestDataBase carries is sent.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects


Namespace ComposerUpdateService.PublishScheduledDeployments

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        #Region "Declarations"

        #End Region


        #Region "Properties"

        #End Region


        #Region "Methods"

        #End Region

    End Class

End Namespace
