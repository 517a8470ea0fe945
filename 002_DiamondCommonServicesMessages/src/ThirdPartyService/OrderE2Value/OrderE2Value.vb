' Defines the request and response contracts for this order operation. The request carries a
' location, a barn building, a version id, a policy id and a policy image number. The response
' returns a location and a barn building. Request and Response wrap these bodies as WCF message
' contracts. Neither data class has serialization callbacks, so members travel exactly as set, and
' EmitDefaultValue False omits zeros and null references, which read back as 0 and Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.OrderE2Value
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Private m_Location As Policy.Location
        ''' <summary>
        ''' A VersionId of 0 is left out of the message, so the receiver cannot tell an unset
        ''' VersionId from 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        ''' <summary>
        ''' PolicyId and PolicyImageNum are each sent only when nonzero, so a receiver seeing 0 in
        ''' either has no value for it.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        <DataMember(Name:="BarnBuilding", EmitDefaultValue:=False)>
        Private m_BarnBuilding As Policy.BarnBuilding

        Public Property Location As Policy.Location
            Get
                Return m_Location
            End Get
            Set(value As Policy.Location)
                m_Location = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property BarnBuilding As Policy.BarnBuilding
            Get
                Return m_BarnBuilding
            End Get
            Set(value As Policy.BarnBuilding)
                m_BarnBuilding = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns the same two object types that the request sends; either is Nothing when the reply
    ''' leaves it out.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase
        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Private m_Location As Policy.Location
        <DataMember(Name:="BarnBuilding", EmitDefaultValue:=False)>
        Private m_BarnBuilding As Policy.BarnBuilding

        Public Property Location As Policy.Location
            Get
                Return m_Location
            End Get
            Set(value As Policy.Location)
                m_Location = value
            End Set
        End Property

        Public Property BarnBuilding As Policy.BarnBuilding
            Get
                Return m_BarnBuilding
            End Get
            Set(value As Policy.BarnBuilding)
                m_BarnBuilding = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The wrapper name becomes the element enclosing the message body and must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="OrderE2Value.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="OrderE2Value.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
