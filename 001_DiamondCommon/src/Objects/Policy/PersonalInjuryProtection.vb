' Defines a serializable personal injury protection record, mapped to the PIP table and keyed in
' part by a name-address source id. Scalar properties write through SetFieldValue under their
' DataMember names, and a Name object is exposed both as a property and through the Children
' collection. The serialization hooks hide a blank policy number and an empty expiration date from
' output, then restore them in memory after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The key includes nameaddresssource_id, which m_NameAddressSourceId maps; policy_id and
    ''' policyimage_num come from the base.
    ''' </summary>
    <Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("Connection_Company", "PIP", "", New String() {"policy_id", "policyimage_num", "nameaddresssource_id"})>
    Public Class PersonalInjuryProtection
        Inherits InsPolicyDetailTableObject

        <DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer
        <DataField("policy_exp_date")> <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)>
        Protected m_PolicyExpirationDate As InsDateTime
        <DataField("policy_number")> <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String = String.Empty
        ''' <summary>
        ''' Name has no DataField, so it is not stored in the PIP table's columns; it is exposed as
        ''' a child below.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As Name

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property
        Public Property PolicyExpirationDate() As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
            End Set
        End Property
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property
        Public Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(value As Name)
                SetFieldValue(m_Name, value, "Name", False)
            End Set
        End Property

        <NonSerialized()> Private m_Children As Children(Of PersonalInjuryProtection)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once, on first access, from the base children and not serialized, so it is
                ' rebuilt after binary deserialization.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of PersonalInjuryProtection)(MyBase.Children)

                    m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, value) x.Name = value)

                End If
                Return m_Children
            End Get
        End Property


#Region "Serialization Handlers"

        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace policy number becomes Nothing so EmitDefaultValue:=False drops it. An
            ' empty expiration date is switched to its nothing state before writing, just as blank
            ' text is.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If m_PolicyExpirationDate.IsEmpty() Then m_PolicyExpirationDate.SetToNothing()
        End Sub

        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the empty string and the empty date state after writing, so callers never
            ' see Nothing in these fields.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyExpirationDate.IsNothing() Then m_PolicyExpirationDate.SetToEmpty()
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Values omitted from the payload arrive in their nothing state, because initializers
            ' do not run on data-contract deserialization; they are normalized back to empty here.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyExpirationDate.IsNothing() Then m_PolicyExpirationDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
