' A serializable data object that links a claim control record to a personnel record, a personnel
' type and an adjuster type, each held as an integer id. The DataTable attribute maps it to a
' table with the four id columns. Every property setter passes its value through the inherited
' SetFieldValue. Children builds its child list only on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Personnel


    <Serializable()>
    <DataContract(Name:="ClaimControlPersonnel", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlPersonnel", "", New String() {"claimcontrol_id", "claimpersonnel_id", "claimpersonneltype_id", "claimadjustertype_id"})>
    Public Class ClaimControlPersonnel
        Inherits Diamond.Common.Objects.InsObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue set to False, an id of 0 is left out of the data contract output
        ''' and reads back as 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                ' Passes the field, the new value and the property name to the inherited
                ' SetFieldValue instead of assigning directly, so all four ids share that
                ' handling.
                SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("claimpersonnel_id")>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelId As Integer
        Public Property ClaimPersonnelId() As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPersonnelId, Value, "ClaimPersonnelId", True)
            End Set
        End Property

        <DataField("claimpersonneltype_id")>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelTypeId As Integer
        Public Property ClaimPersonnelTypeId() As Integer
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPersonnelTypeId, Value, "ClaimPersonnelTypeId", True)
            End Set
        End Property

        <DataField("claimadjustertype_id")>
        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterTypeId As Integer
        Public Property ClaimAdjusterTypeId() As Integer
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimAdjusterTypeId, Value, "ClaimAdjusterTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Marked NonSerialized, so the cached child list is not written with the object; after
        ''' deserialization it is Nothing until Children is read again.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of PersonnelData)

        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' Wraps the base class's Children so inherited entries stay reachable, then
                    ' registers RestrictedUsers with a getter and a setter lambda.
                    m_Children = New Children(Of PersonnelData)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of PersonnelUserRestrict))("RestrictedUsers", Function(x) x.RestrictedUsers, Sub(x, y) x.RestrictedUsers = y)
                End If
                Return m_Children
            End Get
        End Property

#Region "Serialization Events"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Does nothing, so m_Children is rebuilt lazily rather than restored here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
