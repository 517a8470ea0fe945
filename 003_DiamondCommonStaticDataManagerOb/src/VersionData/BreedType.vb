' Represents a breed type in version data, linked to a species type id and carrying an AcordCode
' string. The three values come from a DataRow in LoadObjectSpecificFromDataRow and are serialized
' directly from their private fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BreedType
    Inherits GenericVersionObject


#Region " Class Member Declarations "
    <DataMember(Name:="BreedTypeId")>
    Private m_BreedTypeId As Integer

    <DataMember(Name:="SpeciesTypeId")>
    Private m_SpeciesTypeId As Integer

    <DataMember(Name:="AcordCode")>
    Private m_AcordCode As String

#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        BreedTypeId = CType(dr("breedtype_id"), Integer)
        SpeciesTypeId = CType(dr("speciestype_id"), Integer)
        ' CType to String throws on DBNull, unlike the ToString calls used for text columns in
        ' BodyType and AutoSymbolType. A null acord_code therefore stops the load after both ids
        ' are already set.
        AcordCode = CType(dr("acord_code"), String)
    End Sub

#Region " Class Property Declarations "
    Public Property BreedTypeId() As Integer
        Get
            Return m_BreedTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BreedTypeId = Value
        End Set
    End Property

    Public Property SpeciesTypeId() As Integer
        Get
            Return m_SpeciesTypeId
        End Get
        Set(ByVal Value As Integer)
            m_SpeciesTypeId = Value
        End Set
    End Property

    Public Property AcordCode() As String
        Get
            Return m_AcordCode
        End Get
        Set(ByVal Value As String)
            m_AcordCode = Value
        End Set
    End Property

#End Region

End Class
End Namespace
