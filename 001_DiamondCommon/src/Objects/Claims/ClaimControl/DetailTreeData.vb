' Carries the data for a claim's detail tree: the claim control id, the top node text taken from
' the claim_number column, the claim control status, the litigation flag, the claim type and a
' collection of claimant items. Unlike the other claim control classes, its setters assign fields
' directly rather than calling SetFieldValue. The Claimants getter creates an empty collection on
' first read. Three serialization callbacks keep the top node text from being sent as blank and
' make sure it reads as an empty string afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract()>
    <KnownType(GetType(DetailTreeClaimantItem))>
    Partial Public Class DetailTreeData
        Inherits InsObject

#Region "Declarations"
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claim_number")>
        <DataMember(Name:="TopNodeText", EmitDefaultValue:=False)>
        Protected m_TopNodeText As String

        ''' <summary>
        ''' Status and ClaimTypeId are enum-typed, while their columns are id columns. With
        ''' EmitDefaultValue off, an enum value whose underlying number is 0 is not written.
        ''' </summary>
        <DataField("claimcontrolstatus_id")>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As ClaimControlStatus

        <DataField("in_litigation")>
        <DataMember(Name:="InLitigation", EmitDefaultValue:=False)>
        Protected m_InLitigation As Boolean

        <DataField("claim_type_id")>
        <DataMember(Name:="ClaimTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimTypeId As ClaimType
#End Region

#Region "Constructors"
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Takes only the id, the top node text and the claimant collection as arguments. Passing
        ''' Nothing for Claimants leaves the field Nothing until the getter replaces it with an
        ''' empty collection.
        ''' </summary>
        Public Sub New(claimControlId As Integer, topNodeText As String, Claimants As InsCollection(Of DetailTreeClaimantItem))
            Me.m_ClaimControlId = claimControlId
            Me.m_TopNodeText = topNodeText
            Me.Claimants = Claimants
            Me.m_Status = Status
            Me.m_InLitigation = InLitigation
            Me.m_ClaimTypeId = ClaimTypeId
        End Sub
#End Region

#Region "Properties"
        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get

            Set(value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property TopNodeText() As String
            Get
                Return Me.m_TopNodeText
            End Get

            Set(value As String)
                Me.m_TopNodeText = value
            End Set
        End Property

        Public Property Status() As ClaimControlStatus
            Get
                Return Me.m_Status
            End Get

            Set(value As ClaimControlStatus)
                Me.m_Status = value
            End Set
        End Property

        Public Property InLitigation() As Boolean
            Get
                Return Me.m_InLitigation
            End Get

            Set(value As Boolean)
                Me.m_InLitigation = value
            End Set
        End Property

        Public Property ClaimTypeId() As ClaimType
            Get
                Return Me.m_ClaimTypeId
            End Get

            Set(value As ClaimType)
                Me.m_ClaimTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Has no DataField attribute, so it is not tied to a column. If it is still Nothing at
        ''' serialization it is omitted, and after a deserialization without it the field stays
        ''' Nothing until Claimants is read.
        ''' </summary>
        <DataMember(Name:="Claimants", EmitDefaultValue:=False)>
        Protected m_Claimants As InsCollection(Of DetailTreeClaimantItem)
        Public Property Claimants() As InsCollection(Of DetailTreeClaimantItem)
            Get
                If Me.m_Claimants Is Nothing Then
                    Me.m_Claimants = New InsCollection(Of DetailTreeClaimantItem)()
                End If

                Return Me.m_Claimants
            End Get

            Set(value As InsCollection(Of DetailTreeClaimantItem))
                Me.m_Claimants = value
            End Set
        End Property
#End Region

#Region "Events"
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace top node text becomes Nothing, so with EmitDefaultValue off the
            ' TopNodeText member is left out. OnSerializedMethod then restores an empty string,
            ' not the original whitespace.
            If String.IsNullOrWhiteSpace(m_TopNodeText) Then
                m_TopNodeText = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_TopNodeText Is Nothing Then
                m_TopNodeText = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_TopNodeText Is Nothing Then
                m_TopNodeText = String.Empty
            End If
        End Sub
#End Region
    End Class
End Namespace
