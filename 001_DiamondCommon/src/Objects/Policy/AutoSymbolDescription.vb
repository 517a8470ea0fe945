' Maps one row of the AutoSymbolDescription table onto a data-contract object; the row is keyed by
' policy, image, policy level and its own description number. Every setter stores its value
' through the inherited SetFieldValue, passing the data-member name, instead of assigning the
' field directly. The IPDetObjWithUnitNum members expose the description number as the unit number
' and report its property and column names, so those strings must match the attributes on
' m_AutoSymbolDescriptionNum. Serialization callbacks swap a blank Description for Nothing while
' writing and put String.Empty back afterwards.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
<Serializable(),
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
 DataLoader("Connection_Company", "AutoSymbolDescription"),
 DataTable("Connection_Company", "AutoSymbolDescription", "", New String() {"policy_id", "policyimage_num", "policylevel_num", "autosymboldescription_num"})>
Public Class AutoSymbolDescription
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackagePartNum
    Implements IPDetObjWithUnitNum

    ''' <summary>
    ''' Strings start as String.Empty, so code reading a freshly built object needs no Nothing
    ''' check.
    ''' </summary>
    Sub New()
        MyBase.New()
        Me.m_Description = String.Empty
        Me.m_NamedInsured = String.Empty
    End Sub

    ''' <summary>
    ''' Must equal the DataMember name on m_AutoSymbolDescriptionNum, not the name of the UnitNum
    ''' property that exposes that field.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "AutoSymbolDescriptionNum"
    End Function

    ''' <summary>
    ''' Must equal the DataField column on m_AutoSymbolDescriptionNum, which is also the last key
    ''' column in the DataTable attribute.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "autosymboldescription_num"
    End Function

    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
    End Sub

    <DataField("policylevel_num")>
    <DataMember(Name:="PolicyLevelNum", EmitDefaultValue:=False)>
    Protected m_PolicyLevelNum As Integer
    Public Property PolicyLevelNum As Integer
        Get
            Return Me.m_PolicyLevelNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_PolicyLevelNum, Value, "PolicyLevelNum", True)
        End Set
    End Property

    <DataField("autosymboldescription_num")>
    <DataMember(Name:="AutoSymbolDescriptionNum", EmitDefaultValue:=False)>
    Protected m_AutoSymbolDescriptionNum As IdValue
    ''' <summary>
    ''' The interface's UnitNum is backed by the description-number field, so the unit number and
    ''' AutoSymbolDescriptionNum are one and the same value.
    ''' </summary>
    Public Overridable Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            ' Created on first read, so callers get an IdValue even when nothing was loaded or
            ' deserialized into the field.
            If (Object.ReferenceEquals(Me.m_AutoSymbolDescriptionNum, Nothing)) Then
                Me.m_AutoSymbolDescriptionNum = New IdValue
            End If
            Return Me.m_AutoSymbolDescriptionNum
        End Get
        Set(ByVal Value As IdValue)
            Me.SetFieldValue(Of IdValue)(Me.m_AutoSymbolDescriptionNum, Value, "AutoSymbolDescriptionNum", True)
        End Set
    End Property

    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer
    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return Me.m_PackagePartNum
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, Value, "PackagePartNum", True)
        End Set
    End Property

    <DataField("autosymboltype_id")>
    <DataMember(Name:="AutoSymbolTypeId", EmitDefaultValue:=False)>
    Protected m_AutoSymbolTypeId As Integer
    Public Property AutoSymbolTypeId As Integer
        Get
            Return Me.m_AutoSymbolTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_AutoSymbolTypeId, Value, "AutoSymbolTypeId", True)
        End Set
    End Property

    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String
    Public Property Description As String
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
        End Set
    End Property

    <DataField("named_insured")>
    <DataMember(Name:="NamedInsured", EmitDefaultValue:=False)>
    Protected m_NamedInsured As String
    Public Property NamedInsured As String
        Get
            Return Me.m_NamedInsured
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(Of String)(Me.m_NamedInsured, Value, "NamedInsured", True)
        End Set
    End Property
#Region " Serialization "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' With EmitDefaultValue False, a Nothing string is left out of the output, so blank text
        ' is not written. For example, "   " becomes Nothing here and String.Empty after the next
        ' callback, so whitespace-only text does not survive a round trip.
        If String.IsNullOrWhiteSpace(Me.m_Description) Then
            Me.m_Description = Nothing
        End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Restores the in-memory value once writing is done, so the object the caller still holds
        ' has String.Empty rather than Nothing.
        If (Me.m_Description Is Nothing) Then
            Me.m_Description = String.Empty
        End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' The constructor does not run during data-contract deserialization, and an omitted member
        ' leaves the field Nothing, so String.Empty is put back here.
        If (Me.m_Description Is Nothing) Then
            Me.m_Description = String.Empty
        End If
    End Sub

#End Region

End Class

End Namespace
