' Response and message wrappers for saving a UsersCompanyBranchDeptUserType record. ResponseData
' returns a Success flag plus the record itself. Request wraps RequestData under
' "SaveCBDUserType.Request", and Response wraps ResponseData under "SaveCBDUserType.Response".
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveCBDUserType

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(UsersCompanyBranchDeptUserType))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name "CBDUserTypeRecord" matches the property, not the field name
        ''' m_CBDUserType. A Nothing record is omitted and reads back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CBDUserTypeRecord", EmitDefaultValue:=False)>
        Private m_CBDUserType As UsersCompanyBranchDeptUserType
        Public Property CBDUserTypeRecord As UsersCompanyBranchDeptUserType
            Get
                Return Me.m_CBDUserType

            End Get
            Set(ByVal value As UsersCompanyBranchDeptUserType)
                Me.m_CBDUserType = value
            End Set
        End Property
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveCBDUserType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveCBDUserType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class

End Namespace
