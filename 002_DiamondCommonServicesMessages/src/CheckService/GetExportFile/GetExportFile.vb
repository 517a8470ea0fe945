' Defines the messages for retrieving check export information. The request identifies a bank
' account, a check type and a check process job by integer id. The response returns a
' CheckProcessJob and a BankAccount, each created on demand by its getter when absent.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Checks
Imports Diamond.Common.Objects.Administration
Imports System.ServiceModel

Namespace CheckService.GetExportFile
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each id is omitted from the message when 0 and read back as 0.
        ''' </summary>
        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
        Dim m_BankAccountId As Integer
        <DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)>
        Dim m_CheckTypeId As Integer
        <DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
        Dim m_CheckProcessJobId As Integer

        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(value As Integer)
                m_BankAccountId = value
            End Set
        End Property

        Public Property CheckTypeId As Integer
            Get
                Return m_CheckTypeId
            End Get
            Set(value As Integer)
                m_CheckTypeId = value
            End Set
        End Property

        Public Property CheckProcessJobId As Integer
            Get
                Return m_CheckProcessJobId
            End Get
            Set(value As Integer)
                m_CheckProcessJobId = value
            End Set
        End Property

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Both objects are left out of the message when Nothing.
        ''' </summary>
        <DataMember(Name:="CheckProcessJob", EmitDefaultValue:=False)>
        Dim m_CheckProcessJob As CheckProcessJob
        <DataMember(Name:="BankAccount", EmitDefaultValue:=False)>
        Dim m_BankAccount As BankAccount

        ''' <summary>
        ''' Returns a new CheckProcessJob when none was received or set, so callers always get an
        ''' object. Because of this, a missing job cannot be detected by checking for Nothing, and
        ''' once the new instance has been read it is serialized too.
        ''' </summary>
        Public Property CheckProcessJob As CheckProcessJob
            Get
                If m_CheckProcessJob Is Nothing Then
                    m_CheckProcessJob = New CheckProcessJob()


                End If
                Return m_CheckProcessJob
            End Get
            Set(value As CheckProcessJob)
                m_CheckProcessJob = value
            End Set
        End Property

        ''' <summary>
        ''' Works like the CheckProcessJob getter: the first read while unset stores a new
        ''' BankAccount, which is then included when the message is serialized.
        ''' </summary>
        Public Property BankAccount As BankAccount
            Get
                If m_BankAccount Is Nothing Then
                    m_BankAccount = New BankAccount()


                End If
                Return m_BankAccount
            End Get
            Set(value As BankAccount)
                m_BankAccount = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetExportFile.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetExportFile.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
