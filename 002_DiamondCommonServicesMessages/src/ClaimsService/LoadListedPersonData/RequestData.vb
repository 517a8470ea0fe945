' Identifies one listed person to load: the policy id, image number and package part number, a Num
' value, a name-address source, the claim control id and the policy type id. Every field is
' omitted from the message at its default, so 0 and the enum's zero value are indistinguishable
' from unset. All setters but one store straight to their field. NameAddressSourceId instead goes
' through the base's SetFieldValue, which the other properties do not use.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

Namespace ClaimsService.LoadListedPersonData
    <DataContract> _
    Public Class RequestData
        Inherits RequestDataBase
#Region " Local Fields "
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Private m_PackagePartNum As Integer

        ''' <summary>
        ''' Serialized as Num; a value of 0 is not emitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="Num", EmitDefaultValue:=False)> _
        Private m_Num As Integer

        ''' <summary>
        ''' Protected rather than Private, so derived types can reach it. Besides its DataMember
        ''' name it carries a DataField attribute with a separate name, and the enum's zero value is
        ''' not emitted.
        ''' </summary>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        <DataField("nameaddresssource_id")>
        Protected m_NameAddressSourceId As NameAddressSource

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> _
        Private m_PolicyTypeId As Integer

#End Region

#Region " Properties "
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyImageNum = Value
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PackagePartNum = Value
            End Set
        End Property

        Public Property Num() As Integer
            Get
                Return Me.m_Num
            End Get
            Set(ByVal Value As Integer)
                Me.m_Num = Value
            End Set
        End Property

        Public Property NameAddressSourceId As NameAddressSource
            Get
                Return m_NameAddressSourceId
            End Get
            Set(Value As NameAddressSource)
                ' Unlike the other setters, this passes the field, the new value, the property
                ' name and True to SetFieldValue. The serializer writes the field directly, so
                ' this setter and that call are skipped when a message is read.
                SetFieldValue(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PolicyTypeId As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(value As Integer)
                m_PolicyTypeId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
