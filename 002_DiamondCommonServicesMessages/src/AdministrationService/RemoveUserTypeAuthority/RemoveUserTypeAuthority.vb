Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.RemoveUserTypeAuthority
    ''' <summary>
    ''' Request body naming the user type authority to remove; the whole record is sent.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' Nothing is left out of the message entirely, and the receiver then gets Nothing, not an
        ''' empty record.
        ''' </summary>
        <DataMember(Name:="UserTypeAuthorityRecord", EmitDefaultValue:=False)> _
            Private m_UserTypeAuthorityRecord As UserTypeAuthority
        ''' <summary>
        ''' The serializer reads the field, not this property, so logic added here does not run when
        ''' the message is read or written.
        ''' </summary>
        Public Property UserTypeAuthorityRecord() As UserTypeAuthority
            Get
                Return m_UserTypeAuthorityRecord
            End Get
            Set(ByVal value As UserTypeAuthority)
                m_UserTypeAuthorityRecord = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers UserTypeAuthority for this contract although ResponseData declares no
    ''' member of that type.
    ''' </summary>
    <DataContract()> _
        <KnownType(GetType(Diamond.Common.Objects.Administration.UserTypeAuthority))> _
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' Because False is never written, a client reads False both when the call reports failure
        ''' and when the member is missing; the initializer only restates the Boolean default.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
                    Private m_Success As Boolean = False
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' WrapperName fixes each message's wrapper element name, which both sides must agree on.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="RemoveUserTypeAuthority.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="RemoveUserTypeAuthority.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
