Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.DeleteReimbursement
    ''' <summary>
    ''' The RequestData for DeleteReimbursement request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(CompanyStateLobReimbursement))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "Reimbursement". When it is Nothing it is omitted and
        ''' the service receives Nothing. The KnownType attribute on the class registers
        ''' CompanyStateLobReimbursement with the serializer for this contract.
        ''' </summary>
        <DataMember(Name:="Reimbursement", EmitDefaultValue:=False)> Private m_Reimbursement As CompanyStateLobReimbursement
#End Region

        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' Serialization goes through m_Reimbursement, not this property, so checks placed in the
        ''' setter are skipped for incoming requests.
        ''' </summary>
        Public Property Reimbursement() As CompanyStateLobReimbursement
            Get
                Return m_Reimbursement
            End Get
            Set(ByVal Value As CompanyStateLobReimbursement)
                m_Reimbursement = Value

            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' The ResponseData for DeleteReimbursement response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' False is the default and is never emitted, so the receiver cannot tell False from a
        ''' reply that lacks the member.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region

        ''' <summary>
        ''' Initializes a new instance of ResponseData
        ''' </summary>
        Public Sub New()

        End Sub
#Region "Public Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Request for DeleteReimbursement
    ''' </summary>
    <MessageContract(WrapperName:="DeleteReimbursement.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the DeleteReimbursement
    ''' </summary>
    <MessageContract(WrapperName:="DeleteReimbursement.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
