' Defines the messages for saving an other-carrier record. The request carries the OtherCarrier
' object. The response returns a Boolean outcome and an integer OtherCarrierId.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveOtherCarrier
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Nothing is omitted, so a request with no carrier arrives with this property set to
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="OtherCarrier", EmitDefaultValue:=False)> _
        Private m_OtherCarrier As OtherCarrier

        Public Property OtherCarrier() As OtherCarrier
            Get
                Return m_OtherCarrier
            End Get
            Set(ByVal value As OtherCarrier)
                m_OtherCarrier = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written and reads back as False.
        ''' </summary>
        <DataMember(Name:="SaveOtherCarrier", EmitDefaultValue:=False)> _
        Private m_SaveOtherCarrier As Boolean

        ''' <summary>
        ''' An identifier of 0 is omitted and arrives as 0, so the receiver cannot tell 0 from an
        ''' unset value.
        ''' </summary>
        <DataMember(Name:="OtherCarrierId", EmitDefaultValue:=False)> _
        Private m_OtherCarrierId As Integer

        Public Property SaveOtherCarrier() As Boolean
            Get
                Return m_SaveOtherCarrier
            End Get
            Set(ByVal value As Boolean)
                m_SaveOtherCarrier = value
            End Set
        End Property

        Public Property OtherCarrierId() As Integer
            Get
                Return m_OtherCarrierId
            End Get
            Set(ByVal value As Integer)
                m_OtherCarrierId = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveOtherCarrier.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveOtherCarrier.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
