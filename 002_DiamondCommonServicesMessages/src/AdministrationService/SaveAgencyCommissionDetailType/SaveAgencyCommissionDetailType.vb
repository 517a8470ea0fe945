' Defines the messages for saving an agency commission detail type: the request carries the detail
' object and a separate type id, and the response reports success.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveAgencyCommissionDetailType
    <DataContract()> _
      Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="AgencyCommissionDetail", EmitDefaultValue:=False)> _
            Private m_AgencyCommissionDetail As AgencyCommissionDetailType

        Public Property AgencyCommissionDetail() As AgencyCommissionDetailType
            Get
                Return m_AgencyCommissionDetail
            End Get
            Set(ByVal value As AgencyCommissionDetailType)
                m_AgencyCommissionDetail = value
            End Set
        End Property
        ''' <summary>
        ''' The constructor gives a sender a ready AgencyCommissionDetailType to fill in. The
        ''' DataContractSerializer does not run constructors when it reads, so if the
        ''' AgencyCommissionDetail element was absent, the field is Nothing on the receiving side,
        ''' and the getter does not recreate it.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_AgencyCommissionDetail = New AgencyCommissionDetailType
        End Sub

        ''' <summary>
        ''' This id travels apart from the detail object. A value of 0 is omitted and read back as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)> _
            Private m_AgencyCommissionDetailTypeId As Integer
        Public Property AgencyCommissionDetailTypeId() As Integer
            Get
                Return m_AgencyCommissionDetailTypeId
            End Get
            Set(ByVal value As Integer)
                m_AgencyCommissionDetailTypeId = value
            End Set
        End Property
    End Class
    <DataContract()> _
        Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' A False value is omitted, so a failed save and an unset flag arrive the same way.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
                    Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class
    <MessageContract(WrapperName:="SaveAgencyCommissionDetailType.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="SaveAgencyCommissionDetailType.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
