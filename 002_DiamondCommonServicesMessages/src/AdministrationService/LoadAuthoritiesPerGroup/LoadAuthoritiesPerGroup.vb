' Request and response pair for loading authority group records by AuthorityGroupID. Whether the
' response was built locally or received, its collection getter never returns Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadAuthoritiesPerGroup

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An AuthorityGroupID of 0 is not serialized, so the receiver reads 0 by default.
        ''' </summary>
        <DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False)>
        Private m_AuthorityGroupID As Integer
        Public Property AuthorityGroupID() As Integer
            Get
                Return m_AuthorityGroupID
            End Get
            Set(ByVal value As Integer)
                m_AuthorityGroupID = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadAuthoritiesPerGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(AuthorityGroup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Has both an As New initializer and a lazy check in the getter. The initializer covers
        ''' responses built in code, and the check covers deserialized ones, where initializers do
        ''' not run.
        ''' </summary>
        <DataMember(Name:="LoadAuthoritiesPerGroup", EmitDefaultValue:=False)>
        Private m_LoadAuthoritiesPerGroup As New InsCollection(Of AuthorityGroup)
        Public Property LoadAuthoritiesPerGroup() As InsCollection(Of AuthorityGroup)
            Get
                ' Reading the property while the field is Nothing stores a new empty collection,
                ' so a later serialization writes an empty element rather than omitting it.
                If m_LoadAuthoritiesPerGroup Is Nothing Then
                    m_LoadAuthoritiesPerGroup = New InsCollection(Of AuthorityGroup)
                End If
                Return m_LoadAuthoritiesPerGroup
            End Get
            Set(ByVal value As InsCollection(Of AuthorityGroup))
                m_LoadAuthoritiesPerGroup = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAuthoritiesPerGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
