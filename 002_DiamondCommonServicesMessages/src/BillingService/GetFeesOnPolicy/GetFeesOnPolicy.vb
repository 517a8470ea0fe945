' Message types for reading the fees on a policy: the request names the policy by PolicyId and
' RenewalVer. The response returns a Success flag, with statement fees and future fees as two
' separate DataTables. Request and Response wrap these as GetFeesOnPolicy.Request and
' GetFeesOnPolicy.Response.
Imports System.Data
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace BillingService.GetFeesOnPolicy

    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Int32

        ''' <summary>
        ''' Zero is omitted from the payload and reads back as zero, so a renewal version of 0
        ''' cannot be told apart from one that was never sent.
        ''' </summary>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
        Private m_RenewalVer As Int32

#End Region

#Region "Properties"

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property RenewalVer() As Int32
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Int32)
                m_RenewalVer = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        ''' <summary>
        ''' A DataTable member: Nothing is omitted from the payload and arrives as Nothing, while an
        ''' empty table is still written.
        ''' </summary>
        <DataMember(Name:="StatementFees", EmitDefaultValue:=False)> _
        Private m_StatementFees As DataTable

        ''' <summary>
        ''' This is a separate table from StatementFees, so a receiver checks each one for Nothing
        ''' on its own.
        ''' </summary>
        <DataMember(Name:="FutureFees", EmitDefaultValue:=False)> _
        Private m_FutureFees As DataTable

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property StatementFees() As DataTable
            Get
                Return m_StatementFees
            End Get
            Set(ByVal value As DataTable)
                m_StatementFees = value
            End Set
        End Property

        Public Property FutureFees() As DataTable
            Get
                Return m_FutureFees
            End Get
            Set(ByVal value As DataTable)
                m_FutureFees = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="GetFeesOnPolicy.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetFeesOnPolicy.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
