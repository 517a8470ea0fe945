' Defines the messages for QueryForPolicyNumber: the request carries a policy number text with two
' flags, and the response returns a collection of Diamond Policy QuickLookup items, registered
' through KnownType. Callbacks on RequestData drop a blank policy number from the wire and keep it
' as String.Empty in memory, and the response getter never returns a Nothing collection. Request
' and Response bind these types to the shared generic bases under the QueryForPolicyNumber wrapper
' names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace PolicyService.QueryForPolicyNumber

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        ''' <summary>
        ''' Both flags are written only when True; an omitted flag deserializes as False.
        ''' </summary>
        <DataMember(Name:="OnlyReturnViewableItems", EmitDefaultValue:=False)>
        Private m_OnlyReturnViewableItems As Boolean

        <DataMember(Name:="IsLegacyPolicyNumber", EmitDefaultValue:=False)>
        Private m_IsLegacyPolicyNumber As Boolean

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set
        End Property

        Public Property OnlyReturnViewableItems As Boolean
            Get
                Return m_OnlyReturnViewableItems
            End Get
            Set(value As Boolean)
                m_OnlyReturnViewableItems = value
            End Set
        End Property

        Public Property IsLegacyPolicyNumber As Boolean
            Get
                Return m_IsLegacyPolicyNumber
            End Get
            Set(value As Boolean)
                m_IsLegacyPolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' A policy number that is empty or only whitespace is set to Nothing before writing so
        ''' that it is omitted; " " and "" both send no PolicyNumber element.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing so the caller's object does not keep Nothing; a
        ''' whitespace number comes back as "", not as its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        ''' <summary>
        ''' An omitted PolicyNumber arrives as Nothing and is turned into String.Empty, so the
        ''' receiver sees "" rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

    End Class

    <DataContract(), KnownType(GetType(Objects.Policy.QuickLookup))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of Objects.Policy.QuickLookup)

        Public Property DataItems() As InsCollection(Of Objects.Policy.QuickLookup)
            Get
                ' Creates the collection on first read, so a response deserialized without
                ' DataItems still returns an empty collection.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of Objects.Policy.QuickLookup)
                Return m_DataItems
            End Get
            Set(value As InsCollection(Of Objects.Policy.QuickLookup))
                m_DataItems = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="QueryForPolicyNumber.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="QueryForPolicyNumber.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
