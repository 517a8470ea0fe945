' Messages for loading claim payee phrases. The request adds nothing to RequestDataBase, and the
' response holds an InsCollection of ClaimPayeePhrase exposed through the property
' CliamPayeePhrase. KnownType registers ClaimPayeePhrase so the serializer can read the items.
Namespace ClaimsService.LoadClaimPayeePhrase
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Administration.ClaimPayeePhrase))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The element name is CLaimPayeePhrase with exactly that casing, and XML names are case
        ''' sensitive. The empty-collection initializer applies only to objects built with New, not
        ''' to deserialized ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CLaimPayeePhrase", EmitDefaultValue:=False)>
        Private m_ClaimPayeePhrase As Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeePhrase) = New Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeePhrase)

        Public Property CliamPayeePhrase() As Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeePhrase)
            Get
                Return (m_ClaimPayeePhrase)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Administration.ClaimPayeePhrase))
                m_ClaimPayeePhrase = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimPayeePhrase.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimPayeePhrase.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
