' Defines the WCF messages for loading authority records. RequestData carries a single
' AuthorityID, and ResponseData returns a collection of Authority objects. Request and Response
' wrap them through the generic base classes under the "LoadAuthority" wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadAuthority

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' An AuthorityID of 0 is omitted from the message and arrives as 0, since that is the
        ''' Integer default of the uninitialized field.
        ''' </summary>
        <DataMember(Name:="AuthorityID", EmitDefaultValue:=False)>
        Private m_AuthorityID As Integer = 0
        Public Property AuthorityID() As Integer
            Get
                Return m_AuthorityID
            End Get
            Set(ByVal Value As Integer)
                m_AuthorityID = Value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Authority))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The initializer only applies to responses built locally. A received response whose
        ''' collection was sent as Nothing reads Nothing here.
        ''' </summary>
        <DataMember(Name:="AuthorityRecords", EmitDefaultValue:=False)>
        Private m_AuthorityRecords As New InsCollection(Of Authority)
        Public Property AuthorityRecords() As InsCollection(Of Authority)
            Get
                Return m_AuthorityRecords
            End Get

            Set(ByVal value As InsCollection(Of Authority))
                m_AuthorityRecords = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadAuthority.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAuthority.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
