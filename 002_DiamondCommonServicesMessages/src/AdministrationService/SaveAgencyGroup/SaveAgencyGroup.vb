' Defines the messages for saving an agency group. The request carries one AgencyGroup, and the
' response carries a Success flag together with its own AgencyGroup.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveAgencyGroup
    <DataContract()> _
        Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="AgencyGroup", EmitDefaultValue:=False)> _
            Private m_AgencyGroup As AgencyGroup
        Public Property AgencyGroup() As AgencyGroup
            Get
                Return m_AgencyGroup
            End Get
            Set(ByVal value As AgencyGroup)
                m_AgencyGroup = value
            End Set
        End Property
    End Class
    <DataContract()> _
        Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' A False value is not written, and the receiver reads False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
            Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        ''' <summary>
        ''' This member is separate from the request's AgencyGroup. It is omitted when Nothing, so a
        ''' receiver must handle a response that has no group.
        ''' </summary>
        <DataMember(Name:="AgencyGroup", EmitDefaultValue:=False)> _
        Private m_AgencyGroup As AgencyGroup
        Public Property AgencyGroup() As AgencyGroup
            Get
                Return m_AgencyGroup
            End Get
            Set(ByVal value As AgencyGroup)
                m_AgencyGroup = value
            End Set
        End Property
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyGroup.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyGroup.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
