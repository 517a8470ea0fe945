' Holds a rule object data type as an id and a description; the id name also appears as
' RuleObjectDataTypeId on RuleObject. Description alone is handled by the serialization callbacks.
' It is dropped on write when blank and restored from Nothing to String.Empty after writing and
' after reading. Both setters assign their field directly.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class RuleObjectDataType
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="RuleObjectDataTypeId", EmitDefaultValue:=False), DataField("ruleobjectdatatype_id")>
        Protected m_RuleObjectDataTypeId As Integer
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        ''' <summary>
        ''' A blank description such as "  " is not written and reads back as String.Empty. The
        ''' sending object is also left with String.Empty once serialization finishes.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

#Region "Public Instance Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Public Instance Properties"
        Public Property RuleObjectDataTypeId As Integer
            Get
                Return m_RuleObjectDataTypeId
            End Get
            Set(ByVal value As Integer)
                m_RuleObjectDataTypeId = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property
#End Region
    End Class
End Namespace
