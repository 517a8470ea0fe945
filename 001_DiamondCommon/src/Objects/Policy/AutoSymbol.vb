' Holds one auto symbol record of a policy detail: its type id, coverage code id, symbol text and
' description, keyed by policy, image and autosymbol number as the DataTable attribute lists. Each
' setter hands the new value and a member name to the inherited SetFieldValue instead of assigning
' the field directly. UnitNum exposes the autosymbol number, so code written against the
' unit-number interfaces can read and write it. The three serialization callbacks run around a
' data contract write and after a read, so blank strings are left out of the payload and come back
' as empty strings.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataFieldMissing("added_date", "pcadded_date", "last_modified_date")>
<DataTable("connection_company", "AutoSymbol", "", _
                                "policy_id", _
                                "policyimage_num", _
                                "autosymbol_num")>
Public Class AutoSymbol
    Inherits InsPolicyDetailTableObject 
    Implements IPDetObjWithPackagePartNum
    Implements IPDetObjWithUnitNum

#Region "Declarations"
    ''' <summary>
    ''' Backs UnitNum. It may be Nothing until UnitNum is first read, which creates an empty
    ''' IdValue.
    ''' </summary>
    <DataField("autosymbol_num"), DataMember(Name:="AutoSymbolNum", EmitDefaultValue:=False)> Protected m_AutoSymbolNum As IdValue
    <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Int32
    <DataField("autosymboltype_id"), DataMember(Name:="AutoSymbolTypeId", EmitDefaultValue:=False)> Protected m_AutoSymbolTypeId As Int32
    <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> Protected m_CoverageCodeId As Int32
    ''' <summary>
    ''' Symbol and Description have no DataField attribute, unlike the four fields above. They start
    ''' as empty strings rather than Nothing.
    ''' </summary>
    <DataMember(Name:="Symbol", EmitDefaultValue:=False)> Protected m_Symbol As String = String.Empty
    <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
#End Region

    ''' <summary>
    ''' Shows only the type id, coverage code id, symbol and description; the autosymbol and package
    ''' part numbers are not included.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("AutoSymbolTypeId({0}), " & _
                             "CoverageCodeId({1}), " & _
                             "Symbol({2}), " & _
                             "Description({3}))", _
                             AutoSymbolTypeId, CoverageCodeId, Symbol, Description)
    End Function

#Region "Required IPDetObjWith<..> Implementation"
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return ""
    End Function
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "autosymbol_num"
    End Function

    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub

#End Region

    Public Overridable Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            ' The IdValue is created lazily, so this getter never returns Nothing, and reading
            ' UnitNum on a fresh object assigns the field as a side effect.
            If m_AutoSymbolNum Is Nothing Then m_AutoSymbolNum = New IdValue
            Return m_AutoSymbolNum
        End Get
        Set(value As IdValue)
            ' The name passed is AutoSymbolNum, the data member name of the backing field, not the
            ' property name UnitNum.
            SetFieldValue(Of IdValue)(m_AutoSymbolNum, value, "AutoSymbolNum", True)
        End Set
    End Property
    Public Property PackagePartNum As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(value As Int32)
            SetFieldValue(Of Int32)(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property
    Public Overridable Property AutoSymbolTypeId As Int32
        Get
            Return m_AutoSymbolTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(Of Int32)(m_AutoSymbolTypeId, value, "AutoSymbolTypeId", True)
        End Set
    End Property
    Public Overridable Property CoverageCodeId As Int32
        Get
            Return m_CoverageCodeId
        End Get
        Set(value As Int32)
            SetFieldValue(Of Int32)(m_CoverageCodeId, value, "CoverageCodeId", True)
        End Set
    End Property
    Public Overridable Property Symbol As String
        Get
            Return m_Symbol
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Symbol, value, "Symbol", True)
        End Set
    End Property
    Public Overridable Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Description, value, "Description", True)
        End Set
    End Property

#Region "Serialization Handlers"
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Empty or whitespace-only strings become Nothing here, so EmitDefaultValue:=False leaves
        ' them out of the output; for example, a Symbol of three spaces is not written at all.
        If String.IsNullOrWhiteSpace(m_Symbol) Then m_Symbol = Nothing
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Puts empty strings back once writing ends, so the live object keeps non-Nothing strings.
        ' The three-space Symbol from above is now an empty string, not its old value.
        If m_Symbol Is Nothing Then m_Symbol = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Members left out of the payload arrive as Nothing, because field initializers do not run
        ' under data contract deserialization; this resets them to empty strings to match a newly
        ' constructed object.
        If m_Symbol Is Nothing Then m_Symbol = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub
#End Region


End Class
End Namespace
