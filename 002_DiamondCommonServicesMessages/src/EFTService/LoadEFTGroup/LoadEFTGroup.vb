' Defines the request and response for loading one EFT group by its numeric identifier, with the
' response returning the EftGroup object as its single member.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EFT
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.LoadEFTGroup

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' An EFTGroupId of 0 is not written and arrives as 0, so 0 cannot be told apart from a missing
    ''' identifier.
    ''' </summary>
    <DataMember(Name:="EFTGroupId", EmitDefaultValue:=False)>
    Private m_EFTGroupId As Integer

    Public Property EFTGroupId As Integer
        Get
            Return Me.m_EFTGroupId
        End Get
        Set(value As Integer)
            Me.m_EFTGroupId = value
        End Set
    End Property
End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Nothing is left out, and a response without this element reads back as Nothing.
    ''' </summary>
    <DataMember(Name:="EFTGroup", EmitDefaultValue:=False)>
    Private m_EFTGroup As EftGroup

    Public Property EFTGroup As EftGroup
        Get
            Return Me.m_EFTGroup
        End Get
        Set(value As EftGroup)
            Me.m_EFTGroup = value
        End Set
    End Property
End Class

<System.ServiceModel.MessageContract(WrapperName:="LoadEFTGroup.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="LoadEFTGroup.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
