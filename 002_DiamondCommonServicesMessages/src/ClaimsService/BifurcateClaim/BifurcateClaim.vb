Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.BifurcateClaim

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32

        <DataMember(Name:="PersonnelData", EmitDefaultValue:=False)>
        Private m_PersonnelData As PersonnelData

#Region "Public Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PersonnelData As PersonnelData
            Get
                ' The getter never returns Nothing: a missing value is replaced by a new empty
                ' PersonnelData and kept. Reading the property therefore changes what is sent.
                ' Before any read the field is Nothing and is omitted; after one read an empty
                ' object is written.
                If m_PersonnelData Is Nothing Then m_PersonnelData = New PersonnelData
                Return m_PersonnelData
            End Get
            Set(value As PersonnelData)
                ' Assigning Nothing is allowed, and the next read replaces it with a new empty
                ' object.
                m_PersonnelData = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="BifurcatedClaimNumber", EmitDefaultValue:=False)>
        Private m_BifurcatedClaimNumber As String

        <DataMember(Name:="BifurcatedClaimControlId", EmitDefaultValue:=False)>
        Private m_BifurcatedClaimControlId As Int32

#Region "Public Properties"

        Public Property BifurcatedClaimNumber As String
            Get
                Return m_BifurcatedClaimNumber
            End Get
            Set(value As String)
                m_BifurcatedClaimNumber = value
            End Set
        End Property

        Public Property BifurcatedClaimControlId As Int32
            Get
                Return m_BifurcatedClaimControlId
            End Get
            Set(value As Int32)
                m_BifurcatedClaimControlId = value
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' A blank BifurcatedClaimNumber becomes Nothing here, so it is not sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Handling of nullable strings for other serialization formats
            ' When not using XML serialization
            Me.m_BifurcatedClaimNumber = If(String.IsNullOrWhiteSpace(Me.m_BifurcatedClaimNumber), Nothing, Me.m_BifurcatedClaimNumber)

            ' If any member was set to null above, not including it may save a little time
            ' any member with a default value, val null will always serialize as the
            ' default value


        End Sub

        ''' <summary>
        ''' Restores "" on the sender's object after writing. Whitespace-only input comes back as
        ''' "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Set nullable string back to String.Empty
            ' When not using XML serialization
            Me.m_BifurcatedClaimNumber = If(Me.m_BifurcatedClaimNumber Is Nothing, String.Empty, Me.m_BifurcatedClaimNumber)

            ' If any member was set to null above, not including it may save a little time


        End Sub

        ''' <summary>
        ''' A missing number arrives as Nothing and is turned into "", so readers never get Nothing
        ''' here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' For non-XML serialization, set nullable strings back to String.Empty
            Me.m_BifurcatedClaimNumber = If(Me.m_BifurcatedClaimNumber Is Nothing, String.Empty, Me.m_BifurcatedClaimNumber)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="BifurcateClaim.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="BifurcateClaim.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
