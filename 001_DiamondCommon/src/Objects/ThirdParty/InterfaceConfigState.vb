' Links an interface configuration to a state through a link table whose key columns are the two
' ids, and records added and last-modified dates. The constructor seeds both dates with one fixed
' tick count. Each setter routes through the inherited SetFieldValue: the date setters pass False
' as the final argument, while the id setters pass True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
       DataTable("Connection_Company", "InterfaceConfigStateLink", "", "interfaceconfig_id", "state_id")> _
    Public Class InterfaceConfigState : Inherits InsObject
        Public Sub New()
            MyBase.New()

            ' These are direct field writes, so the starting values skip SetFieldValue. A
            ' deserialized instance does not run the constructor and keeps the dates it was sent.
            m_PCAddedDate = New DateTime(567709344000000000)
            m_LastModifiedDate = New DateTime(567709344000000000)
        End Sub

#Region " Properties "
        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is left out of serialized output and reads back
        ''' as 0, so a 0 and a missing value cannot be told apart after a round trip.
        ''' </summary>
        <DataField("interfaceconfig_id")> _
          <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
          Protected m_InterfaceConfigId As Integer
        Public Property InterfaceConfigId() As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_InterfaceConfigId, Value, "InterfaceConfigId", True)
            End Set
        End Property

        ''' <summary>
        ''' Second half of the key. The same rule applies: a state id of 0 is omitted on write.
        ''' </summary>
        <DataField("state_id")> _
          <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
          Protected m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_StateId, Value, "StateId", True)
            End Set
        End Property

        <DataField("pcadded_date")> _
          <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
          Protected m_PCAddedDate As DateTime
        Public Property PCAddedDate() As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal Value As DateTime)
                SetFieldValue(Of DateTime)(m_PCAddedDate, Value, "PCAddedDate", False)
            End Set
        End Property

        <DataField("last_modified_date")> _
          <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
          Protected m_LastModifiedDate As DateTime
        Public Property LastModifiedDate() As DateTime
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal Value As DateTime)
                SetFieldValue(Of DateTime)(m_LastModifiedDate, Value, "LastModifiedDate", False)
            End Set
        End Property
#End Region

    End Class
End Namespace
