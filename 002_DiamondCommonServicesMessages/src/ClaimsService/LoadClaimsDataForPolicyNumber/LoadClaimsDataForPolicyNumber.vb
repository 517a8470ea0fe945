' Defines the LoadClaimsDataForPolicyNumber message pair: the request carries a policy number
' string, and the response returns a single string exposed as jsonString. The request-side
' serialization hooks drop a blank policy number from the message, restore it as String.Empty
' afterwards, and set it to String.Empty after reading when it was absent. The response instead
' normalizes lazily in its getter, and its hooks hold no statements.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimsDataForPolicyNumber

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                m_PolicyNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: a PolicyNumber of "" or " " becomes Nothing here, and the member is then left
        ''' out of the message.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Convert empty string to null during serialization
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
        End Sub

        ''' <summary>
        ''' Writing is done, so the field goes back to String.Empty; a blank input ends as "" rather
        ''' than its original whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after serialization completes
            If (Me.m_PolicyNumber Is Nothing) Then Me.m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after deserialization
            If (Me.m_PolicyNumber Is Nothing) Then Me.m_PolicyNumber = String.Empty
        End Sub

    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    <KnownType(GetType(String))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name JsonString comes from this attribute; the property's lowercase spelling
        ''' does not affect the message.
        ''' </summary>
        <DataMember(Name:="JsonString", EmitDefaultValue:=False)>
        Private m_JsonString As String

        Public Property jsonString As String
            Get
                ' Any read of a Nothing field, including one left by a message without this
                ' member, stores and returns String.Empty, so callers never get Nothing.
                If (Me.m_JsonString Is Nothing) Then
                    Me.m_JsonString = String.Empty
                End If
                Return Me.m_JsonString
            End Get
            Set(ByVal Value As String)
                Me.m_JsonString = Value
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

#End Region

#Region "Request and Response"

    <MessageContract(WrapperName:="LoadClaimsDataForPolicyNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadClaimsDataForPolicyNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


End Namespace
