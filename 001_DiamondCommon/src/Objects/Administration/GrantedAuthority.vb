' Holds user, user type, authority and authority group ids together with an amount, two flags and
' a description, as a data contract object. Unlike the table classes beside it, it has no
' DataTable attribute, though its fields still carry DataField column names. Setters go through
' the inherited SetFieldValue with the property name. The serialization callbacks treat
' Description, its only string field, the way the other classes treat their strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class GrantedAuthority
        Inherits InsObject

        <DataMember(Name:="UserID", EmitDefaultValue:=False), DataField("user_id")> Protected m_UserID As Integer
        <DataMember(Name:="UserTypeID", EmitDefaultValue:=False), DataField("usertype_id")> Protected m_UserTypeID As Integer
        <DataMember(Name:="Amount", EmitDefaultValue:=False), DataField("amount")> Protected m_Amount As Integer
        ''' <summary>
        ''' The wire name here is the lowercase authorityid, unlike the property AuthorityID. Member
        ''' names are matched case-sensitively, so clients must send it in this form.
        ''' </summary>
        <DataMember(Name:="authorityid", EmitDefaultValue:=False), DataField("authority_id")> Protected m_AuthorityID As Integer
        <DataMember(Name:="AuthorityGroupID", EmitDefaultValue:=False), DataField("authoritygroup_id")> Protected m_AuthorityGroupID As Integer
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("description")> Protected m_Description As String
        ''' <summary>
        ''' With EmitDefaultValue off, False Booleans and zero integers are not written at all. A
        ''' reader that gets no member leaves the field at the same default, so the round trip still
        ''' yields False or 0.
        ''' </summary>
        <DataMember(Name:="AmountFlag", EmitDefaultValue:=False), DataField("amountflag")> Protected m_AmountFlag As Boolean
        ''' <summary>
        ''' The data contract serializer creates instances without running constructors or field
        ''' initializers, so this initializer applies only to objects made with New. The value is
        ''' False either way.
        ''' </summary>
        <DataMember(Name:="Cselected", EmitDefaultValue:=False), DataField("cselected")> Protected m_Cselected As Boolean = False

#Region "Public Properties"

        Public Property UserID() As Integer
            Get
                Return m_UserID
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UserID, value, "UserID")
            End Set
        End Property

        Public Property UserTypeID() As Integer
            Get
                Return m_UserTypeID
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UserTypeID, value, "UserTypeID")
            End Set
        End Property

        Public Property Amount() As Integer
            Get
                Return m_Amount
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_Amount, value, "Amount")
            End Set
        End Property

        Public Property AuthorityID() As Integer
            Get
                Return m_AuthorityID
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AuthorityID, value, "AuthorityID")
            End Set
        End Property

        Public Property AuthorityGroupID() As Integer
            Get
                Return m_AuthorityGroupID
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AuthorityGroupID, value, "AuthorityGroupID")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property AmountFlag() As Boolean
            Get
                Return m_AmountFlag
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AmountFlag, value, "AmountFlag")
            End Set
        End Property

        Public Property Cselected() As Boolean
            Get
                Return m_Cselected
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Cselected, value, "Cselected")
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Sets a blank Description to Nothing before writing so it is left out. OnSerializedMethod
        ''' then restores String.Empty, which means a whitespace-only description comes back as
        ''' empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()> _
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' A Description missing from the payload arrives as Nothing and is replaced by
        ''' String.Empty, so readers of the property do not get a null.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region


    End Class
End Namespace
