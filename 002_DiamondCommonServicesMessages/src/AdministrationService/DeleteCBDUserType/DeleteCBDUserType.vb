' Defines the messages for deleting a company, branch and department user type record. The record
' is sent as a whole UsersCompanyBranchDeptUserType object rather than as an identifier, and the
' response returns only a Boolean Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects

Namespace AdministrationService.DeleteCBDUserType
    ''' <summary>
    ''' KnownType registers UsersCompanyBranchDeptUserType with the data contract serializer for
    ''' this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(UsersCompanyBranchDeptUserType))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Nothing is omitted from the message, so a request without a record arrives with this
        ''' property set to Nothing.
        ''' </summary>
        <DataMember(Name:="CBDUserTypeRecords", EmitDefaultValue:=False)>
        Private m_CBDUserTypeRecords As UsersCompanyBranchDeptUserType

        Public Property CBDUserTypeRecords() As UsersCompanyBranchDeptUserType
            Get
                Return m_CBDUserTypeRecords
            End Get
            Set(ByVal value As UsersCompanyBranchDeptUserType)
                m_CBDUserTypeRecords = value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(UsersCompanyBranchDeptUserType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, and the receiver reads a missing element as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteCBDUserType.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteCBDUserType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
