Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.ValidatePartialClaimNumber

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String

#Region "Public Properties"

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                m_ClaimNumber = value
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Runs before writing. Empty or whitespace-only text becomes Nothing, so EmitDefaultValue
        ''' leaves the member off. For example, "  " is not sent and "ABC" is sent unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Handling of nullable strings for other serialization formats
            ' When not using XML serialization
            Me.m_ClaimNumber = If(String.IsNullOrWhiteSpace(Me.m_ClaimNumber), Nothing, Me.m_ClaimNumber)

            ' If any member was set to null above, not including it may save a little time
            ' any member with a default value, val null will always serialize as the
            ' default value


        End Sub

        ''' <summary>
        ''' Runs after writing, on the same object, so the caller never sees Nothing left behind. A
        ''' whitespace value such as "  " comes back as "", not as its original text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Set nullable string back to String.Empty
            ' When not using XML serialization
            Me.m_ClaimNumber = If(Me.m_ClaimNumber Is Nothing, String.Empty, Me.m_ClaimNumber)

            ' If any member was set to null above, not including it may save a little time


        End Sub

        ''' <summary>
        ''' A missing member is read as Nothing because no constructor runs. This turns it into "",
        ''' so ClaimNumber is never Nothing on arrival.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' For non-XML serialization, set nullable strings back to String.Empty
            Me.m_ClaimNumber = If(Me.m_ClaimNumber Is Nothing, String.Empty, Me.m_ClaimNumber)

        End Sub

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Claims.QuickLookup))>
    Public Class ResponseData : Inherits ResponseDataBase


        <DataMember(Name:="ClaimNumbers", EmitDefaultValue:=False)>
        Private m_ClaimNumbers As InsCollection(Of Global.Diamond.Common.Objects.Claims.QuickLookup)


        ''' <summary>
        ''' False is never written and arrives as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#Region "Public Properties"

        Public Property ClaimNumbers As InsCollection(Of Global.Diamond.Common.Objects.Claims.QuickLookup)
            Get
                Return m_ClaimNumbers
            End Get
            Set(value As InsCollection(Of Global.Diamond.Common.Objects.Claims.QuickLookup))
                m_ClaimNumbers = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

#Region "Constructor"

        ''' <summary>
        ''' Objects made with New get an empty list. A response received with the list sent as
        ''' Nothing skips this and holds Nothing.
        ''' </summary>
        Public Sub New()

            'initialize to prevent nulls
            m_ClaimNumbers = New InsCollection(Of Global.Diamond.Common.Objects.Claims.QuickLookup)

        End Sub

#End Region

#Region "Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub


        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub


        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region


    End Class


    <MessageContract(WrapperName:="ValidatePartialClaimNumber.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidatePartialClaimNumber.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
