' Defines the save of a policy holder's EFT account information. The request carries one
' EftAccountPolicyHolder object, and the response adds no members of its own. The contract
' attributes are fully qualified because System.Runtime.Serialization is not imported here.
Imports Diamond.Common.Objects
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.SavePolicyHolderEftInfo
<System.Runtime.Serialization.DataContractAttribute()>
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

    ''' <summary>
    ''' A Nothing holder is left out of the message, and the receiver then reads Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="EFTAccountPolicyHolder", EmitDefaultValue:=False)>
    Private m_EFTAccountPolicyHolder As Objects.EFT.EftAccountPolicyHolder
    Public Property EFTAccountPolicyHolder() As Objects.EFT.EftAccountPolicyHolder
        Get
            Return Me.m_EFTAccountPolicyHolder
        End Get
        Set(value As Objects.EFT.EftAccountPolicyHolder)
            Me.m_EFTAccountPolicyHolder = value
        End Set
    End Property
End Class

''' <summary>
''' With no members here, anything a caller reads from this response comes from ResponseDataBase.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute()>
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

End Class

<System.ServiceModel.MessageContract(WrapperName:="SavePolicyHolderEftInfo.Request")>
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="SavePolicyHolderEftInfo.Response")>
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
End Class
End Namespace
