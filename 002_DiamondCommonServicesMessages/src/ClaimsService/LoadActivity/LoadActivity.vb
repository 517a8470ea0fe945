' Defines the messages for a LoadActivity call. The response carries a list of DataItem activity
' rows, and Request and Response wrap the payloads under the LoadActivity wrapper names through
' RequestBase and ResponseBase. Each row holds claim, claimant, feature and item numbers, two
' descriptions, an activity code id, a user name and id, and two added-time fields. ResponseData
' gathers the rows in DataItems and is the body of Response. The DataItem serialization callbacks
' run around each write and read. They keep blank text off the wire, and afterwards the three text
' fields hold String.Empty rather than Nothing.
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

#Region "Namespace: LoadActivity"

Namespace ClaimsService.LoadActivity

    ''' <summary>
    ''' The class is marked both Serializable and DataContract. Every DataMember sets
    ''' EmitDefaultValue False, so any field still at its type's default (0, Nothing, the default
    ''' DateTime) is left out of the message. The receiver then gets that same default back.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class DataItem
        Inherits InsObject

#Region " Data Members "

        ''' <summary>
        ''' Each DataField name, such as claimcontrol_id, is separate from the DataMember wire name,
        ''' so renaming one does not rename the other.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        <DataField("claimfeature_num")>
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        <DataField("num")>
        <DataMember(Name:="ItemNumber", EmitDefaultValue:=False)>
        Private m_ItemNumber As Integer

        <DataField("dscr")>
        <DataMember(Name:="ItemDscr", EmitDefaultValue:=False)>
        Private m_ItemDscr As String

        <DataField("code_dscr")>
        <DataMember(Name:="CodeDscr", EmitDefaultValue:=False)>
        Private m_CodeDscr As String

        <DataField("claimactivitycode_id")>
        <DataMember(Name:="ClaimActivityCodeId", EmitDefaultValue:=False)>
        Private m_ClaimActivityCodeId As Integer

        <DataField("user_name")>
        <DataMember(Name:="Username", EmitDefaultValue:=False)>
        Private m_Username As String

        <DataField("user_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        ''' <summary>
        ''' Added is a plain DateTime with a DataField, while AddedDate is an InsDateTime with only
        ''' a DataMember. Nothing in this class copies one into the other, so each has to be set on
        ''' its own.
        ''' </summary>
        <DataField("added")>
        <DataMember(Name:="Added", EmitDefaultValue:=False)>
        Private m_Added As DateTime

        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
        Private m_AddedDate As InsDateTime

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Integer
            Get
                Return Me.m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.m_FeatureNum = value
            End Set
        End Property

        Public Property ItemNumber As Integer
            Get
                Return Me.m_ItemNumber
            End Get
            Set(ByVal value As Integer)
                Me.m_ItemNumber = value
            End Set
        End Property

        Public Property ItemDscr As String
            Get
                Return Me.m_ItemDscr
            End Get
            Set(ByVal value As String)
                Me.m_ItemDscr = value
            End Set
        End Property

        Public Property CodeDscr As String
            Get
                Return Me.m_CodeDscr
            End Get
            Set(ByVal value As String)
                Me.m_CodeDscr = value
            End Set
        End Property

        Public Property ClaimActivityCodeId As Integer
            Get
                Return Me.m_ClaimActivityCodeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimActivityCodeId = value
            End Set
        End Property

        Public Property Username As String
            Get
                Return Me.m_Username
            End Get
            Set(ByVal value As String)
                Me.m_Username = value
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Integer)
                Me.m_UsersId = value
            End Set
        End Property

        Public Property Added As DateTime
            Get
                Return Me.m_Added
            End Get
            Set(ByVal value As DateTime)
                Me.m_Added = value
            End Set
        End Property

        Public Property AddedDate As InsDateTime
            Get
                Return Me.m_AddedDate
            End Get
            Set(value As InsDateTime)
                Me.m_AddedDate = value
            End Set
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' This runs before the DataContractSerializer writes the object. Any description, code
        ''' description or user name that is null, empty or whitespace-only is set to Nothing, so
        ''' EmitDefaultValue False drops it. Example: ItemDscr = "   " becomes Nothing, and no
        ''' ItemDscr element is written.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_ItemDscr) Then
                m_ItemDscr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CodeDscr) Then
                m_CodeDscr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Username) Then
                m_Username = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This runs after the write and turns each Nothing back into String.Empty on the sender's
        ''' own object. The "   " from the example above ends as "", not as its original whitespace.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_ItemDscr Is Nothing Then
                m_ItemDscr = String.Empty
            End If

            If m_CodeDscr Is Nothing Then
                m_CodeDscr = String.Empty
            End If

            If m_Username Is Nothing Then
                m_Username = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A string member left out of the message arrives as Nothing, and this step replaces it
        ''' with String.Empty so callers need no null check. Integer and date fields need no such
        ''' step, because an absent value is already their default.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ItemDscr Is Nothing Then
                m_ItemDscr = String.Empty
            End If

            If m_CodeDscr Is Nothing Then
                m_CodeDscr = String.Empty
            End If

            If m_Username Is Nothing Then
                m_Username = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' KnownType registers DataItem with the serializer for the items of the DataItems collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Data Members "

        ''' <summary>
        ''' The field stays Nothing until the getter is first read. If it is never read, nothing is
        ''' emitted for it.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The property is read-only, so callers add rows to the returned collection instead of
        ''' assigning a new one. The getter creates an empty collection on first use, including
        ''' after reading a message with no DataItems member, so it never returns Nothing.
        ''' </summary>
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then
                    m_DataItems = New InsCollection(Of DataItem)
                End If
                Return m_DataItems
            End Get
        End Property

#End Region

#Region " Serialization Events "

        ''' <summary>
        ''' These three callbacks have no body, so this class adds no steps of its own around
        ''' serialization.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' LoadActivityRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadActivityResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
