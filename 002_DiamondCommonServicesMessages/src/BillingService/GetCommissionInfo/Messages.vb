' Defines the GetCommissionInfo exchange. It sends an agency id and a CompanyStateLobId, and it
' returns a success flag with a list of agency commission records. The element type comes from the
' policy agency namespace and is registered as a known type on the response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetCommissionInfo
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' Both ids are sent independently. A zero value for either is dropped from the message and
      ''' reads back as zero.
      ''' </summary>
      <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
      Private m_AgencyId As Integer
      <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
      Private m_CompanyStateLobId As Integer

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public Property AgencyId() As Integer
         Get
            Return m_AgencyId
         End Get
         Set(ByVal value As Integer)
            m_AgencyId = value
         End Set
      End Property

      Public Property CompanyStateLobId() As Integer
         Get
            Return m_CompanyStateLobId
         End Get
         Set(ByVal value As Integer)
            m_CompanyStateLobId = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommissionInfo))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      ''' <summary>
      ''' Without an Order setting, DataContract serialization places members alphabetically, so
      ''' declaring this list before Success does not change the wire order. The list is filled in
      ''' place through the read-only getter.
      ''' </summary>
      <DataMember(Name:="AgencyCommissionInfos", EmitDefaultValue:=False)> _
      Private m_AgencyCommissionInfos As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionInfo)
      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public ReadOnly Property AgencyCommissionInfos() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionInfo)
         Get
            Return m_AgencyCommissionInfos
         End Get
      End Property

      Public Property Success() As Boolean
         Get
            Return m_Success
         End Get
         Set(ByVal value As Boolean)
            m_Success = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetCommissionInfo.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetCommissionInfo.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
