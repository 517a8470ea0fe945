' Data object for one supplies item, exchanged on the wire under DataMember names and tagged with
' DataField names such as supplies_id alongside them. Its serialization hooks handle only the
' description: blank text is kept off the wire and turned back into an empty string afterwards. As
' a result, Dscr never reads as Nothing after a round trip.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace SuppliesService
<DataContract()>
Public Class SuppliesItem
    Inherits InsObject

#Region " Data Elements "

    <DataField("supplies_id")>
    <DataMember(Name:="SuppliesId", EmitDefaultValue:=False)>
    Private m_SuppliesId As Integer

    <DataField("dscr")>
    <DataMember(Name:="Dscr", EmitDefaultValue:=False)>
    Private m_Dscr As String

    ''' <summary>
    ''' False, 0 and the Date default value are all omitted under EmitDefaultValue. An inactive
    ''' item, or one with TableOrder 0, is sent without those elements and read back with the same
    ''' defaults.
    ''' </summary>
    <DataField("active")>
    <DataMember(Name:="Active", EmitDefaultValue:=False)>
    Private m_Active As Boolean

    <DataField("tableorder")>
    <DataMember(Name:="TableOrder", EmitDefaultValue:=False)>
    Private m_TableOrder As Integer

    <DataField("pcadded_date")>
    <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
    Private m_PCAddedDate As Date

    <DataField("last_modified_date")>
    <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
    Private m_LastModifiedDate As Date

#End Region

#Region " Property Routines "

    Public Property SuppliesId() As Integer
        Get
            Return m_SuppliesId
        End Get
        Set(ByVal Value As Integer)
            m_SuppliesId = Value
        End Set
    End Property

    Public Property Dscr() As String
        Get
            Return m_Dscr
        End Get
        Set(ByVal Value As String)
            m_Dscr = Value
        End Set
    End Property

    Public Property Active() As Boolean
        Get
            Return m_Active
        End Get
        Set(ByVal Value As Boolean)
            m_Active = Value
        End Set
    End Property
    Public Property TableOrder() As Integer
        Get
            Return m_TableOrder
        End Get
        Set(ByVal Value As Integer)
            m_TableOrder = Value
        End Set
    End Property

    Public Property PCAddedDate() As Date
        Get
            Return m_PCAddedDate
        End Get
        Set(ByVal Value As Date)
            m_PCAddedDate = Value
        End Set
    End Property
    Public Property LastModifiedDate() As Date
        Get
            Return m_LastModifiedDate
        End Get
        Set(ByVal Value As Date)
            m_LastModifiedDate = Value
        End Set
    End Property

#End Region


#Region "On Serial OnDeSerial "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' Whitespace-only descriptions count as blank here, so a value of " " is sent as absent
        ' and read back as an empty string.
        If String.IsNullOrWhiteSpace(m_Dscr) Then
            m_Dscr = Nothing
        End If

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        ' Runs after writing and puts an empty string back on the sender's own object, since the
        ' previous hook may have set Nothing.
        If m_Dscr Is Nothing Then
            m_Dscr = String.Empty
        End If

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        ' Covers items whose Dscr element was missing from the message.
        If m_Dscr Is Nothing Then
            m_Dscr = String.Empty
        End If

    End Sub

#End Region

End Class

End Namespace
