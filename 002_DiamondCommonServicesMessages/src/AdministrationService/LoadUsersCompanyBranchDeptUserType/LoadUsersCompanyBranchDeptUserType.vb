' Defines the WCF messages for loading a user's company, branch, department and user type records.
' The request sends a user id and a CBD user type id, and the response returns an InsCollection of
' UsersCompanyBranchDeptUserType. Request and Response wrap these data classes through the generic
' base types.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadUsersCompanyBranchDeptUserType

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both ids start at 0, and 0 is left out of the message and read back as 0. The service
        ''' therefore cannot tell an unset id from an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UserID", EmitDefaultValue:=False)> _
        Private m_UserID As System.Int32 = 0
        Public Property UserID() As System.Int32
            Get
                Return m_UserID
            End Get
            Set(value As System.Int32)
                m_UserID = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="CBDUserTypeID", EmitDefaultValue:=False)> _
        Private m_CBDUserTypeID As Integer = 0
        Public Property CBDUserTypeID() As Integer
            Get
                Return m_CBDUserTypeID
            End Get
            Set(ByVal value As Integer)
                m_CBDUserTypeID = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute(),
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.UsersCompanyBranchDeptUserType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name matches the property, UsersCompanyBranchDeptUserType, rather than the
        ''' field. The initializer gives an empty list only to objects built in code, since
        ''' deserialization skips it and an omitted member arrives as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersCompanyBranchDeptUserType", EmitDefaultValue:=False)>
        Private m_UsersCompanyBranchDeptUserTypeRecords As New Objects.InsCollection(Of Common.Objects.Administration.UsersCompanyBranchDeptUserType)()
        Public Property UsersCompanyBranchDeptUserType As Objects.InsCollection(Of Common.Objects.Administration.UsersCompanyBranchDeptUserType)
            Get
                Return m_UsersCompanyBranchDeptUserTypeRecords
            End Get
            Set(value As Objects.InsCollection(Of Common.Objects.Administration.UsersCompanyBranchDeptUserType))
                m_UsersCompanyBranchDeptUserTypeRecords = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadUsersCompanyBranchDeptUserType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadUsersCompanyBranchDeptUserType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
