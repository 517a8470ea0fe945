' Carries one entry described by the lob_id, lobname, claimcluetype_id, identifier,
' excludefromcoverageplans and lobcategory_id columns, as a serializable object with no DataTable
' mapping. Its fields are Private, so subclasses reach them only through the properties, each of
' which routes through the inherited SetFieldValue. Identifier is the only field the serialization
' callbacks normalise: a blank value is dropped from the payload and comes back as String.Empty
' after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class LoadLOBPerCompanyState
        Inherits InsObject


#Region " Member Variables " 'B: 07-19-2019

        <DataField("lob_id")>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer

        ''' <summary>
        ''' Not covered by the callbacks below. An empty LobName is written as an empty string, and
        ''' a payload missing the member leaves the property Nothing after a read.
        ''' </summary>
        <DataField("lobname")>
        <DataMember(Name:="LobName", EmitDefaultValue:=False)>
        Private m_LobName As String

        <DataField("claimcluetype_id")>
        <DataMember(Name:="ClaimClueTypeId", EmitDefaultValue:=False)>
        Private m_ClaimClueTypeId As Integer

        <DataField("identifier")>
        <DataMember(Name:="Identifier", EmitDefaultValue:=False)>
        Private m_Identifier As String

        ''' <summary>
        ''' EmitDefaultValue:=False omits False, and an omitted member reads back as False, so the
        ''' flag keeps its value either way.
        ''' </summary>
        <DataField("excludefromcoverageplans")>
        <DataMember(Name:="ExcludefromCoveragePlans", EmitDefaultValue:=False)>
        Private m_ExcludefromCoveragePlans As Boolean

        <DataField("lobcategory_id")>
        <DataMember(Name:="LobCategoryId", EmitDefaultValue:=False)>
        Private m_LobCategoryId As Integer

#End Region 'E: 07-19-2019

#Region " Properties " 'B: 07-19-2019

        ''' <summary>
        ''' Each setter passes its backing field, the property's own name and True to the inherited
        ''' SetFieldValue.
        ''' </summary>
        Public Property LobId As Integer      'B: 07-19-2019
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property LobName As String      'B: 07-19-2019
            Get
                Return m_LobName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LobName, value, "LobName", True)
            End Set
        End Property

        Public Property ClaimClueTypeId As Integer      'B: 07-19-2019
            Get
                Return m_ClaimClueTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimClueTypeId, value, "ClaimClueTypeId", True)
            End Set
        End Property

        Public Property Identifier As String      'B: 07-19-2019
            Get
                Return m_Identifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Identifier, value, "Identifier", True)
            End Set
        End Property

        Public Property ExcludefromCoveragePlans As Boolean      'B: 07-19-2019
            Get
                Return m_ExcludefromCoveragePlans
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_ExcludefromCoveragePlans, value, "ExcludefromCoveragePlans", True)
            End Set
        End Property

        Public Property LobCategoryId As Integer      'B: 07-19-2019
            Get
                Return m_LobCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_LobCategoryId, value, "LobCategoryId", True)
            End Set
        End Property

#End Region 'E: 07-19-2019

#Region "Events Methods" 'B: 07-19-2019

        ''' <summary>
        ''' A whitespace-only Identifier such as " " becomes Nothing and is omitted.
        ''' OnSerializedMethod then sets it to String.Empty, so the spaces are not kept.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Identifier) Then
                m_Identifier = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing. It is skipped if serialization throws, which leaves
        ''' Identifier as Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Identifier Is Nothing Then
                m_Identifier = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' When the payload omitted Identifier, this sets it to String.Empty, so it is not Nothing
        ''' after a read.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Identifier Is Nothing Then
                m_Identifier = String.Empty
            End If
        End Sub

#End Region 'E: 07-19-2019

    End Class

End Namespace
