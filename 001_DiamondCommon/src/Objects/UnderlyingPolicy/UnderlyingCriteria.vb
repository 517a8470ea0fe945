' Holds the input and output of a lookup by policy. LookupCriteria carries a policy id, a version
' id and an effective date. LookupResult returns a policy type id, a LOB category id and a
' ReadOnlyImage. Every setter goes through the inherited SetFieldValue. Every member uses
' EmitDefaultValue:=False, so zero integers and Nothing references are left out of the serialized
' form. LookupCriteria adds three serialization callbacks that move an empty date into its nothing
' state for the write and back again afterwards.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports System.Linq.Expressions

Namespace Objects.UnderlyingPolicy
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LookupCriteria
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue:=False a zero VersionId is not written, and a reader gets zero
        ''' back, so zero serves as "not set" on both sides of the wire.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer

        ''' <summary>
        ''' The callbacks below adjust this field around every write and read; a new InsDateTime
        ''' field added here needs the same lines in all three callbacks.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime

#Region " Properties "

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_VersionId, Value, "VersionId", True)
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffectiveDate, Value, "EffectiveDate", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before the object is written. An empty date is put into its nothing state for
        ''' the write, and OnSerializedMethod reverses that right afterwards, so callers of the
        ''' property do not see the change.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If m_EffectiveDate.IsEmpty() Then
                m_EffectiveDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after the write and puts the date back to empty, so the sender's object ends in the
        ''' state it had before OnSerializingMethod ran.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_EffectiveDate.IsNothing() Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading; a date that arrives in its nothing state is set to empty, so the
        ''' reader sees the same state the sender's object holds.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_EffectiveDate.IsNothing() Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The KnownType attribute lets the data contract serializer accept a ReadOnlyImage in the
    ''' Image member.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Diamond.Common.Objects.Policy.ReadOnlyImage))>
    Public Class LookupResult
        Inherits InsObject

        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> Protected m_PolicyTypeId As Integer

        <DataMember(Name:="LOBCategoryId", EmitDefaultValue:=False)> Protected m_LOBCategoryId As Integer

        <DataMember(Name:="Image", EmitDefaultValue:=False)> Protected m_Image As Diamond.Common.Objects.Policy.ReadOnlyImage

#Region " Properties "

        Public Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PolicyTypeId, Value, "PolicyTypeId", True)
            End Set
        End Property

        Public Property LOBCategoryId() As Integer
            Get
                Return m_LOBCategoryId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LOBCategoryId, Value, "LOBCategoryId", True)
            End Set
        End Property

        Public Property Image() As Diamond.Common.Objects.Policy.ReadOnlyImage
            Get
                Return m_Image
            End Get
            Set(ByVal Value As Diamond.Common.Objects.Policy.ReadOnlyImage)
                SetFieldValue(m_Image, Value, "Image", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
