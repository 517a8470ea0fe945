Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.SaveCompanyStateLobReimbursement
    ''' <summary>
    ''' The RequestData for SaveCompanyStateLobReimbursement request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(CompanyStateLobReimbursement))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "Reimbursement", the same name the delete request uses.
        ''' A Nothing value is omitted, and the service then receives Nothing rather than an empty
        ''' object.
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
        ''' The serializer fills m_Reimbursement directly, so logic placed in this setter is
        ''' bypassed when the request arrives over the wire.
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
    ''' The ResponseData for SaveCompanyStateLobReimbursement response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' With EmitDefaultValue off, a False result is not written, and the client reads False
        ''' both for a failed save and for a missing member.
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
    ''' Request for SaveCompanyStateLobReimbursement
    ''' </summary>
    <MessageContract(WrapperName:="SaveCompanyStateLobReimbursement.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the SaveCompanyStateLobReimbursement
    ''' </summary>
    <MessageContract(WrapperName:="SaveCompanyStateLobReimbursement.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
