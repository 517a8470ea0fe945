' Messages for saving a user. RequestData carries the Users record, an EncryptPassword switch and
' user link records in two forms: one UserLinkBase collection, and typed collections for agency,
' employee and client links. UseSpecificLinks is sent alongside them as a flag. ResponseData
' returns the saved UserId and a Success flag. Every DataMember uses EmitDefaultValue:=False, so
' Nothing collections, 0 ids and False flags are not written.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.SaveUser

    ''' <summary>
    ''' The KnownType list registers Users, LoadToAgency and the link types with the serializer.
    ''' This lets it resolve those types by name when they appear in the payload in place of a
    ''' declared type such as UserLinkBase.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.Users))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Lookup.LoadToAgency))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.UserLinkBase))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.UserAgencyLink))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.UserClientLink))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.UserEmployeeLink))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Members For New Properties Or Fields Added To The Class Definition."

#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' If this is Nothing, the element is omitted and the service reads Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UsersRecord", EmitDefaultValue:=False)>
        Private m_UsersRecord As Diamond.Common.Objects.Administration.Users
        Public Property UsersRecord As Diamond.Common.Objects.Administration.Users
            Get
                Return Me.m_UsersRecord
            End Get
            Set(ByVal value As Diamond.Common.Objects.Administration.Users)
                Me.m_UsersRecord = value
            End Set
        End Property

        ''' <summary>
        ''' Sent only when True; when False, the service sees the default False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EncryptPassword", EmitDefaultValue:=False)>
        Private m_EncryptPassword As Boolean
        Public Property EncryptPassword As Boolean
            Get
                Return Me.m_EncryptPassword
            End Get
            Set(ByVal value As Boolean)
                Me.m_EncryptPassword = value
            End Set
        End Property

        ''' <summary>
        ''' The field uses full names while the property uses the imported short names. Both refer
        ''' to the same InsCollection(Of UserLinkBase) type.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UserLinkRecords", EmitDefaultValue:=False)>
        Private m_UserLinkRecords As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UserLinkBase)
        ''' <summary>
        ''' The getter creates an empty collection on first read, so callers can use UserLinkRecords
        ''' without a null check. This also covers deserialization: if the element was omitted the
        ''' field is Nothing, and the first get replaces it with an empty collection. The serializer
        ''' reads the field, not this property. An empty collection is not a default value, so once
        ''' the getter has run it is written as an empty element on the next serialization.
        ''' </summary>
        Public Property UserLinkRecords() As InsCollection(Of UserLinkBase)
            Get
                If Me.m_UserLinkRecords Is Nothing Then Me.m_UserLinkRecords = New InsCollection(Of UserLinkBase)
                Return Me.m_UserLinkRecords
            End Get
            Set(ByVal value As InsCollection(Of UserLinkBase))
                Me.m_UserLinkRecords = value
            End Set

        End Property

        ''' <summary>
        ''' Sent with the typed link collections. False is omitted and read as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UseSpecificLinks", EmitDefaultValue:=False)>
        Protected m_UseSpecificLinks As Boolean

        Public Property UseSpecificLinks() As Boolean
            Get
                Return Me.m_UseSpecificLinks
            End Get
            Set(value As Boolean)
                Me.m_UseSpecificLinks = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike UserLinkRecords, this collection and the employee and client ones have no lazy
        ''' getter. They may be Nothing both before a caller sets them and after reading a message
        ''' that omitted them.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyUserLinkRecords", EmitDefaultValue:=False)>
        Protected m_AgencyUserLinkRecords As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UserAgencyLink)
        Public Property AgencyUserLinkRecords As InsCollection(Of UserAgencyLink)
            Get
                Return Me.m_AgencyUserLinkRecords
            End Get
            Set(value As InsCollection(Of UserAgencyLink))
                Me.m_AgencyUserLinkRecords = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="EmployeeUserLinkRecords", EmitDefaultValue:=False)>
        Protected m_EmployeeUserLinkRecords As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UserEmployeeLink)
        Public Property EmployeeUserLinkRecords As InsCollection(Of UserEmployeeLink)
            Get
                Return Me.m_EmployeeUserLinkRecords
            End Get
            Set(value As InsCollection(Of UserEmployeeLink))
                Me.m_EmployeeUserLinkRecords = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ClientUserLinkRecords", EmitDefaultValue:=False)>
        Protected m_ClientUserLinkRecords As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UserClientLink)
        Public Property ClientUserLinkRecords As InsCollection(Of UserClientLink)
            Get
                Return Me.m_ClientUserLinkRecords
            End Get
            Set(value As InsCollection(Of UserClientLink))
                Me.m_ClientUserLinkRecords = value
            End Set
        End Property


#End Region

        ''' <summary>
        ''' The serializer calls this before writing the object. The empty body changes nothing, so
        ''' the output comes from the DataMember fields alone, and the OnSerialized and
        ''' OnDeserialized hooks below are likewise empty.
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


    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.Users))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Private Members For New Properties Or Fields Added To The Class Definition."
#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' The id returned by the service. A 0 is not written and arrives as 0, the same as an
        ''' unset id.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Private m_UserId As Integer
        Public Property UserId As Integer
            Get
                Return Me.m_UserId
            End Get
            Set(ByVal value As Integer)
                Me.m_UserId = value
            End Set
        End Property

        ''' <summary>
        ''' Only True is transmitted, so a False or unset result reads as False.
        ''' </summary>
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

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveUser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveUser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class
End Namespace
