' Holds, per line-of-business id, a set of Boolean switches for claim tabs, serialized as
' ClaimLOBTabs and tied to a table through the DataTable attribute. Every property is a plain
' getter plus a setter that hands the change to the inherited SetFieldValue with the same True
' argument. Nothing links one flag to another, so any combination can be stored. Unlike the other
' claim classes it inherits InsObject and has no serialization hooks, since it holds no strings or
' dates to normalise.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
#Region " LOBTabs "

    <Serializable(), DataContract(Name:="ClaimLOBTabs", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLOBTabs", "", New String() {"lob_id"})>
    Public Class LOBTabs
        Inherits InsObject

#Region " Constructors "

        ''' <summary>
        ''' The empty constructor leaves LOBId at 0 and every flag False until the setters or a
        ''' deserializer fill them.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region 'Constructors

#Region " Member Variables "

        ''' <summary>
        ''' With EmitDefaultValue False, a LOBId of 0 and every False flag are left out of the
        ''' serialized form; a reader gets 0 and False back for missing members, so the round trip
        ''' keeps the values.
        ''' </summary>
        <DataField("lob_id"), DataMember(Name:="LOBId", EmitDefaultValue:=False)> Protected m_LOBId As Integer
        <DataField("aobtab"), DataMember(Name:="AOBTab", EmitDefaultValue:=False)> Protected m_AOBTab As Boolean
        <DataField("vehicletab"), DataMember(Name:="VehicleTab", EmitDefaultValue:=False)> Protected m_VehicleTab As Boolean
        <DataField("propertytab"), DataMember(Name:="PropertyTab", EmitDefaultValue:=False)> Protected m_PropertyTab As Boolean
        <DataField("policefiretab"), DataMember(Name:="PoliceFireTab", EmitDefaultValue:=False)> Protected m_PoliceFireTab As Boolean
        <DataField("partytab"), DataMember(Name:="PartyTab", EmitDefaultValue:=False)> Protected m_PartyTab As Boolean
        <DataField("notestab"), DataMember(Name:="NotesTab", EmitDefaultValue:=False)> Protected m_NotesTab As Boolean
        <DataField("workcomptab"), DataMember(Name:="WorkCompTab", EmitDefaultValue:=False)> Protected m_WorkCompTab As Boolean
        ''' <summary>
        ''' Here the DataField and DataMember names differ (pet_info_tab and display_witness_tab
        ''' against PetInfoTab and WitnessTab), so renaming one side does not rename the other.
        ''' </summary>
        <DataField("pet_info_tab"), DataMember(Name:="PetInfoTab", EmitDefaultValue:=False)> Protected m_PetInfoTab As Boolean
        <DataField("display_witness_tab"), DataMember(Name:="WitnessTab", EmitDefaultValue:=False)> Protected m_WitnessTab As Boolean
        <DataField("xactware_tab"), DataMember(Name:="XactwareTab", EmitDefaultValue:=False)> Protected m_XactwareTab As Boolean
        <DataField("iso_claim_search_tab"), DataMember(Name:="ISOClaimSearchTab", EmitDefaultValue:=False)> Protected m_ISOClaimSearchTab As Boolean

#End Region ' Member Variables

#Region " Methods "

#End Region 'Methods

#Region " Properties "

        ''' <summary>
        ''' LOBId has no range check here; any Integer, including 0 or a negative value, is passed
        ''' to SetFieldValue as is.
        ''' </summary>
        Public Property LOBId() As Integer
            Get
                Return m_LOBId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LOBId, value, "LOBId", True)
            End Set
        End Property

        Public Property AOBTab() As Boolean
            Get
                Return m_AOBTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AOBTab, value, "AOBTab", True)
            End Set
        End Property

        Public Property VehicleTab() As Boolean
            Get
                Return m_VehicleTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_VehicleTab, value, "VehicleTab", True)
            End Set
        End Property

        Public Property PropertyTab() As Boolean
            Get
                Return m_PropertyTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PropertyTab, value, "PropertyTab", True)
            End Set
        End Property

        Public Property PoliceFireTab() As Boolean
            Get
                Return m_PoliceFireTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PoliceFireTab, value, "PoliceFireTab", True)
            End Set
        End Property

        Public Property PartyTab() As Boolean
            Get
                Return m_PartyTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PartyTab, value, "PartyTab", True)
            End Set
        End Property

        Public Property NotesTab() As Boolean
            Get
                Return m_NotesTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_NotesTab, value, "NotesTab", True)
            End Set
        End Property

        Public Property WorkCompTab() As Boolean
            Get
                Return m_WorkCompTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_WorkCompTab, value, "WorkCompTab", True)
            End Set
        End Property

        Public Property PetInfoTab() As Boolean
            Get
                Return m_PetInfoTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PetInfoTab, value, "PetInfoTab", True)
            End Set
        End Property

        Public Property WitnessTab() As Boolean
            Get
                Return m_WitnessTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_WitnessTab, value, "WitnessTab", True)
            End Set
        End Property

        Public Property XactwareTab() As Boolean
            Get
                Return m_XactwareTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_XactwareTab, value, "XactwareTab", True)
            End Set
        End Property

        ''' <summary>
        ''' Adding another tab means a field with both attributes plus a property of this same
        ''' shape, with the DataMember name matching the string passed to SetFieldValue.
        ''' </summary>
        Public Property ISOClaimSearchTab() As Boolean
            Get
                Return m_ISOClaimSearchTab
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ISOClaimSearchTab, value, "ISOClaimSearchTab", True)
            End Set
        End Property

#End Region 'Properties
    End Class

#End Region

End Namespace
