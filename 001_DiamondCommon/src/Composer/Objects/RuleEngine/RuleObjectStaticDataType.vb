' Describes one rule-object static data type as an id and a description, exposed through plain
' get/set properties with no validation. Every member has EmitDefaultValue False, so an id of 0
' and a Nothing description are left out of serialized output. The callbacks below make blank
' descriptions behave the same way while keeping the in-memory value as an empty string rather
' than Nothing.
Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region "RuleObjectStaticDataType"

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RuleObjectStaticDataType

        Inherits InsObject

#Region " Public Members "
        <DataMember(Name:="RuleObjectStaticDataTypeId", EmitDefaultValue:=False), DataField("ruleobjectstaticdatatype_id")>
        Protected m_RuleObjectStaticDataTypeId As Int32

        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String
#End Region

#Region " Public Properties "

        Public Property RuleObjectStaticDataTypeId() As Int32
            Get
                Return Me.m_RuleObjectStaticDataTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.m_RuleObjectStaticDataTypeId = Value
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
        ''' Before writing, a blank or whitespace-only Description becomes Nothing so it is omitted;
        ''' for example a tab-only value produces no Description element.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If (String.IsNullOrWhiteSpace(Me.m_Description)) Then
                Me.m_Description = Nothing
            End If

        End Sub

        ''' <summary>
        ''' After writing, restores Nothing to empty; a whitespace-only value is not brought back.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If (Me.m_Description Is Nothing) Then
                Me.m_Description = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' After reading, an absent Description is set to empty so consumers need no Nothing check.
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
