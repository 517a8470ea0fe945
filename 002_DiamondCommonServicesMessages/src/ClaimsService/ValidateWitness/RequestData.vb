' Defines the request and response messages for validating a witness by name. The request holds a
' Name and a flag telling whether the check is for a loss notice. The response returns a Success
' flag. Members use EmitDefaultValue False, so a False flag is omitted. The Name member starts as
' a new instance, so a freshly built request always carries a Name element.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.ValidateWitness
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' This flag is only written when True. A missing element means False to the receiver.
        ''' </summary>
        <DataMember(Name:="ValidateWitnessForLossNotice", EmitDefaultValue:=False)>
        Private m_ValidateWitnessForLossNotice As Boolean
        ''' <summary>
        ''' The initializer gives each new request a Name, so callers can set its parts without
        ''' creating one. A data-contract deserializer does not run this initializer, so a received
        ''' request without a Name element has Nothing here.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As Name = New Name

        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property ValidateWitnessForLossNotice() As Boolean
            Get
                Return m_ValidateWitnessForLossNotice
            End Get
            Set(value As Boolean)
                m_ValidateWitnessForLossNotice = value
            End Set
        End Property

        Public Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(value As Name)
                ' This setter assigns directly. Setting Nothing drops the Name member from the
                ' serialized request.
                m_Name = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region
    End Class
    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Success is omitted when False, so a failed validation returns no Success element.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region
    End Class
    ''' <summary>
    ''' These are the wrapper element names for the ValidateWitness request and response messages.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="ValidateWitness.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="ValidateWitness.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
