Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums

Namespace UtilityService.VerifyAddress

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"
    ''' <summary>
    ''' The address criteria sent in will be used for this request.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="Criteria", EmitDefaultValue:=False)> _
    Private m_Criteria As Objects.AddressVerification.VerifiedAddressCriteria

#End Region

#Region "Class Properties"
    ''' <summary>
    ''' The address criteria sent in will be used for this request.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Criteria() As Objects.AddressVerification.VerifiedAddressCriteria
        Get
            ' The same VerifiedAddressCriteria type travels both ways; the response has its own
            ' Criteria, and nothing here copies the request's into it.
            Return (m_Criteria)
        End Get
        Set(ByVal value As Objects.AddressVerification.VerifiedAddressCriteria)
            m_Criteria = value
        End Set
    End Property

#End Region

End Class

#End Region

#Region "Response Data"

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"

    ''' <summary>
    ''' Indicates whether the call was successful in reaching out to the 3rd party service provider that does address validation
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Private m_Success As Boolean

    ''' <summary>
    ''' Includes a list of 1 or more returned Addresses, and info on whether the address match was verifed.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="Criteria", EmitDefaultValue:=False)> _
    Private m_Criteria As Objects.AddressVerification.VerifiedAddressCriteria

#End Region

#Region "Class Properties"
    ''' <summary>
    ''' Indicates whether the call was successful in reaching out to the 3rd party service provider that does address validation
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Success() As Boolean
        Get
            ' A Success of False is left out of the message and read back as False, so a failed
            ' call and a response where Success was never set look the same to the receiver.
            Return (m_Success)
        End Get
        Set(ByVal value As Boolean)
            m_Success = value
        End Set
    End Property

    ''' <summary>
    ''' Includes a list of 1 or more returned Addresses, and info on whether the address match was verifed.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Criteria() As Objects.AddressVerification.VerifiedAddressCriteria
        Get
            ' A Nothing Criteria is not sent and arrives as Nothing; nothing in this class ties it
            ' to Success, so check it before reading.
            Return (m_Criteria)
        End Get
        Set(ByVal value As Objects.AddressVerification.VerifiedAddressCriteria)
            m_Criteria = value
        End Set
    End Property

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="VerifyAddress.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region

#Region "Response"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="VerifyAddress.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region
End Namespace
