' Defines the WCF messages for setting whether an agency uses EFT commission. The request sends
' the agency id and a Boolean flag, and the response returns a Success flag.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy.Agency
Imports System.ServiceModel

Namespace AdministrationService.SaveAgencyEFTCommissionUse

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
      ' Initializations
    End Sub

    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Private m_AgencyId As Integer
    Public Property AgencyId() As Integer
      Get
        Return m_AgencyId
      End Get
      Set(ByVal value As Integer)
        m_AgencyId = value
      End Set
    End Property

    ''' <summary>
    ''' EmitDefaultValue is off, so False is not written, and the receiver still reads False.
    ''' Turning the option off sends no element for it.
    ''' </summary>
    <DataMember(Name:="EFTCommission", EmitDefaultValue:=False)>
    Private m_EFTCommission As Boolean
    Public Property EFTCommission() As Boolean
      Get
        Return m_EFTCommission
      End Get
      Set(ByVal value As Boolean)
        m_EFTCommission = value
      End Set
    End Property


  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A failed or unset result is False and is left out, so readers see False either way.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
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
    ''' These hooks have empty bodies and change nothing during serialization.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

  End Class
  <MessageContract(WrapperName:="SaveAgencyEFTCommissionUse.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class
  <MessageContract(WrapperName:="SaveAgencyEFTCommissionUse.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
