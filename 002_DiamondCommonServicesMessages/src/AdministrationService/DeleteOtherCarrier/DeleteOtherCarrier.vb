' Defines the messages for deleting an other-carrier record, identified by an other-carrier
' identifier together with an agency identifier. The response reports the outcome in a Boolean
' named after the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.DeleteOtherCarrier
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False omits zero, so an unset identifier reads back as 0 on the
        ''' receiving side.
        ''' </summary>
        <DataMember(Name:="OtherCarrierId", EmitDefaultValue:=False)> _
        Private m_OtherCarrierId As Integer

        Public Property OtherCarrierId() As Integer
            Get
                Return m_OtherCarrierId
            End Get
            Set(ByVal value As Integer)
                m_OtherCarrierId = value
            End Set
        End Property

        ''' <summary>
        ''' Sent alongside OtherCarrierId; both are plain integers, and this class applies no range
        ''' check to either.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Holds the outcome flag; False is not serialized, and an absent element reads as False.
        ''' </summary>
        <DataMember(Name:="DeleteOtherCarrier", EmitDefaultValue:=False)> _
        Private m_DeleteOtherCarrier As Boolean

        Public Property DeleteOtherCarrier() As Boolean
            Get
                Return m_DeleteOtherCarrier
            End Get
            Set(ByVal value As Boolean)
                m_DeleteOtherCarrier = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteOtherCarrier.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteOtherCarrier.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
