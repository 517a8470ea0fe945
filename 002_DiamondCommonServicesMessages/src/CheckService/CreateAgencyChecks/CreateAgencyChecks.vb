' Describes the agency check creation call. The request names one or more
' company/state/line-of-business combinations together with an accounting date, and the response
' returns a collection of the same CompanyStateLob type. Both data classes register
' CompanyStateLob as a known type so the serializer can read the items back. Both expose their
' lists through getters that create an empty collection on first use, and Request and Response
' only wrap these payloads as message bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Imports System.ServiceModel

Namespace CheckService.CreateAgencyChecks
    <DataContract>
    <KnownType(GetType(Global.Diamond.Common.Objects.Checks.CompanyStateLob))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both members are omitted from the message when they hold their defaults: Nothing for the
        ''' collection, and the default value of InsDateTime for the accounting date.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobArray", EmitDefaultValue:=False)>
        Dim m_CompanyStateLobArray As InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob)
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)>
        Dim m_AccountingDate As InsDateTime

        ''' <summary>
        ''' Reading this while the field is Nothing stores a new empty collection, so a later
        ''' serialization sends an empty list instead of omitting the member.
        ''' </summary>
        Public Property CompanyStateLobArray As InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob)
            Get
                If m_CompanyStateLobArray Is Nothing Then
                    m_CompanyStateLobArray = New InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob)
                End If
                Return m_CompanyStateLobArray
            End Get
            Set(value As InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob))
                m_CompanyStateLobArray = value
            End Set
        End Property

        Public Property AccountingDate As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(value As InsDateTime)
                m_AccountingDate = value
            End Set
        End Property

#Region "Serialization Methods"

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Returns CompanyStateLob entries from the service, in the same shape as the request list. An
    ''' absent member deserializes as Nothing until the property getter replaces it with an empty
    ''' collection.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(Global.Diamond.Common.Objects.Checks.CompanyStateLob))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CompanyStateLobArray", EmitDefaultValue:=False)>
        Dim m_CompanyStateLobArray As InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob)

        ''' <summary>
        ''' Like the request property, this never hands back Nothing, so callers can iterate the
        ''' result without a null check even when the service sent no entries.
        ''' </summary>
        Public Property CompanyStateLobArray As InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob)
            Get
                If m_CompanyStateLobArray Is Nothing Then
                    m_CompanyStateLobArray = New InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob)
                End If
                Return m_CompanyStateLobArray
            End Get
            Set(value As InsCollection(Of Global.Diamond.Common.Objects.Checks.CompanyStateLob))
                m_CompanyStateLobArray = value
            End Set
        End Property

#Region "Serialization Methods"

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="CreateAgencyChecks.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CreateAgencyChecks.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
