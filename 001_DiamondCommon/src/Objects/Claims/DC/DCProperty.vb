' Describes an insured property: number, address, additional interests, program type, year built
' and structure type. The address and the additional-interest collection are created on first
' read. Both are also registered as named children in the inherited Children structure, so access
' through that structure goes through the same lazy getters. Scalar setters pass True to
' SetFieldValue while the two object setters pass False. The serialization callbacks change
' nothing, so no string normalization takes place here.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.DC
<Serializable()> _
<DataContract(Name:="DCProperty", Namespace:="http://www.claimsplatform.example/common/objects/1.0")> _
Partial Public Class DCProperty
    Inherits InsObject

    <DataField("num")>
    <DataMember(Name:="Num", EmitDefaultValue:=False)>
    Protected m_Num As Integer

    Public Property Num As Integer
        Get
            Return m_Num
        End Get
        Set(value As Integer)
            SetFieldValue(m_Num, value, "Num", True)
        End Set
    End Property

    ''' <summary>
    ''' The serialized member name is lowercase "address", matching the property name, and the field
    ''' has no DataField attribute.
    ''' </summary>
    <DataMember(Name:="address", EmitDefaultValue:=False)>
    Protected m_address As Address

    Public Property address As Address
        Get
            ' A freshly made Address has ResetIsChanged called on it before it is returned, while
            ' a new AdditionalInterests collection is returned without such a call.
            If m_address Is Nothing Then
                m_address = New Address
                m_address.ResetIsChanged()
            End If
            Return m_address
        End Get
        Set(ByVal value As Address)
            SetFieldValue(m_address, value, "address", False)
        End Set
    End Property

    <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
    Protected m_AdditionalInterests As InsCollection(Of DCAdditionalInterest)
    Public Property AdditionalInterests As InsCollection(Of DCAdditionalInterest)
        Get
            ' Reading this property never returns Nothing; if the field is never assigned and
            ' never read, it stays Nothing and the member is omitted on serialization.
            If m_AdditionalInterests Is Nothing Then
                m_AdditionalInterests = New InsCollection(Of DCAdditionalInterest)
            End If
            Return m_AdditionalInterests
        End Get
        Set(value As InsCollection(Of DCAdditionalInterest))
            SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
        End Set
    End Property

    <DataField("programtypeid")>
    <DataMember(Name:="ProgramTypeId", EmitDefaultValue:=False)>
    Protected m_ProgramTypeId As Integer

    Public Property ProgramTypeId As Integer
        Get
            Return m_ProgramTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ProgramTypeId, value, "ProgramTypeId", True)
        End Set
    End Property


    ''' <summary>
    ''' A YearBuilt of 0 is not written because of EmitDefaultValue:=False, and an absent element
    ''' leaves it 0 on reading.
    ''' </summary>
    <DataField("year_built")>
    <DataMember(Name:="YearBuilt", EmitDefaultValue:=False)>
    Protected m_YearBuilt As Integer

    Public Property YearBuilt As Integer
        Get
            Return m_YearBuilt
        End Get
        Set(value As Integer)
            SetFieldValue(m_YearBuilt, value, "YearBuilt", True)
        End Set
    End Property

    <DataField("structuretype_id")>
    <DataMember(Name:="StructureTypeId", EmitDefaultValue:=False)>
    Protected m_StructureTypeId As Integer

    Public Property StructureTypeId As Integer
        Get
            Return m_StructureTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_StructureTypeId, value, "StructureTypeId", True)
        End Set
    End Property


    ''' <summary>
    ''' Excluded from serialization and built on first access, so each deserialized instance
    ''' rebuilds its own child list.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of DCProperty)
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of DCProperty)(MyBase.Children)
                'Add parent-child relationship(s) here
                m_Children.Add(Of Address)("address", Function(x) x.address, Sub(x, y) x.address = y)
                ' Registration order is address, then AdditionalInterests; each entry reads and
                ' writes through the public property, so a write through it goes through
                ' SetFieldValue with False.
                m_Children.Add(Of InsCollection(Of DCAdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
            End If
            Return m_Children
        End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

    End Sub

End Class
End Namespace
