' Messages for loading claim payee change reasons. The request carries nothing beyond its base
' class, and the response returns an InsCollection of ClaimPayeeChangeReason. The property is
' named CliamPayeeChangeReason while its wire element is ClaimPayeeChangeReason: code uses the
' first name, the message the second.
Namespace ClaimsService.LoadClaimPayeeChangeReason
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Administration.ClaimPayeeChangeReason))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Initialised to an empty collection only for responses built with New. Deserialization
        ''' skips the initializer, so a message without this element yields Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeChangeReason", EmitDefaultValue:=False)>
        Private m_ClaimPayeeChangeReason As Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeeChangeReason) = New Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeeChangeReason)

        Public Property CliamPayeeChangeReason() As Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeeChangeReason)
            Get
                Return (m_ClaimPayeeChangeReason)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeeChangeReason))
                m_ClaimPayeeChangeReason = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimPayeeChangeReason.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimPayeeChangeReason.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
