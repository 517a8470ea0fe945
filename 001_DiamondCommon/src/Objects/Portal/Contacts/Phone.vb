Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Portal.Contacts
    ''' <summary>
    ''' Maps one WebPhone row onto protected fields. Attributes tie each field to a table column and
    ''' to a data contract member, so the same object serves both table access and wire transfer.
    ''' Each property setter passes the backing field, the new value and the property name to the
    ''' base SetFieldValue instead of assigning directly, so every write goes through the base
    ''' class. Three serialization callbacks share the Description and Number fields. Before
    ''' writing, blanks become Nothing; after writing, Nothing becomes String.Empty; after reading,
    ''' missing values become String.Empty. Between the first two callbacks, those fields hold
    ''' Nothing.
    ''' </summary>
    <Serializable(), _
    CLSCompliant(True), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Contacts/"), _
    DataTable("Connection_Diamond", _
    "WebPhone", _
    "webphone_id", _
    New String() {"webphone_id"}), _
    DataFieldMissing("added_date")> _
    Public Class Phone
        Inherits InsTableObject
        Implements Interfaces.IPortalConfigurationObject

#Region "Constructor"

        ''' <summary>
        ''' Phone number row in WebPhone, keyed by webphone_id. Both ContactDepartment and Contact
        ''' hold these in their Phones collections.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region "Fields"

        ''' <summary>
        ''' Contract-only, with no DataField, so it is not saved to WebPhone.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)> _
        Protected m_ActionTypeId As Enums.Configuration.ActionType

        ''' <summary>
        ''' With EmitDefaultValue False, an inactive phone writes no Active member. A payload that
        ''' omits it leaves the field at its default of False, so the round trip keeps the value.
        ''' </summary>
        <DataMember(Name:="Active", EmitDefaultValue:=False), _
        DataField("active")> _
        Protected m_Active As Boolean

        <DataMember(Name:="Description", EmitDefaultValue:=False), _
        DataField("dscr")> _
        Protected m_Description As String

        <DataMember(Name:="Number", EmitDefaultValue:=False), _
        DataField("phonenumber")> _
        Protected m_Number As String

        ''' <summary>
        ''' Backs the webphone_id column, which the class attribute names as both the identity
        ''' column and the only key column.
        ''' </summary>
        <DataMember(Name:="PhoneId", EmitDefaultValue:=False), _
        DataField("webphone_id")> _
        Protected m_PhoneId As IdValue

        ''' <summary>
        ''' A TableOrder of 0 is left out of the payload and reads back as 0.
        ''' </summary>
        <DataMember(Name:="TableOrder", EmitDefaultValue:=False), _
        DataField("tableorder")> _
        Protected m_TableOrder As Integer

#End Region

#Region "Properties"

        ''' <summary>
        ''' Part of the portal configuration interface. Unlike the other properties, its field has
        ''' no column, so a change here is carried only in the serialized contract.
        ''' </summary>
        Public Property ActionTypeId() As Enums.Configuration.ActionType Implements Interfaces.IPortalConfigurationObject.ActionTypeId
            Get
                Return Me.m_ActionTypeId
            End Get
            Set(ByVal Value As Enums.Configuration.ActionType)
                MyBase.SetFieldValue(Of Enums.Configuration.ActionType)(Me.m_ActionTypeId, Value, "ActionTypeId", True)
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(ByVal Value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(Me.m_Active, Value, "Active", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property Number() As String
            Get
                Return Me.m_Number
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(Of String)(Me.m_Number, Value, "Number", True)
            End Set
        End Property

        Public Property PhoneId() As IdValue
            Get
                Return Me.m_PhoneId
            End Get
            Set(ByVal Value As IdValue)
                MyBase.SetFieldValue(Of IdValue)(Me.m_PhoneId, Value, "PhoneId", True)
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return Me.m_TableOrder
            End Get
            Set(ByVal Value As Integer)
                MyBase.SetFieldValue(Of Integer)(Me.m_TableOrder, Value, "TableOrder", True)
            End Set
        End Property

#End Region

#Region "Functions"

        ''' <summary>
        ''' When the object is neither new nor changed, the inner If yields Nothing, which
        ''' String.Format renders as nothing. The same example then ends at the closing parenthesis.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' For example, Description "Main" with Number "555-0100" on a changed object gives
            ' "Main (Number: 555-0100 Id: <id>)(changed)". "(new)" wins over "(changed)".
            Return String.Format("{0} (Number: {1} Id: {2}){3}", Me.Description, Me.Number, Me.PhoneId, If(Me.IsNew, "(new)", If(Me.IsChanged, "(changed)", Nothing)))
        End Function

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Blank Description and Number become Nothing so they are omitted from the payload.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A Description of three spaces counts as blank here, so it is dropped from the
            ' payload along with empty text.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Number) Then
                m_Number = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing. Whitespace-only values stay String.Empty rather
        ''' than returning to their original text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' A field that already held Nothing before serialization also comes back as
            ' String.Empty, so these two fields hold no Nothing once writing finishes.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members omitted on the wire arrive as Nothing and are normalized to String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' For a payload that carried a Number but no Description, only Description is changed
            ' here, and the received Number stays as it was.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Number Is Nothing Then
                m_Number = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
