' Models a claim appraiser row on top of the Entity base class. It holds the appraiser id, a payee
' id, an active flag, a city, a state and two Boolean capability flags. All setters forward the
' new value and the property name to SetFieldValue. City and State are the only strings, and the
' three callbacks treat each of them independently. Blank values are nulled before a write so they
' are not emitted, and any Nothing becomes String.Empty after a write and after a read.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' DataTable names claimappraiser_id as both its third and fourth arguments, the same column
    ''' the first field below maps to.
    ''' </summary>
    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "ClaimAppraiser", "claimappraiser_id", "claimappraiser_id"), _
    DataFieldMissing("")> _
    Public Class Claims : Inherits Entity

#Region "Members"

        ''' <summary>
        ''' Like every integer here, an id of 0 is the default and is left out of the written data.
        ''' </summary>
        <DataField("claimappraiser_id"), DataMember(Name:="ClaimAppraiserId", EmitDefaultValue:=False)> _
        Protected m_ClaimAppraiserId As Integer             'The claim appriaser's ID

        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer             'ID of the claim payee

        ''' <summary>
        ''' With EmitDefaultValue False only True is written; an inactive record carries no Active
        ''' member and reads back as False.
        ''' </summary>
        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)> _
        Protected m_Active As Boolean             'Active status of the claim

        ''' <summary>
        ''' No initializer, so City, like State, is Nothing on a new instance until it is set or
        ''' passed through one of the serialization callbacks.
        ''' </summary>
        <DataField("city"), DataMember(Name:="City", EmitDefaultValue:=False)> _
        Protected m_City As String            'City of the claim payee

        <DataField("state"), DataMember(Name:="State", EmitDefaultValue:=False)> _
        Protected m_State As String            'State of the claim payee

        ''' <summary>
        ''' Follows the same default rule as Active: a False value is absent from the written data
        ''' and reads back as False.
        ''' </summary>
        <DataField("useallcounties"), DataMember(Name:="UseAllCounties", EmitDefaultValue:=False)> _
        Protected m_UseAllCounties As Boolean            'Used for the County section to include all the counties

        <DataField("mi_capability"), DataMember(Name:="MICapability", EmitDefaultValue:=False)> _
        Protected m_MICapability As Boolean             'Used for "JA Plus" software capability

#End Region 'Members

#Region "Properties"

        Public Property ClaimAppraiserId() As Integer
            Get
                Return m_ClaimAppraiserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimAppraiserId, value, "ClaimAppraiserId")
            End Set
        End Property

        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId")
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Active, value, "Active")
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_City, value, "City")
            End Set
        End Property

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_State, value, "State")
            End Set
        End Property

        Public Property UseAllCounties() As Boolean
            Get
                Return m_UseAllCounties
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UseAllCounties, value, "UseAllCounties")
            End Set
        End Property

        Public Property MICapability() As Boolean
            Get
                Return m_MICapability
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_MICapability, value, "MICapability")
            End Set
        End Property

#End Region 'Properties

#Region "Serialization"

        ''' <summary>
        ''' Each string is checked on its own; for example, a City of "  " with a non-blank State
        ''' leaves only State in the output.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, a City nulled above comes back as "" rather than its original spaces, and
        ''' a State that was never set also becomes "".
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_City) Then
                m_City = String.Empty
            End If

            If IsNothing(m_State) Then
                m_State = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Either field missing from the incoming data stays Nothing, because the reader runs no
        ''' initializer, until these checks set it to "".
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_City) Then
                m_City = String.Empty
            End If

            If IsNothing(m_State) Then
                m_State = String.Empty
            End If
        End Sub

#End Region 'Serialization

    End Class 'Claims

End Namespace
