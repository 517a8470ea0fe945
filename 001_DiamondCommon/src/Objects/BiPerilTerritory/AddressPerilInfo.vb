' Holds one record of peril and territory-rating information for an address: the record id, peril
' type, name/address source, address number, a user-entered and a system-generated territory peril
' rating, and a package part number. Each DataField tag pairs a field with a column name and each
' DataMember with its serialized name. Setters pass the property name through NameOf, so renaming
' a property keeps that string in step. Only the user-entered rating is normalized by the
' serialization callbacks.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.BiPerilTerritory

    ''' <summary>
    ''' The class-level attributes name "addressperilinfo_id", the same column
    ''' m_BiPerilInformationId is tagged with, and list "added_date" under DataFieldMissing, a name
    ''' for which the class declares no field.
    ''' </summary>
    <Diamond.Common.Attributes.DataTable("Connection_Company", "AddressPerilInfo", "addressperilinfo_id", New String() {"addressperilinfo_id"})>
    <DataFieldMissing(New String() {"added_date"})>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Public Class AddressPerilInfo
        Inherits InsPolicyDetailTableObject

#Region " Class Data "

        ''' <summary>
        ''' The field and its serialized name say BiPerilInformation while the column is
        ''' addressperilinfo_id; code matching the payload must use BiPerilInformationId.
        ''' </summary>
        <DataField("addressperilinfo_id"), DataMember(Name:="BiPerilInformationId", EmitDefaultValue:=False)> Protected m_BiPerilInformationId As IdValue
        <DataField("periltype_id"), DataMember(Name:="PerilTypeId", EmitDefaultValue:=False)> Protected m_PerilTypeId As IdValue
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        <DataField("address_num"), DataMember(Name:="AddressNum", EmitDefaultValue:=False)> Protected m_AddressNum As Integer
        <DataField("territoryperilrating_user_entry"), DataMember(Name:="TerritoryPerilRatingUserEntry", EmitDefaultValue:=False)> Protected m_TerritoryPerilRatingUserEntry As String
        ''' <summary>
        ''' No callback touches this field, so it stays Nothing on a new object and after a
        ''' deserialization that did not include it, while the user-entered rating becomes
        ''' String.Empty.
        ''' </summary>
        <DataField("territoryperilrating_sys_generated"), DataMember(Name:="TerritoryPerilRatingSysGenerated", EmitDefaultValue:=False)> Protected m_TerritoryPerilRatingSysGenerated As String
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer

#End Region

#Region " Public Properties "

        Public Property BiPerilInformationId As IdValue
            Get
                ' Both IdValue getters create an instance on first read, so they never return
                ' Nothing, and a read alone makes the id non-Nothing and therefore written when
                ' serialized.
                If m_BiPerilInformationId Is Nothing Then m_BiPerilInformationId = New IdValue
                Return m_BiPerilInformationId
            End Get
            Set(ByVal Value As IdValue)
                ' NameOf yields the text "BiPerilInformationId", the same kind of name string the
                ' other classes pass as literals.
                SetFieldValue(m_BiPerilInformationId, Value, NameOf(BiPerilInformationId))
            End Set
        End Property

        Public Property PerilTypeId As IdValue
            Get
                If m_PerilTypeId Is Nothing Then m_PerilTypeId = New IdValue
                Return m_PerilTypeId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PerilTypeId, Value, NameOf(PerilTypeId))
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_NameAddressSourceId, Value, NameOf(NameAddressSourceId))
            End Set
        End Property

        Public Property AddressNum As Integer
            Get
                Return m_AddressNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AddressNum, Value, NameOf(AddressNum))
            End Set
        End Property

        Public Property TerritoryPerilRatingUserEntry As String
            Get
                Return m_TerritoryPerilRatingUserEntry
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TerritoryPerilRatingUserEntry, value, NameOf(TerritoryPerilRatingUserEntry))
            End Set
        End Property

        Public Property TerritoryPerilRatingSysGenerated As String
            Get
                Return m_TerritoryPerilRatingSysGenerated
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TerritoryPerilRatingSysGenerated, value, NameOf(TerritoryPerilRatingSysGenerated))
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_PackagePartNum, Value, NameOf(PackagePartNum))
            End Set
        End Property

#End Region

#Region " Pattern Methods "

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only user entry such as " " is dropped from the output and reads back
            ' as String.Empty.
            If String.IsNullOrWhiteSpace(m_TerritoryPerilRatingUserEntry) Then m_TerritoryPerilRatingUserEntry = Nothing
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes the Nothing on this instance after writing; a new object whose user entry was
            ' Nothing also ends up with String.Empty here.
            If m_TerritoryPerilRatingUserEntry Is Nothing Then m_TerritoryPerilRatingUserEntry = String.Empty
        End Sub

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A received object missing this member gets String.Empty rather than Nothing.
            If m_TerritoryPerilRatingUserEntry Is Nothing Then m_TerritoryPerilRatingUserEntry = String.Empty
        End Sub

#End Region

    End Class

End Namespace
