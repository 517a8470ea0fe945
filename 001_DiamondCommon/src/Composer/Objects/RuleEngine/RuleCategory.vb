' Holds a rule category as an id and a description; the same id name appears as RuleCategoryId on
' RuleActionType and RuleInfo. Description is kept non-null around serialization. A blank value is
' omitted from output, and any Nothing is restored to String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class RuleCategory
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="RuleCategoryId", EmitDefaultValue:=False), DataField("rulecategory_id")>
        Protected m_RuleCategoryId As Integer
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Even with Description absent from the payload, a deserialized category returns
        ''' String.Empty.
        ''' </summary>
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
        Public Property RuleCategoryId As Integer
            Get
                Return m_RuleCategoryId
            End Get
            Set(ByVal value As Integer)
                ' Assigns directly, whereas RuleActionType routes its RuleCategoryId through
                ' SetFieldValue.
                m_RuleCategoryId = value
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
