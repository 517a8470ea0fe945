' Describes one named piece of rule-object static data, carrying its own id, a description and the
' id of the static data type it belongs to, all through plain get/set properties. Zero ids and
' absent descriptions are left out of serialized output because every member disables
' EmitDefaultValue. Three callbacks convert a blank description to Nothing before writing and back
' to an empty string after writing or reading.
Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region "RuleObjectStaticDataName"

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RuleObjectStaticDataName

        Inherits InsObject

#Region " Public Members "
        <DataMember(Name:="RuleObjectStaticDataNameId", EmitDefaultValue:=False), DataField("ruleobjectstaticdataname_id")>
        Protected m_RuleObjectStaticDataNameId As Int32

        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String

        ''' <summary>
        ''' Links this name to a static data type by id only; no check is made that the type exists,
        ''' and 0 is omitted from output.
        ''' </summary>
        <DataMember(Name:="RuleObjectStaticDataTypeId", EmitDefaultValue:=False), DataField("ruleobjectstaticdatatype_id")>
        Protected m_RuleObjectStaticDataTypeId As Int32
#End Region

#Region " Public Properties "

        Public Property RuleObjectStaticDataNameId() As Int32
            Get
                Return Me.m_RuleObjectStaticDataNameId
            End Get
            Set(ByVal Value As Int32)
                Me.m_RuleObjectStaticDataNameId = Value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property

        Public Property RuleObjectStaticDataTypeId() As Int32
            Get
                Return Me.m_RuleObjectStaticDataTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.m_RuleObjectStaticDataTypeId = Value
            End Set
        End Property
#End Region

#Region " Public Methods "
#End Region

#Region " Constructors "
#End Region

#Region " Event Handlers "
#End Region

#Region " Private Methods "
#End Region

#Region " Security Entitlements "
#End Region

#Region " DataContract EmitNullStrings "

        ''' <summary>
        ''' A Description that is Nothing, empty or whitespace-only is cleared to Nothing so no
        ''' Description element is written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If (String.IsNullOrWhiteSpace(Me.m_Description)) Then
                Me.m_Description = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Puts an empty string back after writing, so a whitespace-only Description ends up empty
        ''' rather than keeping its original text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If (Me.m_Description Is Nothing) Then
                Me.m_Description = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A Description missing from the input stays Nothing through reading; this turns it into
        ''' an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If (Me.m_Description Is Nothing) Then
                Me.m_Description = String.Empty
            End If

        End Sub

#End Region
    End Class
#End Region

End Namespace
