' Empty request payload for LoadAccountList; anything sent comes from the inherited
' RequestDataBase members.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadAccountList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        'No special request values necessary
    End Class

End Namespace
