Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveUserTypeAuthority

    ''' <summary>
    ''' DataContract makes serialization opt-in, so the field below is written, not the property.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name is UserTypeAuthority while the property is UsersTypeAuthority. Clients
        ''' bind to the wire name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UserTypeAuthority", EmitDefaultValue:=False)>
        Private m_UserTypeAuthority As UserTypeAuthority
        ''' <summary>
        ''' Get and Set pass straight through. Assigning Nothing drops the element, because
        ''' EmitDefaultValue:=False skips a null reference.
        ''' </summary>
        Public Property UsersTypeAuthority() As UserTypeAuthority
            Get
                Return m_UserTypeAuthority
            End Get
            Set(value As UserTypeAuthority)
                ' Nothing is checked on assignment, so a UserTypeAuthority in any state is sent as
                ' given.
                m_UserTypeAuthority = value
            End Set
        End Property
    End Class

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never written, so an absent element reads back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' The field has no initializer, but a Boolean starts as False, so this flag behaves like
        ''' Success in the branch responses.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper text SaveUserTypeAuthority.Request names the body wrapper shared by client and
    ''' service.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveUserTypeAuthority.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The response body is a ResponseData under the wrapper SaveUserTypeAuthority.Response.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveUserTypeAuthority.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
