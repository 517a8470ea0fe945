' Defines the VerifyClaimCoverage message pair: the request carries a policy string and a loss
' date, and the response returns one string exposed as XML. The response keeps that string from
' being Nothing in two ways: its serialization hooks drop a blank value from the message and
' restore String.Empty after writing or reading, and its getter replaces Nothing with String.Empty
' on any read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.VerifyClaimCoverage

    #Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Private m_Policy As String

        ''' <summary>
        ''' Left at its default, the date is omitted and reads back as that default.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Private m_LossDate As InsDateTime

        Public Property Policy As String
            Get
                Return m_Policy
            End Get
            Set(ByVal value As String)
                m_Policy = Value
            End Set
        End Property

        Public Property LossDate As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                m_LossDate = Value
            End Set
        End Property
    End Class

    #End Region

    #Region "Response Data"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="XML", EmitDefaultValue:=False)>
        Private m_XML As String

        ''' <summary>
        ''' Example: an XML value of "  " is set to Nothing, so the member is left out of the
        ''' message.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Convert empty string to null during serialization
            If String.IsNullOrWhiteSpace(Me.m_XML) Then Me.m_XML = Nothing
        End Sub

        ''' <summary>
        ''' Writing is finished, so the field becomes String.Empty; a blank original comes back as
        ''' "" rather than its whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after serialization completes
            If (Me.m_XML Is Nothing) Then Me.m_XML = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after deserialization
            If (Me.m_XML Is Nothing) Then Me.m_XML = String.Empty
        End Sub

        Public Property XML As String
            Get
                ' Covers a value set to Nothing through the setter after the hooks last ran, so
                ' callers never see Nothing.
                If (Me.m_XML Is Nothing) Then
                    Me.m_XML = String.Empty
                End If
                Return m_XML
            End Get
            Set(ByVal value As String)
                m_XML = value
            End Set
        End Property
    End Class
    #End Region

    #Region "Request and Response"

    <MessageContract(WrapperName:="VerifyClaimCoverage.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="VerifyClaimCoverage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    #End Region

End Namespace
