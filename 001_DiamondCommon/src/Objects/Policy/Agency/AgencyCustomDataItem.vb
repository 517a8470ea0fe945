' Holds one named custom data value belonging to an agency, mapped to the AgencyCustomData table.
' The serialization callbacks at the end drop blank Name and CDValue strings from the payload.
' They set those strings back to String.Empty after writing and after reading, while the dates
' pass through unchanged.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataTable("Connection_Company", "AgencyCustomData", "", "agency_id", "agencycustomdata_num")>
    Public Class AgencyCustomDataItem
        Inherits InsObject

#Region " Member Variables "

        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        <DataField("agencycustomdata_num")>
        <DataMember(Name:="AgencyCustomDataNum", EmitDefaultValue:=False)>
        Protected m_AgencyCustomDataNum As Integer

        <DataField("name")>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As String

        <DataField("value")> 'had to add CD to distinguish from Value
        <DataMember(Name:="CDValue", EmitDefaultValue:=False)>
        Protected m_CDValue As String

        ''' <summary>
        ''' A plain Date, so EmitDefaultValue:=False omits it only when it equals Date.MinValue,
        ''' which is the value a new instance holds.
        ''' </summary>
        <DataField("added_date")>
        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
        Protected m_AddedDate As Date

        ''' <summary>
        ''' Nullable, but it starts at the value set here rather than Nothing, so a new item writes
        ''' that date; only an explicit Nothing is omitted. A DataContract read does not run this
        ''' initializer, so a payload lacking the member leaves the field Nothing.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAdded_Date", EmitDefaultValue:=False)>
        Protected m_pcAddedDate As Date? = New DateTime(1800, 1, 1)

        <DataField("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date? = New DateTime(1800, 1, 1)


        ''' <summary>
        ''' Each setter passes its backing field and the property's own name to the inherited
        ''' SetFieldValue.
        ''' </summary>
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property AgencyCustomDataNum As Integer
            Get
                Return m_AgencyCustomDataNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgencyCustomDataNum, value, "AgencyCustomDataNum", True)
            End Set
        End Property

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property CDValue As String
            Get
                Return m_CDValue
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CDValue, value, "CDValue", True)
            End Set
        End Property

        Public Property AddedDate As Date
            Get
                Return m_AddedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of DateTime)(m_AddedDate, value, "AddedDate", True)
            End Set
        End Property

        Public Property PCAddedDate As Date?
            Get
                Return m_pcAddedDate
            End Get
            Set(ByVal value As Date?)
                ' This setter and the LastModifiedDate one pass False as the last argument, where
                ' the other setters in this class pass True.
                SetFieldValue(Of DateTime?)(m_pcAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        Public Property LastModifiedDate As Date?
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Date?)
                SetFieldValue(Of DateTime?)(m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' Blank or whitespace-only Name and CDValue become Nothing so they are left out of the
        ''' payload. For example, a CDValue of " " is omitted and becomes String.Empty once
        ''' OnSerializedMethod runs.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then
                m_Name = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CDValue) Then
                m_CDValue = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Puts String.Empty back where OnSerializingMethod left Nothing. It does not run if
        ''' serialization throws.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_CDValue Is Nothing Then
                m_CDValue = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' A missing Name or CDValue reads back as Nothing and is set to String.Empty here. The
        ''' nullable dates are left as read, so they can be Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_CDValue Is Nothing Then
                m_CDValue = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
