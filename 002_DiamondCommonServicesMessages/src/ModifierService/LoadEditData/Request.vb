' Defines the LoadEditData request, whose RequestData adds no members of its own, so the message
' carries only what RequestDataBase holds.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ModifierService.LoadEditData
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "
#End Region

#Region " Public Properties "
#End Region

    End Class

    <MessageContract(WrapperName:="LoadEditData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
