' Maps a row of AgencyOtherCarrierNameLink, identified by the agency_id and name_id pair, to a
' serializable object holding a Decimal volume for that pair. Its data contract name is
' AdministrationAgencyOtherCarrierLink, not the class name, and serialized data uses that name.
' Each property returns its field and writes through the inherited SetFieldValue, passing the
' property name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationAgencyOtherCarrierLink"), DataTable("Connection_Company", "AgencyOtherCarrierNameLink", "", New String() {"agency_id", "name_id"})>
    Public Class AgencyOtherCarrierNameLink
        Inherits InsObject

        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Protected m_NameId As Integer

        ''' <summary>
        ''' With EmitDefaultValue:=False, a Volume of 0 is omitted from serialized output and
        ''' deserializes back to 0, the same as the two ids.
        ''' </summary>
        <DataField("volume"), DataMember(Name:="Volume", EmitDefaultValue:=False)>
        Protected m_Volume As [Decimal]

        Public Sub New()
        End Sub

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        Public Property NameId() As Integer
            Get
                Return Me.m_NameId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Me.m_NameId, Value, "NameId", True)
            End Set
        End Property

        Public Property Volume() As [Decimal]
            Get
                Return Me.m_Volume
            End Get
            Set(ByVal Value As [Decimal])
                SetFieldValue(Me.m_Volume, Value, "Volume", True)
            End Set
        End Property
    End Class
End Namespace
