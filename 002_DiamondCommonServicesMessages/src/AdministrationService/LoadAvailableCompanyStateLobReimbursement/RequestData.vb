' Holds an agency id and a CompanyStateLobId as a request data contract, and each is left off the
' wire when it is 0.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAvailableCompanyStateLobReimbursement

  <DataContract()> _
  Public Class RequestData

    Inherits RequestDataBase

#Region "Data Members"
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
    Private m_AgencyId As Integer

    ''' <summary>
    ''' A receiver that gets no element keeps this field at 0.
    ''' </summary>
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Private m_CompanyStateLobId As Integer
#End Region

#Region "Constructors"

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

  End Class

End Namespace
