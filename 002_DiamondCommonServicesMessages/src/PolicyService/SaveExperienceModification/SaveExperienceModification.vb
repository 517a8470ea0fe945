' Defines the WCF messages for saving an experience modification against a policy. The request
' carries the policy id and the item, and the response returns a success flag and the item. Unlike
' the other response data classes here, ResponseData derives from InsObject rather than
' ResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.SaveExperienceModification

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer
    <DataMember(Name:="Item", EmitDefaultValue:=False)>
    Private m_Item As ExperienceModification

    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            m_PolicyId = value
        End Set
    End Property
    Public Property Item As ExperienceModification
        Get
            Return m_Item
        End Get
        Set(value As ExperienceModification)
            m_Item = value
        End Set
    End Property

End Class

''' <summary>
''' KnownType registers ExperienceModification with the serializer so the Item member can be
''' resolved when the response is read.
''' </summary>
<DataContract()>
<KnownType(GetType(ExperienceModification))>
Public Class ResponseData
    Inherits InsObject

    ''' <summary>
    ''' A Success of False is not written, so a receiver that finds the member absent reads False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    <DataMember(Name:="Item", EmitDefaultValue:=False)> _
    Private m_Item As ExperienceModification

    Public Property Success As Boolean
        Get
            Return m_Success
        End Get
        Set(value As Boolean)
            m_Success = value
        End Set
    End Property

    Public Property Item As ExperienceModification
        Get
            Return m_Item
        End Get
        Set(value As ExperienceModification)
            m_Item = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="SaveExperienceModification.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="SaveExperienceModification.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
