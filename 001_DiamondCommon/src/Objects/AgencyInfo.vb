' Holds an agency's id, display name, code, a subprod name, a Checked flag and two further
' settings. Every value is set through inherited setters; UseEftCommission and AgencyTypeId use
' SetFieldValue2 and the rest use SetFieldValue. The three strings start empty in the constructor.
' The serialization callbacks keep them non-null, sending blank values as absent and restoring
' them as empty strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Policy.Policy))>
    Public Class AgencyInfo
        Inherits InsObject

        'Constructor
        Public Sub New()
            m_SubprodName = String.Empty
            m_AgencyName = String.Empty
            m_Code = String.Empty
        End Sub

        'Properties

        <DataField("agency_id", True)>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no DataField attribute, unlike the agency fields around it, so only the data
        ''' contract carries it.
        ''' </summary>
        <DataMember(Name:="SubprodName", EmitDefaultValue:=False)>
        Protected m_SubprodName As String

        Public Property SubprodName() As String
            Get
                Return m_SubprodName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubprodName, value, "SubprodName", True)
            End Set
        End Property

        <DataField("display_name", True)>
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
        Protected m_AgencyName As String
        Public Property AgencyName() As String
            Get
                Return Me.m_AgencyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_AgencyName, value, "AgencyName", True)
            End Set
        End Property

        <DataField("code", True)>
        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Protected m_Code As String
        Public Property Code() As String
            Get
                Return Me.m_Code
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Code, value, "Code", True)
            End Set
        End Property

        ''' <summary>
        ''' No DataField here either. False is the Boolean default, so an unchecked item is left out
        ''' of data-contract output and reads back False.
        ''' </summary>
        <DataMember(Name:="Checked", EmitDefaultValue:=False)>
        Protected m_Checked As Boolean

        Public Property Checked() As Boolean
            Get
                Return m_Checked
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Checked, value, "Checked", True)
            End Set
        End Property

        <DataField("EFTCommissions", True)>
        <DataMember(Name:="UseEftCommission", EmitDefaultValue:=False)>
        Protected m_UseEftCommission As Boolean
        Public Property UseEftCommission() As Boolean
            Get
                Return Me.m_UseEftCommission
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue2(Of Boolean)(Me.m_UseEftCommission, value, "UseEftCommission", True)
            End Set
        End Property

        <DataField("agencytype_id", True)>
        <DataMember(Name:="AgencyTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyTypeId As Integer

        Public Property AgencyTypeId() As Integer
            Get
                Return Me.m_AgencyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(Of Integer)(Me.m_AgencyTypeId, value, "AgencyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. Each empty or whitespace-only string of the three becomes Nothing,
        ''' so EmitDefaultValue False omits it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_SubprodName) Then m_SubprodName = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyName) Then m_AgencyName = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub
        ''' <summary>
        ''' Restores the three strings after writing. A whitespace-only value such as " " comes back
        ''' as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_SubprodName Is Nothing Then m_SubprodName = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
        ''' <summary>
        ''' The constructor does not run on deserialization, so strings missing from the message are
        ''' set to "" here instead of staying Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_SubprodName Is Nothing Then m_SubprodName = String.Empty
            If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
    End Class
End Namespace
