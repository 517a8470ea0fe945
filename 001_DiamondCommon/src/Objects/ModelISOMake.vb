' Represents one row of a make lookup, read through the DataLoader attribute and mapped through
' DataTable, which names isomake_id as its column. The fields hold the id, two make strings, a
' description and a foreign flag, and each setter passes its new value to the inherited
' SetFieldValue with the member's name. The serialization hooks leave blank strings out of the
' output and restore them as String.Empty once writing ends and after loading.
#Region " Imports "

Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects
Namespace Policy

<Serializable(), DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0"), DataLoader("Connection_Company", "ModelISOMake"), DataTable("Connection_Company", "ModelISOMake", "", "isomake_id")>
Public Class ModelISOMake
    Inherits InsObject
#Region " Member Fields "

    <DataField("isomake_id"), DataMember(Name:="ISOMakeId", EmitDefaultValue:=False)>
    Protected m_ISOMakeId As Integer

    <DataField("isomake"), DataMember(Name:="ISOMake", EmitDefaultValue:=False)>
    Protected m_ISOMake As String = String.Empty

    <DataField("ncicmake"), DataMember(Name:="NCICMake", EmitDefaultValue:=False)>
    Protected m_NCICMake As String = String.Empty

    <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty

    ''' <summary>
    ''' Declared as [Boolean], the bracketed form of the keyword; False is the default, so with
    ''' EmitDefaultValue:=False a make with IsForeign set to False is omitted from serialized output
    ''' and reads back as False.
    ''' </summary>
    <DataField("isforeign"), DataMember(Name:="IsForeign", EmitDefaultValue:=False)>
    Protected m_IsForeign As [Boolean]

#End Region

#Region " Object Properties "

    Public Property ISOMakeId As Integer
        Get
            Return m_ISOMakeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ISOMakeId, value, "ISOMakeId", True)
        End Set
    End Property

    Public Property ISOMake As String
        Get
            Return m_ISOMake
        End Get
        Set(value As String)
            SetFieldValue(m_ISOMake, value, "ISOMake", True)
        End Set
    End Property

    Public Property NCICMake As String
        Get
            Return m_NCICMake
        End Get
        Set(value As String)
            SetFieldValue(m_NCICMake, value, "NCICMake", True)
        End Set
    End Property

    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(m_Description, value, "Description", True)
        End Set
    End Property

    Public Property IsForeign As [Boolean]
        Get
            Return m_IsForeign
        End Get
        Set(value As [Boolean])
            SetFieldValue(m_IsForeign, value, "IsForeign", True)
        End Set
    End Property

#End Region

#Region " Methods "

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Blank strings become Nothing only while serialization is under way, so the contract
        ' leaves them out; OnSerializedMethod puts String.Empty back once writing ends.
        If String.IsNullOrWhiteSpace(m_ISOMake) Then m_ISOMake = Nothing
        If String.IsNullOrWhiteSpace(m_NCICMake) Then m_NCICMake = Nothing
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_ISOMake Is Nothing Then m_ISOMake = String.Empty
        If m_NCICMake Is Nothing Then m_NCICMake = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Restores String.Empty for members that were missing from the input, since the
        ' deserializer leaves skipped reference fields as Nothing.
        If m_ISOMake Is Nothing Then m_ISOMake = String.Empty
        If m_NCICMake Is Nothing Then m_NCICMake = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

#End Region

End Class

End Namespace
End Namespace
