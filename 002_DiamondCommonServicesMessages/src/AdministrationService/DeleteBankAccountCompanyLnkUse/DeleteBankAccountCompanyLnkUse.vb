' Defines the delete message for one bank account use, keyed by three Long IDs (bank account,
' CompanyStateLobId and bank account use), plus a Boolean outcome. A caller sets the IDs on
' RequestData, places it in Request, and reads OperationSuccessfull from the ResponseData inside
' Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteBankAccountCompanyLnkUse

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Each of the three ID fields is left out when it is 0. For example, a request with
        ''' BankAccountID 12 and the other two IDs left at 0 serializes as a single BankAccountID
        ''' element, and the service reads the other two as 0.
        ''' </summary>
        <DataMember(Name:="BankAccountID", EmitDefaultValue:=False)> _
        Private m_BankAccountId As Long
        Public Property BankAccountID() As Long
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal value As Long)
                m_BankAccountId = value
            End Set
        End Property
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Long
        Public Property CompanyStateLobId() As Long
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Long)
                m_CompanyStateLobId = value
            End Set
        End Property
        ''' <summary>
        ''' The service reads the wire name BankAccountUseID. The field and the property are cased
        ''' differently, but only the Name string matters on the wire.
        ''' </summary>
        <DataMember(Name:="BankAccountUseID", EmitDefaultValue:=False)> _
        Private m_BankAccountUseId As Long
        Public Property BankAccountUseID() As Long
            Get
                Return m_BankAccountUseId
            End Get
            Set(ByVal value As Long)
                m_BankAccountUseId = value
            End Set
        End Property
        Public Sub New()
            MyBase.new()
        End Sub


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="OperationSuccessfull", EmitDefaultValue:=False)> _
        Private m_OperationSuccessfull As Boolean
        Public Property OperationSuccessfull() As Boolean
            Get
                Return m_OperationSuccessfull
            End Get
            Set(ByVal Value As Boolean)
                m_OperationSuccessfull = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBankAccountCompanyLnkUse.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBankAccountCompanyLnkUse.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
