' Messages for the SetGrantedAuthorityToDefault operation. RequestData identifies the target with
' three Long ids, the UsersCompanyBranchDeptUserType id, the user id and the user type id.
' ResponseData returns UsersAuthority rows as an InsCollection. Request and Response wrap these
' under the "SetGrantedAuthorityToDefault" element names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SetGrantedAuthorityToDefault

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Any id left at 0 is omitted from the XML and read as 0, so a missing id and a 0 id look
        ''' the same to the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UsersCompanyBranchDeptUserTypeID", EmitDefaultValue:=False)>
        Private m_UsersCompanyBranchDeptUserTypeID As Long
        Public Property UsersCompanyBranchDeptUserTypeID As Long
            Get
                Return Me.m_UsersCompanyBranchDeptUserTypeID
            End Get
            Set(value As Long)
                Me.m_UsersCompanyBranchDeptUserTypeID = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name "UserID" uses an upper-case D, and the element name must match exactly for
        ''' the value to be read.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UserID", EmitDefaultValue:=False)>
        Private m_UserID As Long
        Public Property UserID As Long
            Get
                Return Me.m_UserID
            End Get
            Set(value As Long)
                Me.m_UserID = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="UserTypeID", EmitDefaultValue:=False)>
        Private m_UserTypeID As Long
        Public Property UserTypeID As Long
            Get
                Return Me.m_UserTypeID
            End Get
            Set(value As Long)
                Me.m_UserTypeID = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' KnownType registers UsersAuthority so the serializer can resolve the collection's items by
    ''' name.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.UsersAuthority))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Has no initializer, so the collection is Nothing unless the service fills it. When
        ''' Nothing, it is omitted and the client reads Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UsersAuthority", EmitDefaultValue:=False)>
        Private m_UsersAuthority As Diamond.Common.Objects.InsCollection(Of UsersAuthority)
        Public Property UsersAuthority As Diamond.Common.Objects.InsCollection(Of UsersAuthority)
            Get
                Return Me.m_UsersAuthority
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of UsersAuthority))
                Me.m_UsersAuthority = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these empty hooks before writing, after writing and after reading.
        ''' They leave the data unchanged, so the XML reflects only the DataMember field.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SetGrantedAuthorityToDefault.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SetGrantedAuthorityToDefault.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
