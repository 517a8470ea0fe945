' Serializable data object for one appraiser in a list: an id, an active flag, a display name, a
' city and a state. Each field has a wire name set by DataMember and a lower-case name set by
' DataField. The three serialization callbacks work as a set on the string fields. Blank text is
' dropped before writing, and Nothing is turned back into an empty string after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace ClaimsService

    <Serializable(), DataContract()>
    Public Class AppraiserListData
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' A value of False or 0 is omitted when written and comes back as the same default, so
        ''' skipping it loses nothing.
        ''' </summary>
        <DataField("claimappraiser_id"), DataMember(Name:="AppraiserId", EmitDefaultValue:=False)> Private m_AppraiserId As Integer
        <DataField("active"), DataMember(Name:="Active", EmitDefaultValue:=False)> Private m_Active As Boolean
        <DataField("display_name"), DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Private m_DisplayName As String
        <DataField("city"), DataMember(Name:="City", EmitDefaultValue:=False)> Private m_City As String
        <DataField("state"), DataMember(Name:="State", EmitDefaultValue:=False)> Private m_State As String

#End Region

#Region " Properties - Public "

        Public Property AppraiserId() As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                m_AppraiserId = value
            End Set
        End Property
        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                m_Active = value
            End Set
        End Property
        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                m_DisplayName = value
            End Set
        End Property
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

#End Region

#Region "OnSerializing, OnSerialized, and OnDeserialized"

        ''' <summary>
        ''' Turns empty or whitespace-only strings into Nothing so that EmitDefaultValue False drops
        ''' them; for example, a City of "  " is not sent at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back on the sender's object, so after serializing, a City that held "
        ''' " reads as "" rather than its old whitespace.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
        End Sub

        ''' <summary>
        ''' A member missing from the message stays Nothing after reading, so it is mapped to
        ''' String.Empty and the string getters never return Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
        End Sub

#End Region

    End Class


End Namespace
